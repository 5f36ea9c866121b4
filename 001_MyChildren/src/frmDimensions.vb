''' <summary>
''' The unit lists (time, length, weight, volume) per language.
''' </summary>
Public Class frmDimensions

End Class
