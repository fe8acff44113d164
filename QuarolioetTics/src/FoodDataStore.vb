' Reads and writes nutrition data kept in XML documents: foods grouped under category nodes,
' recipes with their component items, and diary entries kept in a separate file. Most functions
' take an already loaded XmlDocument from the caller, change it in memory, then save the whole
' document back to disk. The diary functions AddDiaryEntryToFile and RemoveDiaryEntry instead load
' the diary file themselves on each call. Element names, attribute names, XPath fragments and file
' names all come from ResourceStrings by numeric key, so readers and writers stay consistent only
' while they use the same keys.
Imports System.ComponentModel
Imports System.IO
Imports System.Xml

''' <summary>
''' The module keeps no state of its own; the caller owns each XmlDocument, and saving writes the
''' caller's in-memory copy over the file on disk.
''' </summary>
Public Module FoodDataStore

#Region "Fonctions de suppression"

    ''' <summary>
    ''' Looks up the recipe container node and removes the first child whose name attribute equals
    ''' recipeName exactly, with a case-sensitive comparison, then saves; returns False, without
    ''' saving, when no recipe matches.
    ''' </summary>
    Public Function RemoveRecipe(ByVal recipeName As String, ByVal folder As String, ByVal document As XmlDocument) As Boolean
        Dim recipesNode As XmlNode
        recipesNode = document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658375))
        Dim recipeNodes As XmlNodeList
        recipeNodes = recipesNode.ChildNodes
        For Each recipe As XmlElement In recipeNodes
            If recipe.GetAttribute(ResourceStrings.GetString(1875658226)).Equals(recipeName) = True Then
                ' The function returns right after RemoveChild, so the live ChildNodes list is
                ' never stepped through again once it has changed.
                recipesNode.RemoveChild(recipe)
                ' Saves under the folder passed in rather than MainForm2.DataFolder, so the caller
                ' decides where the food file is written.
                document.Save(folder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Builds an XPath from the food's Category placed between two resource fragments, and matches
    ''' foods by element text (the name) alone; only the first food with that name in the category
    ''' is removed.
    ''' </summary>
    Public Function RemoveFood(ByVal foodItem As Food, ByVal folder As String, ByVal document As XmlDocument) As Boolean
        Dim categoryNode As XmlNode
        categoryNode = document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & foodItem.Category & ResourceStrings.GetString(1875658483))
        Dim foodNodes As XmlNodeList
        ' If no node matches the built XPath, categoryNode is Nothing and reading ChildNodes
        ' throws instead of returning False.
        foodNodes = categoryNode.ChildNodes
        For Each foodNode As XmlNode In foodNodes
            If foodNode.InnerText.Equals(foodItem.Name) = True Then
                categoryNode.RemoveChild(foodNode)
                document.Save(folder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))
                Return True
            End If
        Next
        Return False
    End Function

#End Region

