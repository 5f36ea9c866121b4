''' <summary>
''' The first times of the child.
''' </summary>
Public Class frmFirstTimes

End Class
