''' <summary>
''' The child's birthdays with guests, notes and pictures.
''' </summary>
Public Class frmBirthDates

End Class
