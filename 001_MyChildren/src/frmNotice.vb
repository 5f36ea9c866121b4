''' <summary>
''' Shows an alarm that is due.
''' </summary>
Public Class frmNotice

End Class
