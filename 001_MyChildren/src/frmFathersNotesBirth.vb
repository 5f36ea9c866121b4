''' <summary>
''' The father's dated notes for the birth, per child.
''' </summary>
Public Class frmFathersNotesBirth

End Class
