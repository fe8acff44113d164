''' <summary>
''' One line of food with absolute values: a recipe ingredient, or a diary entry read back by
''' EntryFactory. The grids bind its properties by name.
''' </summary>
Public Class ActivityItem2

    Public Property Nom As String
    Public Property Poids As Single
    Public Property Calorie As Integer
    Public Property Protide As Single
    Public Property Glucide As Single
    Public Property Lipide As Single

    Public Sub New()
    End Sub

    Public Sub New(ByVal nom As String, ByVal poids As Single, ByVal calorie As Integer, ByVal protide As Single, ByVal glucide As Single, ByVal lipide As Single)
        Me.Nom = nom
        Me.Poids = poids
        Me.Calorie = calorie
        Me.Protide = protide
        Me.Glucide = glucide
        Me.Lipide = lipide
    End Sub

End Class
