''' <summary>
''' Dated reminders, per child.
''' </summary>
Public Class frmRemember

End Class
