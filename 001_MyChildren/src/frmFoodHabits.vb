''' <summary>
''' The child's food habits.
''' </summary>
Public Class frmFoodHabits

End Class
