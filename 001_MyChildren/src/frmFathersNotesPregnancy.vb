''' <summary>
''' The father's dated notes for the pregnancy, per child.
''' </summary>
Public Class frmFathersNotesPregnancy

End Class
