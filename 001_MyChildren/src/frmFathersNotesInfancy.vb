''' <summary>
''' The father's dated notes for the infancy, per child.
''' </summary>
Public Class frmFathersNotesInfancy

End Class
