''' <summary>
''' How the pregnancy was found and told, per child.
''' </summary>
Public Class frmIamPregnant

End Class