#Region "Fonctions d'ajout"

    ''' <summary>
    ''' Writes each nutrient as an attribute using ToString, which formats decimals in the current
    ''' culture; LoadRecipes reads numbers back with CSng in the current culture, so both ends must
    ''' share that culture.
    ''' </summary>
    Public Function AddFoodWithCategory(ByVal foodItem As Food, ByRef document As XmlDocument) As Boolean
        Dim foodElement As XmlElement
        foodElement = document.CreateElement(ResourceStrings.GetString(1875658401))
        foodElement.SetAttribute(ResourceStrings.GetString(1875658116), foodItem.Calories.ToString)
        foodElement.SetAttribute(ResourceStrings.GetString(1875658735), foodItem.Proteins.ToString)
        foodElement.SetAttribute(ResourceStrings.GetString(1875658745), foodItem.Carbohydrates.ToString)
        foodElement.SetAttribute(ResourceStrings.GetString(1875658635), foodItem.Lipids.ToString)
        foodElement.SetAttribute(ResourceStrings.GetString(1875658412), foodItem.Weight.ToString)
        foodElement.InnerText = foodItem.Name
        ' The category node must already exist; when it does not, AppendChild runs on Nothing and
        ' throws, so the True result only means the append and save completed.
        document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & foodItem.Category & ResourceStrings.GetString(1875658483)).AppendChild(foodElement)
        document.Save(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))
        Return True
    End Function

    ''' <summary>
    ''' Same steps as AddFoodWithCategory, but the numeric values go to SetAttribute without
    ''' ToString and depend on implicit conversion to String; neither function rounds the values.
    ''' </summary>
    Public Function AddFood(ByVal foodItem As Food, ByVal document As XmlDocument) As Boolean
        Dim foodElement As XmlElement
        foodElement = document.CreateElement(ResourceStrings.GetString(1875658401))
        foodElement.SetAttribute(ResourceStrings.GetString(1875658116), foodItem.Calories)
        foodElement.SetAttribute(ResourceStrings.GetString(1875658735), foodItem.Proteins)
        foodElement.SetAttribute(ResourceStrings.GetString(1875658745), foodItem.Carbohydrates)
        foodElement.SetAttribute(ResourceStrings.GetString(1875658635), foodItem.Lipids)
        foodElement.SetAttribute(ResourceStrings.GetString(1875658412), foodItem.Weight)
        foodElement.InnerText = foodItem.Name
        document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & foodItem.Category & ResourceStrings.GetString(1875658483)).AppendChild(foodElement)
        document.Save(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))
        Return True
    End Function

#End Region

#Region "Fonctions de modification"

    ''' <summary>
    ''' Modifie l'aliment sélectionné dans le fichier XML
    ''' </summary>
    ''' <returns>Retourne True si la modification s'est reussi, False si le fichier XML n'a pas été modifé.</returns>
    Public Function UpdateFood(ByVal foodItem As Food, ByVal newName As String, ByVal calories As Integer, ByVal proteins As Single, ByVal carbohydrates As Single, ByVal lipids As Single, ByVal weight As Single, ByVal document As XmlDocument) As Boolean
        Dim updated As Boolean = False
        Dim foodElement As XmlElement
        ' Every child of the food's category is checked, and the loop does not stop at the first
        ' hit, so every entry sharing both the name and the stored calorie value is updated.
        For Each foodElement In document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & foodItem.Category & ResourceStrings.GetString(1875658483)).ChildNodes
            'Verification du nom de l'aliment
            If foodElement.InnerText.Equals(foodItem.Name) Then
                'Verification de la calorie
                If CInt(foodElement.GetAttribute(ResourceStrings.GetString(1875658116))).Equals(foodItem.Calories) AndAlso foodElement.GetAttribute(ResourceStrings.GetString(1875658430)).Equals(String.Empty) Then
                    ' New values replace the old ones only when the stored calories match
                    ' foodItem.Calories and a further resource-named attribute is empty or absent
                    ' (GetAttribute returns an empty string for a missing attribute).
                    foodElement.SetAttribute(ResourceStrings.GetString(1875658116), calories.ToString)
                    ' Proteins, carbohydrates and lipids go through Utilities.RoundTo with 2
                    ' places, and weight with 1 place, matching what AddRecipe writes.
                    foodElement.SetAttribute(ResourceStrings.GetString(1875658735), Utilities.RoundTo(proteins, 2).ToString)
                    foodElement.SetAttribute(ResourceStrings.GetString(1875658745), Utilities.RoundTo(carbohydrates, 2).ToString)
                    foodElement.SetAttribute(ResourceStrings.GetString(1875658635), Utilities.RoundTo(lipids, 2).ToString)
                    foodElement.SetAttribute(ResourceStrings.GetString(1875658412), Utilities.RoundTo(weight, 1).ToString)
                    foodElement.InnerText = newName
                    updated = True
                End If
            End If
        Next
        ' The document is saved even when no element matched and updated is still False.
        document.Save(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))
        ' False here means no element met the name, calorie and attribute conditions, even though
        ' the file was still written.
        Return updated
    End Function

#End Region

    ''' <summary>
    ''' Ajoute un Repas type au fichier XML
    ''' </summary>
    ''' <returns>Retourne True si l'ajout s'est reussi, False si le fichier XML n'a pas été modifié.</returns>
    Public Function AddRecipe(ByVal recipe As Catalog, ByVal document As XmlDocument) As Boolean
        ' Builds one recipe element carrying the totals read from the Catalog, adds a child
        ' element for each item in recipe.Items, then appends the whole tree under the recipe
        ' container and saves.
        Dim recipeElement As XmlElement
        ' The recipe element uses the same element-name key as a food element; recipes are told
        ' apart by the container they sit in and by the name attribute set below.
        recipeElement = document.CreateElement(ResourceStrings.GetString(1875658401))
        recipeElement.SetAttribute(ResourceStrings.GetString(1875658116), recipe.Calories.ToString)
        recipeElement.SetAttribute(ResourceStrings.GetString(1875658735), Utilities.RoundTo(recipe.Proteins, 2).ToString)
        recipeElement.SetAttribute(ResourceStrings.GetString(1875658745), Utilities.RoundTo(recipe.Carbohydrates, 2).ToString)
        recipeElement.SetAttribute(ResourceStrings.GetString(1875658635), Utilities.RoundTo(recipe.Lipids, 2).ToString)
        recipeElement.SetAttribute(ResourceStrings.GetString(1875658226), recipe.Name)
        recipeElement.SetAttribute(ResourceStrings.GetString(1875658412), Utilities.RoundTo(recipe.Weight, 1).ToString)
        Dim item As ActivityItem2
        Dim itemElement As XmlElement
        ' Item order in recipe.Items is kept in the XML, and LoadRecipes and LoadRecipe rebuild
        ' the BindingList in that same order.
        For Each item In recipe.Items
            itemElement = document.CreateElement(ResourceStrings.GetString(1875658311))
            itemElement.SetAttribute(ResourceStrings.GetString(1875658116), item.Calorie.ToString)
            itemElement.SetAttribute(ResourceStrings.GetString(1875658412), Utilities.RoundTo(item.Poids, 1).ToString)
            itemElement.SetAttribute(ResourceStrings.GetString(1875658735), Utilities.RoundTo(item.Protide, 2).ToString)
            itemElement.SetAttribute(ResourceStrings.GetString(1875658745), Utilities.RoundTo(item.Glucide, 2).ToString)
            itemElement.SetAttribute(ResourceStrings.GetString(1875658635), Utilities.RoundTo(item.Lipide, 2).ToString)
            itemElement.InnerText = item.Nom
            recipeElement.AppendChild(itemElement)
        Next
        ' Nothing here checks for an existing recipe with the same name; RecipeExists is available
        ' for that check before calling.
        document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658375)).AppendChild(recipeElement)
        document.Save(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))
        Return True
    End Function

    '''<summary>
    ''' Fonction d'ajout d'une activité dans le fichier XML.
    '''</summary>
    '''<param name="entry">Classe de la nouvelle activité à ajouter.</param>
    '''<param name="document"><see cref="XmlDocument">XmlDocument</see> à modifier.</param>
    '''<returns>Retourne True si l'ajout a réussit, False si le le fichier XML n'a pas été modifié.</returns>
    Public Function AddDiaryEntry(ByVal entry As DiaryEntry, ByVal document As XmlDocument) As Boolean
        ' Writes only the calories attribute and the name as text into the caller's document, then
        ' saves it to the diary file, which uses a different file-name key from the food file.
        Dim entryElement As XmlElement
        entryElement = document.CreateElement(ResourceStrings.GetString(1875658401))
        entryElement.SetAttribute(ResourceStrings.GetString(1875658116), entry.Calories)
        entryElement.InnerText = entry.Name
        document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658317)).AppendChild(entryElement)
        document.Save(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658333))
        Return True
    End Function

    '''<summary>
    ''' Fonction d'ajout d'une activité dans le fichier XML.
    '''</summary>
    '''<param name="entry">Classe de la nouvelle activité à ajouter.</param>
    '''<returns><see cref="Boolean">True</see>si l'ajout a réussit, <see cref="Boolean">False</see>si le le fichier XML n'a pas été modifié.</returns>
    Public Function AddDiaryEntryToFile(ByVal entry As DiaryEntry) As Boolean
        ' Loads a fresh copy of the diary file on each call, so any diary document held elsewhere
        ' in memory does not include this addition.
        Dim document As New XmlDocument
        document.Load(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658333))
        Dim entryElement As XmlElement
        entryElement = document.CreateElement(ResourceStrings.GetString(1875658401))
        entryElement.SetAttribute(ResourceStrings.GetString(1875658116), entry.Calories)
        entryElement.InnerText = entry.Name
        ' The extra attribute is written only when entry.Kind equals one specific resource string,
        ' and that same string becomes its value; other kinds produce no attribute at all.
        If entry.Kind.Equals(ResourceStrings.GetString(1875658353)) Then
            entryElement.SetAttribute(ResourceStrings.GetString(1875658488), ResourceStrings.GetString(1875658353))
        End If
        document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658317)).AppendChild(entryElement)
        document.Save(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658333))
        Return True
    End Function

