''' <summary>
''' The child's videos per section.
''' </summary>
Public Class frmVideo

End Class
