''' <summary>
''' Reads a diary entry's text back into its values. The text is written by
''' DietXmlStore.xmlAjouterAliment and PriceCalculatorDialog as: name, grams, kcal, protides,
''' glucides and lipides, each followed by its separator (ids below, in that order). Numbers are
''' read with the current culture, as they were written.
''' </summary>
Public Module EntryFactory

    Private ReadOnly Separateurs() As Integer = {1875658674, 1875658683, 1875658567, 1875658577, 1875658594, 1875658607}

    ''' <summary>
    ''' Returns the piece of the text that comes before separator rang (0 = name ... 5 = lipides).
    ''' The separators are looked for from the end, so a name that holds one still reads back.
    ''' </summary>
    Private Function Champ(ByVal texte As String, ByVal rang As Integer) As String
        Dim positions(Separateurs.Length - 1) As Integer
        Dim fin As Integer = texte.Length
        For i As Integer = Separateurs.Length - 1 To 0 Step -1
            fin = texte.LastIndexOf(ResourceStrings.GetString(Separateurs(i)), fin - 1, StringComparison.Ordinal)
            positions(i) = fin
        Next
        Dim debut As Integer = 0
        If rang > 0 Then debut = positions(rang - 1) + ResourceStrings.GetString(Separateurs(rang - 1)).Length
        Return texte.Substring(debut, positions(rang) - debut)
    End Function

    Public Function GetName(ByVal texte As String) As String
        Return Champ(texte, 0)
    End Function

    ''' <summary>
    ''' The grams of the entry.
    ''' </summary>
    Public Function GetQuantity(ByVal texte As String) As Single
        Return CSng(Champ(texte, 1))
    End Function

    Public Function GetCalorie(ByVal texte As String) As Integer
        Return CInt(Champ(texte, 2))
    End Function

    Public Function GetProtide(ByVal texte As String) As Single
        Return CSng(Champ(texte, 3))
    End Function

    Public Function GetGlucide(ByVal texte As String) As Single
        Return CSng(Champ(texte, 4))
    End Function

    Public Function GetLipide(ByVal texte As String) As Single
        Return CSng(Champ(texte, 5))
    End Function

    ''' <summary>
    ''' The whole entry, ready to be written again on another day or meal.
    ''' </summary>
    Public Function FromText(ByVal texte As String) As ActivityItem2
        Return New ActivityItem2(GetName(texte), GetQuantity(texte), GetCalorie(texte), GetProtide(texte), GetGlucide(texte), GetLipide(texte))
    End Function

End Module
