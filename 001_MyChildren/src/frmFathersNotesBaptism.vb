''' <summary>
''' The father's dated notes for the baptism, per child.
''' </summary>
Public Class frmFathersNotesBaptism

End Class
