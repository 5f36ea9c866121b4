''' <summary>
''' Named web addresses with a note.
''' </summary>
Public Class frmInternet

End Class
