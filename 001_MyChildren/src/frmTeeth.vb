''' <summary>
''' The date each tooth came, per child.
''' </summary>
Public Class frmTeeth

End Class
