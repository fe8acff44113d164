''' <summary>
''' A food of the catalog. Calories, proteins, carbohydrates and lipids are given for 100 g;
''' Weight is the grams of one unit or portion, 0 when the food has none. The category is also
''' the food's status: the foods of the reserved category 1875658353 cannot be deleted.
''' </summary>
Public Class Food

    Public Property Name As String
    Public Property Category As String
    Public Property Calories As Integer
    Public Property Proteins As Single
    Public Property Carbohydrates As Single
    Public Property Lipids As Single
    Public Property Weight As Single

    ''' <summary>
    ''' The lists show foods by name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Name
    End Function

End Class
