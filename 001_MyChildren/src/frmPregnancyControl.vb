''' <summary>
''' Dated pregnancy check-ups, per child.
''' </summary>
Public Class frmPregnancyControl

End Class
