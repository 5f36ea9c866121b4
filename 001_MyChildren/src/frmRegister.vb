''' <summary>
''' The trial and registration window.
''' </summary>
Public Class frmRegister

End Class
