''' <summary>
''' The About window: program name, version and maker.
''' </summary>
Public Class frmAbout

End Class
