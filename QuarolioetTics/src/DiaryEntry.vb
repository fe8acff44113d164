''' <summary>
''' One item of the quick-add list: a name, its calories for a quantity of 1 and its kind, empty
''' or 1875658353 for a favourite.
''' </summary>
Public Class DiaryEntry

    Public Property Name As String
    Public Property Calories As Single
    Public Property Kind As String = String.Empty

    Public Overrides Function ToString() As String
        Return Name
    End Function

End Class
