''' <summary>
''' The child's first pram: purchase and picture.
''' </summary>
Public Class frmFirstPram

End Class
