''' <summary>
''' The twelve star signs per language.
''' </summary>
Public Class frmHoroscope

End Class
