''' <summary>
''' Edits the screen texts of the current language.
''' </summary>
Public Class frmScreenText

End Class
