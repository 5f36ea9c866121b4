''' <summary>
''' Downloads the program update and hands it to UpdateExe.
''' </summary>
Public Class frmUpdate

End Class
