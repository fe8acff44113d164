Imports System.Xml

''' <summary>
''' Finds the foods of the catalog by name.
''' </summary>
Public Module ItemSearch

    ''' <summary>
    ''' The foods of the given categories whose name contains the text (CONTENANT) or starts with
    ''' it (COMMENCANT), case ignored. Each food is built as MainForm2 loads a category: the
    ''' recipes category keeps the name in an attribute, the others in the element text.
    ''' </summary>
    Public Function Search(ByVal texte As String, ByVal categories As List(Of String), ByVal document As XmlDocument, ByVal mode As ChampRecherche.Parametres) As List(Of Food)
        Dim trouves As New List(Of Food)
        For Each categorie As String In categories
            For Each element As XmlElement In document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & categorie & ResourceStrings.GetString(1875658483)).ChildNodes
                Dim nom As String = If(categorie.Equals(ResourceStrings.GetString(1875664127)), element.GetAttribute(ResourceStrings.GetString(1875658226)), element.InnerText)
                If (mode = ChampRecherche.Parametres.COMMENCANT AndAlso nom.StartsWith(texte, StringComparison.CurrentCultureIgnoreCase)) OrElse
                   (mode = ChampRecherche.Parametres.CONTENANT AndAlso nom.IndexOf(texte, StringComparison.CurrentCultureIgnoreCase) >= 0) Then
                    trouves.Add(New Food With {
                        .Name = nom,
                        .Calories = CInt(element.GetAttribute(ResourceStrings.GetString(1875658116))),
                        .Proteins = CSng(element.GetAttribute(ResourceStrings.GetString(1875658735))),
                        .Carbohydrates = CSng(element.GetAttribute(ResourceStrings.GetString(1875658745))),
                        .Lipids = CSng(element.GetAttribute(ResourceStrings.GetString(1875658635))),
                        .Weight = If(element.GetAttribute(ResourceStrings.GetString(1875658412)).Equals(String.Empty), 0, CSng(element.GetAttribute(ResourceStrings.GetString(1875658412)))),
                        .Category = categorie})
                End If
            Next
        Next
        Return trouves
    End Function

End Module
