''' <summary>
''' First names and what they mean.
''' </summary>
Public Class frmNames

End Class
