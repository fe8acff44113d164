''' <summary>
''' A dialog for browsing food categories read from an XML document, drilling into one category or
''' searching across them, and building a list of items in a grid that can be saved as a recipe. The
''' list box holds either category strings (after load or clearing) or Food objects (after drilling
''' in or searching), and the selection, drawing and clearing handlers branch on which kind is
''' present. _tri is True only while the list holds search results, which decides the tooltip text
''' and whether clearing also empties the search field. _actions is the Catalog whose Items back the
''' grid: edit dialogs and deletion change it, then UpdatePropertys copies its totals into
''' _recherche. OnSave hands _actions and the document to FoodDataStore.
''' </summary>
Friend NotInheritable Class CatalogForm

    ''' <summary>
    ''' Loaded once for the type from embedded resources. imageUne is drawn beside unselected items
    ''' whose category is "Recette", and imageTwo beside any selected Food item.
    ''' </summary>
    Private Shared imageUne As Image = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(ResourceStrings.GetString(1875641388)))
    Private Shared imageTwo As Image = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(ResourceStrings.GetString(1875641401)))

    ''' <summary>
    ''' Set True by ApplySearch and reset by OnClearSearch.
    ''' </summary>
    Private _tri As Boolean = False

    ''' <summary>
    ''' The category names shown at load and restored on clear. ItemSearch.Search also receives this
    ''' list.
    ''' </summary>
    Private listeSource As List(Of String)

    Private doc As Xml.XmlDocument

    Private _recherche As New Food()
    Private _actions As New Catalog()

    ''' <summary>
    ''' Only stores the references. The list box is filled later in OnFormLoad, so both arguments
    ''' must already hold their final data.
    ''' </summary>
    Public Sub New(ByVal sourceList As List(Of String), ByVal document As Xml.XmlDocument)

        Me.InitializeComponent()

        listeSource = sourceList
        doc = document

    End Sub

    ''' <summary>
    ''' Binds the grid, hooks the search control's two events, fills the list with category names
    ''' and hides column 1 of tableLayoutPanel3. A user tri value of 0 sorts the categories
    ''' alphabetically; any other value keeps the source order.
    ''' </summary>
    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)

        ' Only the three columns declared below are shown: an ingredient's name, grams and kcal,
        ' as the main window's recipe grid shows them.
        Me.ItemGrid.AutoGenerateColumns = False

        ' The grid columns reuse the resource keys that name the XML attributes below: 1875658226
        ' for the recipe name and 1875658116 for calories.
        Dim Code As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() : Code.DataPropertyName = ResourceStrings.GetString(1875658226)

        Code.Name = "Code"

        Me.ItemGrid.Columns.Add(Code)

        Dim Nom As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() : Nom.DataPropertyName = ResourceStrings.GetString(1875658281)

        Nom.Name = "Nom"

        Me.ItemGrid.Columns.Add(Nom)

        Dim Temps As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() : Temps.DataPropertyName = ResourceStrings.GetString(1875658116)

        Temps.Name = "Temps"

        Me.ItemGrid.Columns.Add(Temps)

        AddHandler SearchChamp.OnRecherche, AddressOf Me.ApplySearch

        AddHandler SearchChamp.OnParametre, AddressOf Me.SearchChamp_OnParametre

        ListBox6.Items.AddRange(listeSource.ToArray())

        ' The grid reads its rows from _actions.Items, the same collection that OnDeleteItem
        ' removes from and StatisticsForm receives.
        Me.ItemGrid.DataSource = Me._actions.Items

        ' A width of 0 hides the column holding the clear-search icon. ApplySearch and drilling
        ' into a category set it to 30.
        Me.tableLayoutPanel3.ColumnStyles.Item(1).Width = 0.0F

        If MainForm2.CurrentUser.tri = 0 Then

            ListBox6.Sorted = True

        Else

            ListBox6.Sorted = False

        End If

    End Sub

    ''' <summary>
    ''' When a Food is selected, only the tooltip changes. When a category string is selected, the
    ''' list is replaced by that category's items, built as Food objects.
    ''' </summary>
    Public Sub OnItemSelected(ByVal sender As Object, ByVal e As EventArgs)

        If ListBox6.SelectedItems.Count > 0 Then

            If TypeOf (ListBox6.SelectedItem) Is Food Then

                Dim e1 As Food = CType(ListBox6.SelectedItem, Food)

                ' Search results carry a date-like label in their Category, so it is shown only
                ' when _tri is set. Browsing a category clears the tooltip instead.
                If Me._tri Then

                    tooltip.SetToolTip(ListBox6, "Modifié le " + e1.Category)

                Else

                    tooltip.SetToolTip(ListBox6, String.Empty)

                End If

            Else

                Me.tableLayoutPanel3.ColumnStyles.Item(1).Width = 30.0F

                Dim i = 0

                ' The array is sized from the child count of the same node both loops walk, so
                ' each child fills exactly one slot. Every category string in the list must match
                ' a category's name attribute and must not contain a single quote, because
                ' it is pasted between quotes into the XPath.
                Dim NewList As Object() = New Object(Me.doc.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & ListBox6.SelectedItem.ToString() & ResourceStrings.GetString(1875658483)).ChildNodes.Count - 1) {}

                'Si c'est des recettes : 
                If ListBox6.SelectedItem.ToString().Equals(ResourceStrings.GetString(1875664127)) Then

                    For Each recette As Xml.XmlElement In Me.doc.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & ListBox6.SelectedItem.ToString() & ResourceStrings.GetString(1875658483)).ChildNodes

                        Dim Obj As New Food()

                        'Recupere les données 1 par 1
                        With Obj

                            .Name = recette.GetAttribute(ResourceStrings.GetString(1875658226))
                            ' Each numeric attribute must be present and parse under the current
                            ' culture. Any attribute other than weight throws on an empty value.
                            .Calories = CInt(recette.GetAttribute(ResourceStrings.GetString(1875658116)))
                            .Proteins = CSng(recette.GetAttribute(ResourceStrings.GetString(1875658735)))
                            .Carbohydrates = CSng(recette.GetAttribute(ResourceStrings.GetString(1875658745)))
                            .Lipids = CSng(recette.GetAttribute(ResourceStrings.GetString(1875658635)))
                            ' An empty portion-weight attribute becomes 0 instead of reaching CSng,
                            ' which would throw on an empty string.
                            .Weight = If(recette.GetAttribute(ResourceStrings.GetString(1875658412)).Equals(String.Empty), 0.0F, CSng(recette.GetAttribute(ResourceStrings.GetString(1875658412))))
                            ' Setting Category to the category's own name is what lets DrawItem
                            ' pick the recipe icon. SelectedItem is still valid here because the
                            ' list is cleared only after both loops.
                            .Category = ListBox6.SelectedItem.ToString()

                        End With

                        'Et l'ajoutes dans un nvx tableau !
                        NewList(i) = Obj

                        ' i advances once per child, ending at the array's length.
                        i += 1

                    Next

                Else

                    For Each Ingredient As Xml.XmlElement In Me.doc.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & ListBox6.SelectedItem.ToString() & ResourceStrings.GetString(1875658483)).ChildNodes

                        Dim Obj As New Food()

                        'Recupere les données 1 par 1
                        With Obj

                            ' Outside the recipes category the name comes from the element text
                            ' rather than the name attribute.
                            .Name = Ingredient.InnerText
                            .Calories = CInt(Ingredient.GetAttribute(ResourceStrings.GetString(1875658116)))
                            .Proteins = CSng(Ingredient.GetAttribute(ResourceStrings.GetString(1875658735)))
                            .Carbohydrates = CSng(Ingredient.GetAttribute(ResourceStrings.GetString(1875658745)))
                            .Lipids = CSng(Ingredient.GetAttribute(ResourceStrings.GetString(1875658635)))
                            .Weight = If(Ingredient.GetAttribute(ResourceStrings.GetString(1875658412)).Equals(String.Empty), 0.0F, CSng(Ingredient.GetAttribute(ResourceStrings.GetString(1875658412))))
                            .Category = ListBox6.SelectedItem.ToString()

                        End With

                        'Et l'ajoutes dans un nvx tableau !
                        NewList(i) = Obj

                        i += 1

                    Next

                End If

                ' The clear is deferred until the loops finish, because each iteration reads
                ' SelectedItem, which clearing would lose.
                ListBox6.Items.Clear()

                ListBox6.Items.AddRange(NewList)

                Me._clearSearchIcon.Visible = True

                ' Food items are sorted by their ToString text, regardless of the user's tri
                ' setting.
                ListBox6.Sorted = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Restores the category view: hides the icon column, reapplies the user's sort rule and
    ''' reloads listeSource. The search field is cleared only if the list came from a search.
    ''' </summary>
    Public Sub OnClearSearch(ByVal sender As Object, ByVal e As EventArgs)

        Me.tableLayoutPanel3.ColumnStyles.Item(1).Width = 0.0F

        If MainForm2.CurrentUser.tri = 0 Then

            ListBox6.Sorted = True

        Else

            ListBox6.Sorted = False

        End If

        ListBox6.Items.Clear()
        ListBox6.Items.AddRange(Me.listeSource.ToArray())

        Me._clearSearchIcon.Visible = False

        If Me._tri Then

            Me.SearchChamp.Clear()

        End If

        Me._tri = False

    End Sub

    ''' <summary>
    ''' Runs on SearchChamp.OnRecherche. The search mode is ParametreValue, which SearchModeForm
    ''' sets. The current Sorted setting is left unchanged, and the result count is reported back to
    ''' the search control.
    ''' </summary>
    Public Sub ApplySearch(ByVal sender As Object, ByVal recherche As String)

        Me.tableLayoutPanel3.ColumnStyles.Item(1).Width = 30.0F

        ListBox6.Items.Clear()

        Dim IngredientCherche As List(Of Food) = ItemSearch.Search(recherche, Me.listeSource, Me.doc, Me.SearchChamp.ParametreValue)

        ListBox6.Items.AddRange(IngredientCherche.ToArray())

        Me._clearSearchIcon.Visible = True

        Me._tri = True

        Me.SearchChamp.Informer(IngredientCherche.Count)

    End Sub

    Private Sub SearchChamp_OnParametre(ByVal sender As Object)

        Dim m As New SearchModeForm(Me.SearchChamp)

        m.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens StatisticsForm only when the catalog has at least one item. An empty list does
    ''' nothing.
    ''' </summary>
    Public Sub OnAddItem(ByVal sender As Object, ByVal e As EventArgs)

        If Me._actions IsNot Nothing Then

            If Me._actions.Items.Count > 0 Then

                Dim p As New StatisticsForm(Me._actions)

                p.ShowDialog()

            End If

        End If

    End Sub

    ''' <summary>
    ''' The row height comes from MainForm2.UserProfilePath through CInt, so that value must be
    ''' numeric text.
    ''' </summary>
    Private Shared Sub ListBox6_MeasureItem(ByVal sender As Object, ByVal e As MeasureItemEventArgs) Handles ListBox6.MeasureItem

        e.ItemHeight = CInt(MainForm2.UserProfilePath)

    End Sub

    ''' <summary>
    ''' A selected Food gets the highlight background, imageTwo and black text 16 pixels in. An
    ''' unselected recipe gets imageUne and accent text at the same offset, and other Food items get
    ''' accent text at 2 pixels. Category strings get accent text at 2 pixels with no background
    ''' drawn.
    ''' </summary>
    Private Shared Sub ListBox6_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles ListBox6.DrawItem

        If e.Index > -1 AndAlso ListBox6.Items.Count > 0 AndAlso TypeOf (ListBox6.Items.Item(e.Index)) Is Food Then

            e.DrawBackground()

            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then

                e.Graphics.DrawImage(imageTwo, e.Bounds.X + 2, e.Bounds.Y + 4, 12, 12)

                e.Graphics.DrawString(ListBox6.Items.Item(e.Index).ToString(), ListBox6.Font, Brushes.Black, e.Bounds.X + 16, e.Bounds.Y + 2, StringFormat.GenericDefault)

            Else

                If e.Index <> -1 Then

                    ' A case-sensitive comparison against the literal category name.
                    If DirectCast(ListBox6.Items.Item(e.Index), Food).Category.Equals("Recette") Then

                        e.Graphics.DrawImage(imageUne, e.Bounds.X + 2, e.Bounds.Y + 4, 12, 12)

                        e.Graphics.DrawString(ListBox6.Items.Item(e.Index).ToString(), ListBox6.Font, MainForm2.BrushAccent, e.Bounds.X + 16, e.Bounds.Y + 2, StringFormat.GenericDefault)

                    Else

                        e.Graphics.DrawString(ListBox6.Items.Item(e.Index).ToString(), ListBox6.Font, MainForm2.BrushAccent, e.Bounds.X + 2, e.Bounds.Y + 2, StringFormat.GenericDefault)

                    End If

                End If

            End If

        Else

            If e.Index > -1 AndAlso ListBox6.Items.Count > 0 AndAlso TypeOf (ListBox6.Items.Item(e.Index)) Is String Then

                e.Graphics.DrawString(ListBox6.Items.Item(e.Index).ToString(), ListBox6.Font, MainForm2.BrushAccent, e.Bounds.X + 2, e.Bounds.Y + 2, StringFormat.GenericDefault)

            End If

        End If

    End Sub

    ''' <summary>
    ''' The selection must be a Food: a category string makes DirectCast throw. After the modal
    ''' AddFoodForm closes, the catalog totals are copied again.
    ''' </summary>
    Public Sub OnEditItem(ByVal sender As Object, ByVal e As EventArgs)

        If ListBox6.SelectedIndex > -1 Then

            Dim item As Food = DirectCast(ListBox6.SelectedItem, Food)

            Dim D As New AddFoodForm(item, Me._actions)

            D.ShowDialog()
            D.Dispose()

            Me.UpdatePropertys()

        End If

    End Sub

    Public Sub OnDeleteItem(ByVal sender As Object, ByVal e As EventArgs)

        If Me.ItemGrid.SelectedRows.Count > 0 Then

            ' Removes the grid's current row object, which must be a ActivityItem2, from the bound
            ' ingredient list.
            Me._actions.Items.Remove(CType(Me.ItemGrid.CurrentRow.DataBoundItem, ActivityItem2))

            Me.UpdatePropertys()

        End If

    End Sub

    ''' <summary>
    ''' Tags _recherche with the recipes category key and copies only proteins, carbohydrates and
    ''' name from the catalog.
    ''' </summary>
    Private Sub UpdatePropertys()

        Me._recherche.Category = ResourceStrings.GetString(1875664127)
        Me._recherche.Proteins = Me._actions.Proteins
        Me._recherche.Carbohydrates = Me._actions.Carbohydrates
        Me._recherche.Name = Me._actions.Name

    End Sub

    ''' <summary>
    ''' When the license check fails and the document already holds a recipe, only a restart notice
    ''' is shown. Otherwise the checks run in order: non-empty name, valid file name, at least one
    ''' grid row, then AddRecipe. The form closes only on a successful save.
    ''' </summary>
    Public Sub OnSave(ByVal sender As Object, ByVal e As EventArgs)

        If Not HardwareIdentity.IsLicenseValid() AndAlso FoodDataStore.LoadRecipes(Me.doc).Count > 0 Then

            Call MessageBox.Show("Cette fonction nécessite un redémarrage..", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        Else

            If Me.TextBox1.Text.Equals(String.Empty) Then

                MessageBox.Show("Champ vide.", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

            Else

                ' The name is stored on the catalog before validation, so it stays set even when a
                ' later check fails.
                Me._actions.Name = Me.TextBox1.Text

                If Utilities.IsValidFileName(Me.TextBox1.Text) Then

                    If Me.ItemGrid.RowCount = 0 Then

                        MessageBox.Show("Vous devez avoir au moins un ingredient.", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                    Else

                        If FoodDataStore.AddRecipe(Me._actions, Me.doc) Then

                            MessageBox.Show("Sauvegarde Ok !", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                            Me.Close()

                        Else

                            MessageBox.Show("Un probleme est survenu lors de la sauvegarde du logiciel", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

                        End If

                    End If

                Else

                    ' This message is what a False result from IsValidFileName produces.
                    MessageBox.Show("Un logiciel du nom suivant existe déjà : ", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Does the same as OnEditItem. The Nothing check passes for any non-null Food, and a category
    ''' string still makes DirectCast throw.
    ''' </summary>
    Public Sub OnItemDoubleClicked(ByVal sender As Object, ByVal e As EventArgs)

        If ListBox6.SelectedIndex > -1 Then

            Dim e1 As Food = DirectCast(ListBox6.SelectedItem, Food)

            If e1 IsNot Nothing Then

                Dim Update As New AddFoodForm(e1, Me._actions)

                Update.ShowDialog()
                Update.Dispose()

                Me.UpdatePropertys()

            End If

        End If

    End Sub

End Class
