''' <summary>
''' Dated notes from the antenatal classes, per child.
''' </summary>
Public Class frmAntenatal

End Class
