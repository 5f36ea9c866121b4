''' <summary>
''' The first-run window.
''' </summary>
Public Class frmFirstScreen

End Class