#Region "Fonctions de suppression"

    '''<summary>
    ''' Fonction de suppression d'une activité dans le fichier XML.
    '''</summary>
    '''<param name="entry">Classe de l'activité à supprimer du fichier.</param>
    '''<returns><see cref="Boolean"/> True si la suppressions à réussit.</returns>
    Public Function RemoveDiaryEntry(ByVal entry As DiaryEntry) As Boolean
        ' Loads the diary file itself, removes the first entry whose text equals entry.Name, and
        ' saves; calories and kind are ignored, so with duplicate names only the first match is
        ' removed.
        Dim document As New XmlDocument
        document.Load(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658333))
        Dim entriesNode As XmlNode
        entriesNode = document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658317))
        Dim entryNodes As XmlNodeList
        entryNodes = entriesNode.ChildNodes
        For Each entryNode As XmlNode In entryNodes
            If entryNode.InnerText.Equals(entry.Name) = True Then
                entriesNode.RemoveChild(entryNode)
                document.Save(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658333))
                Return True
            End If
        Next
        Return False
    End Function

#End Region

#Region "Fonction de chargement"

    ''' <summary>
    ''' Charge toutes les données dans une liste depuis un XML.
    ''' </summary>
    ''' <returns>Une liste des repas types</returns>
    Public Function LoadRecipes(ByVal document As XmlDocument) As List(Of Catalog)
        ' Turns every child of the recipe container into a Catalog; each recipe's child elements
        ' become ActivityItem2 objects collected in a new BindingList.
        Dim recipes As New List(Of Catalog)
        Dim lsBind As BindingList(Of ActivityItem2)
        For Each recipeElement As XmlElement In document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658375)).ChildNodes
            lsBind = New BindingList(Of ActivityItem2)
            For Each itemElement As XmlElement In recipeElement.ChildNodes
                ' Constructor argument order is name, weight, calories, proteins, carbohydrates,
                ' lipids; an empty or non-numeric attribute makes CSng or CType throw and stops
                ' the whole load.
                lsBind.Add(New ActivityItem2(itemElement.InnerText, CSng(itemElement.GetAttribute(ResourceStrings.GetString(1875658412))), CType(itemElement.GetAttribute(ResourceStrings.GetString(1875658116)), Integer), CSng(itemElement.GetAttribute(ResourceStrings.GetString(1875658735))), CSng(itemElement.GetAttribute(ResourceStrings.GetString(1875658745))), CSng(itemElement.GetAttribute(ResourceStrings.GetString(1875658635)))))
            Next
            ' The recipe's own weight becomes 0.0 when the attribute is missing or empty, so
            ' recipes saved without a weight still load; the stored nutrient totals are not passed
            ' to Catalog.
            recipes.Add(New Catalog(recipeElement.GetAttribute(ResourceStrings.GetString(1875658226)), If(recipeElement.GetAttribute(ResourceStrings.GetString(1875658412)).Equals(String.Empty), 0.0F, CSng(recipeElement.GetAttribute(ResourceStrings.GetString(1875658412)))), lsBind))
        Next
        Return recipes
    End Function

    ''' <summary>
    ''' Finds a single recipe with an XPath made by placing recipeName between two resource
    ''' fragments, then builds its Catalog the same way LoadRecipes does.
    ''' </summary>
    Public Function LoadRecipe(ByVal recipeName As String, ByVal document As XmlDocument) As Catalog
        Dim recipeElement As XmlElement
        Dim itemElement As XmlElement
        Dim lsBind As BindingList(Of ActivityItem2)
        ' The recipe must exist: SelectSingleNode returns Nothing when nothing matches, and the
        ' loop below would then throw; RecipeExists performs the same lookup and can be called
        ' first.
        recipeElement = document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658243) & recipeName & ResourceStrings.GetString(1875658483))
        lsBind = New BindingList(Of ActivityItem2)
        For Each itemElement In recipeElement.ChildNodes
            lsBind.Add(New ActivityItem2(itemElement.InnerText, CSng(itemElement.GetAttribute(ResourceStrings.GetString(1875658412))), CType(itemElement.GetAttribute(ResourceStrings.GetString(1875658116)), Integer), CSng(itemElement.GetAttribute(ResourceStrings.GetString(1875658735))), CSng(itemElement.GetAttribute(ResourceStrings.GetString(1875658745))), CSng(itemElement.GetAttribute(ResourceStrings.GetString(1875658635)))))
        Next
        Return New Catalog(recipeElement.GetAttribute(ResourceStrings.GetString(1875658226)), If(recipeElement.GetAttribute(ResourceStrings.GetString(1875658412)).Equals(String.Empty), 0.0F, CSng(recipeElement.GetAttribute(ResourceStrings.GetString(1875658412)))), lsBind)
    End Function

#End Region

#Region "Fonction de controle"

    '''<summary>
    ''' Test si un repas type existe déjà, se basant sur son nom
    '''</summary>
    '''<param name="recipeName">Le nom du repas type à vérifier.</param>
    '''<returns><see cref="True"/> ou <see cref="False"/></returns>
    Public Function RecipeExists(ByVal recipeName As String, ByVal document As XmlDocument) As Boolean
        ' Uses the same XPath construction as LoadRecipe, so the two functions agree on which name
        ' counts as existing.
        Dim recipeElement As XmlElement = document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658243) & recipeName & ResourceStrings.GetString(1875658483))
        ' No match means SelectSingleNode returned Nothing, so a False result here tells the
        ' caller LoadRecipe would fail for this name.
        If recipeElement Is Nothing Then Return False
        Return True
    End Function

#End Region

#Region "Fonctions de modification"

    ''' <summary>
    ''' Only the name attribute of the first recipe matching oldName changes; its items and totals
    ''' stay as they are, and the food file is saved to MainForm2.DataFolder.
    ''' </summary>
    Public Function RenameRecipe(ByVal recipe As Catalog, ByVal oldName As String, ByVal document As XmlDocument) As Boolean
        Dim recipesNode As XmlNode
        recipesNode = document.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658375))
        Dim recipeNodes As XmlNodeList
        recipeNodes = recipesNode.ChildNodes
        For Each recipeElement As XmlElement In recipeNodes
            ' recipe.Name is not checked against the other recipes, so renaming onto an existing
            ' name leaves two matches, and name-based lookups then return the first one in the
            ' document.
            If recipeElement.GetAttribute(ResourceStrings.GetString(1875658226)).Equals(oldName) = True Then
                recipeElement.SetAttribute(ResourceStrings.GetString(1875658226), recipe.Name)
                document.Save(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))
                Return True
            End If
        Next
        Return False
    End Function
#End Region

End Module
