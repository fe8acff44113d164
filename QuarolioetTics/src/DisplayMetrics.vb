''' <summary>
''' Holds a day's goals and what is left of them, in public fields with no logic. Numeric fields
''' start at zero.
''' </summary>
Public NotInheritable Class DisplayMetrics
    Public CaloriesLeft As Integer
    Public CalorieGoal As Integer
    Public ProteinsLeft As Single
    Public ProteinGoal As Integer
    Public CarbohydratesLeft As Single
    Public CarbohydrateGoal As Integer
    Public LipidsLeft As Single
    Public LipidGoal As Integer
End Class
