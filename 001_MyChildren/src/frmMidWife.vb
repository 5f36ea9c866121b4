''' <summary>
''' Midwives and doctors with their details.
''' </summary>
Public Class frmMidWife

End Class
