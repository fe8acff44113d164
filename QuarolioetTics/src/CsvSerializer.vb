''' <summary>
''' Text for the CSV exports: one line per row, values separated by semicolons and written with
''' the current culture.
''' </summary>
Public Module CsvSerializer

    Private Const Separateur As String = ";"

    ''' <summary>
    ''' One line per activity of each day: date, name, quantity, kcal, protides, glucides, lipides.
    ''' </summary>
    Public Function ToCsv(ByVal jours As List(Of ActiviteControleur)) As String
        Dim lignes As New List(Of String)
        For Each jour As ActiviteControleur In jours
            For Each a As ActivityRecord In jour.getListActivitePratiquee()
                lignes.Add(String.Join(Separateur, a.Jour.ToShortDateString(), a.Nom, a.Quantite, a.Calorie, a.GetMet(), a.GetDistance(), a.GetDuration()))
            Next
        Next
        Return String.Join(Environment.NewLine, lignes)
    End Function

    ''' <summary>
    ''' The recipe's name, one line per ingredient (name, grams, kcal, protides, glucides,
    ''' lipides), then the totals under the recipe's weight.
    ''' </summary>
    Public Function ToCsv(ByVal recette As Catalog) As String
        Dim lignes As New List(Of String) From {recette.Name}
        For Each i As ActivityItem2 In recette.Items
            lignes.Add(String.Join(Separateur, i.Nom, i.Poids, i.Calorie, i.Protide, i.Glucide, i.Lipide))
        Next
        lignes.Add(String.Join(Separateur, recette.Name, recette.Weight, recette.Calories, recette.Proteins, recette.Carbohydrates, recette.Lipids))
        Return String.Join(Environment.NewLine, lignes)
    End Function

End Module
