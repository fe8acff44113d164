' Lets the user browse foods by category and manage the items of a Catalog in a grid. The list box
' first shows category names. Selecting a category replaces the names with Food objects read from
' the matching XML node, and a search replaces them with ItemSearch results. ClearSearch restores
' the category names. Editing or deleting items changes the catalog, and UpdateSummary then copies
' its calorie and macronutrient totals into the planning Food. The _MaJBd flag records whether the
' list holds search results, which changes the tooltip and whether the search field is cleared.
Imports System.Xml
Imports Composants

Friend Class PageCatalogForm

    ''' <summary>
    ''' Both icons are loaded once per type from embedded resources and shared by all instances.
    ''' OnDrawItem draws this one beside unselected foods of one particular category, and the next
    ''' one beside any selected food.
    ''' </summary>
    Private Shared PresenceControle As Image = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875641388)))
    Private Shared AbsenceControle As Image = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875641401)))

    ''' <summary>
    ''' This is True only while the list shows search results. ApplySearch sets it and ClearSearch
    ''' resets it.
    ''' </summary>
    Private _MaJBd As Boolean = False
    Private _ListeTampons As List(Of String)
    Private _DocumentXml As XmlDocument
    Private _Planning As Food
    Private _TamponControle As Catalog


    Public Sub New(p_Tampon As Catalog, p_Planning As Food, LT As List(Of String), p_Xml As XmlDocument)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        _TamponControle = p_Tampon
        _ListeTampons = LT
        _DocumentXml = p_Xml
        _Planning = p_Planning
    End Sub

    Public Sub OnFormLoad(sender As Object, e As EventArgs)
        PageGrid.AutoGenerateColumns = False
        Dim ColonneElement As New DataGridViewTextBoxColumn()
        ColonneElement.DataPropertyName = ResourceStrings.GetString(1875658226)
        ColonneElement.Name = "IdColonne"
        PageGrid.Columns.Add(ColonneElement)
        Dim ColonneType As New DataGridViewTextBoxColumn()
        ColonneType.DataPropertyName = ResourceStrings.GetString(1875658281)
        ColonneType.Name = "IdQuantite"
        PageGrid.Columns.Add(ColonneType)
        Dim ColonneQuantite As New DataGridViewTextBoxColumn()
        ColonneQuantite.DataPropertyName = ResourceStrings.GetString(1875658116)
        ColonneQuantite.Name = "IdControle"
        PageGrid.Columns.Add(ColonneQuantite)
        AddHandler Champ_Recherche1.OnRecherche, AddressOf ApplySearch
        AddHandler Champ_Recherche1.OnParametre, AddressOf OnSearchParameter
        listBox6.Items.AddRange(_ListeTampons.ToArray())
        ' The grid is bound to the same collection that DeleteSelected removes items from.
        PageGrid.DataSource = _TamponControle.Items
        ' Column 1 of the layout starts collapsed. Category selection and ApplySearch widen it to
        ' 30, and ClearSearch collapses it again.
        TableLayoutPanel7.ColumnStyles(1).Width = 0
        ' When tri is 0 the category names are sorted alphabetically. Any other value keeps the
        ' order of _ListeTampons.
        If (MainForm2.CurrentUser.tri = 0) Then
            listBox6.Sorted = True
        Else
            listBox6.Sorted = False
        End If

    End Sub

    Public Sub OnItemSelectionChanged(sender As Object, e As EventArgs)

        ' When nothing is selected, for example right after Items.Clear, the handler does nothing.
        If listBox6.SelectedItems.Count > 0 Then
            If TypeOf listBox6.SelectedItem Is Food Then
                Dim Selection As Food = DirectCast(listBox6.SelectedItem, Food)
                ' The category tooltip is shown only for search results, because those can mix
                ' foods from several categories.
                If _MaJBd = True Then
                    ToolTip1.SetToolTip(listBox6, ResourceStrings.GetString(1875640671) & Selection.Category)
                Else
                    ToolTip1.SetToolTip(listBox6, String.Empty)
                End If

            Else
                TableLayoutPanel7.ColumnStyles(1).Width = 30
                Dim Index As Integer = 0
                ' The path is built from the selected category name, so a category with that name
                ' must exist in the food file. The array gets one slot per child node, and every
                ' child must be an element.
                Dim Ps(Me._DocumentXml.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & listBox6.SelectedItem.ToString & ResourceStrings.GetString(1875658483)).ChildNodes.Count - 1) As Object
                ' For the recipes category, the food name comes from the name attribute.
                ' For all others it comes from the node's inner text.
                If listBox6.SelectedItem.ToString.Equals(ResourceStrings.GetString(1875664127)) Then
                    For Each Noeud As XmlElement In _DocumentXml.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & listBox6.SelectedItem.ToString & ResourceStrings.GetString(1875658483)).ChildNodes
                        Dim NouvelElement As New Food()
                        With NouvelElement
                            .Name = Noeud.GetAttribute(ResourceStrings.GetString(1875658226))
                            ' CInt and CSng parse with the current culture and throw if an
                            ' attribute is missing or not numeric.
                            .Calories = CInt(Noeud.GetAttribute(ResourceStrings.GetString(1875658116)))
                            .Proteins = CSng(Noeud.GetAttribute(ResourceStrings.GetString(1875658735)))
                            .Carbohydrates = CSng(Noeud.GetAttribute(ResourceStrings.GetString(1875658745)))
                            .Lipids = CSng(Noeud.GetAttribute(ResourceStrings.GetString(1875658635)))
                            ' GetAttribute returns an empty string when the attribute is absent,
                            ' so a missing or empty portion weight becomes 0. The other numeric
                            ' attributes have no such fallback.
                            .Weight = If(Noeud.GetAttribute(ResourceStrings.GetString(1875658412)).Equals(String.Empty), 0.0F, CSng(Noeud.GetAttribute(ResourceStrings.GetString(1875658412))))
                            ' Each Food records its category, which OnDrawItem compares when
                            ' choosing an icon.
                            .Category = listBox6.SelectedItem.ToString
                        End With
                        Ps(Index) = NouvelElement
                        Index += 1
                    Next
                Else
                    For Each Noeud As XmlElement In _DocumentXml.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & listBox6.SelectedItem.ToString & ResourceStrings.GetString(1875658483)).ChildNodes
                        Dim NouvelElement As New Food()
                        With NouvelElement
                            .Name = Noeud.InnerText
                            .Calories = CInt(Noeud.GetAttribute(ResourceStrings.GetString(1875658116)))
                            .Proteins = CSng(Noeud.GetAttribute(ResourceStrings.GetString(1875658735)))
                            .Carbohydrates = CSng(Noeud.GetAttribute(ResourceStrings.GetString(1875658745)))
                            .Lipids = CSng(Noeud.GetAttribute(ResourceStrings.GetString(1875658635)))
                            .Weight = If(Noeud.GetAttribute(ResourceStrings.GetString(1875658412)).Equals(String.Empty), 0.0F, CSng(Noeud.GetAttribute(ResourceStrings.GetString(1875658412))))
                            .Category = listBox6.SelectedItem.ToString
                        End With
                        Ps(Index) = NouvelElement
                        Index += 1
                    Next
                End If
                ' The category names are replaced by the foods, so the list now holds Food items
                ' until ClearSearch restores the names.
                listBox6.Items.Clear()
                listBox6.Items.AddRange(Ps)
                ClearSearchIcon.Visible = True
                ' Foods are always sorted, whatever the user's tri setting.
                listBox6.Sorted = True

            End If

        End If

    End Sub

    Public Sub ClearSearch(sender As Object, e As EventArgs)
        TableLayoutPanel7.ColumnStyles(1).Width = 0
        If (MainForm2.CurrentUser.tri = 0) Then
            listBox6.Sorted = True
        Else
            listBox6.Sorted = False
        End If
        listBox6.Items.Clear()
        listBox6.Items.AddRange(_ListeTampons.ToArray())
        ClearSearchIcon.Visible = False
        ' The search field is cleared only if a search filled the list. Leaving a category view
        ' keeps the text already in the field.
        If _MaJBd = True Then
            Champ_Recherche1.Clear()
        End If
        _MaJBd = False

    End Sub

    Public Sub ApplySearch(sender As Object, p_Texte As String)
        TableLayoutPanel7.ColumnStyles(1).Width = 30
        listBox6.Items.Clear()
        ' The mode comes from the search field, where SearchModeForm sets it. The category names
        ' and the XML document give the search its scope.
        Dim Resultats As List(Of Food) = ItemSearch.Search(p_Texte, _ListeTampons, _DocumentXml, Champ_Recherche1.ParametreValue)
        listBox6.Items.AddRange(Resultats.ToArray())
        ClearSearchIcon.Visible = True
        _MaJBd = True
        ' The field is told the number of matches, which can be 0 when nothing matched.
        Champ_Recherche1.Informer(Resultats.Count)

    End Sub

    Private Sub OnSearchParameter(sender As Object)
        Dim Fenetre As New SearchModeForm(Champ_Recherche1)
        Fenetre.ShowDialog()
    End Sub

    Public Sub ShowInfo(sender As Object, e As EventArgs)
        If _TamponControle IsNot Nothing Then
            Dim Fenetre As New StatisticsForm(_TamponControle)
            Fenetre.ShowDialog()
        End If
    End Sub

    Private Shared Sub OnMeasureItem(sender As Object, e As MeasureItemEventArgs) Handles listBox6.MeasureItem
        ' The row height is a shared MainForm2 value converted with CInt, which throws if it is
        ' not numeric.
        e.ItemHeight = CInt(MainForm2.UserProfilePath)
    End Sub

    Private Shared Sub OnDrawItem(sender As Object, e As DrawItemEventArgs) Handles listBox6.DrawItem
        ' DrawItem can be raised with index -1, so the index and count are checked before the item
        ' is read.
        If e.Index > -1 AndAlso listBox6.Items.Count > 0 AndAlso TypeOf listBox6.Items(e.Index) Is Food Then
            e.DrawBackground()
            ' A selected food is drawn with the second icon and black text. This replaces any
            ' category icon and the accent brush.
            If (e.State And DrawItemState.[Selected]) = DrawItemState.[Selected] Then
                e.Graphics.DrawImage(AbsenceControle, (e.Bounds.X + 2), (e.Bounds.Y + 4), 12, 12)
                e.Graphics.DrawString(listBox6.Items(e.Index).ToString(), listBox6.Font, Brushes.Black, e.Bounds.X + 16, e.Bounds.Y + 2, StringFormat.GenericDefault)
            ElseIf (e.Index <> -1) Then
                ' Unselected foods of this one category get the first icon, and their text is
                ' shifted 16 pixels right to leave room for it. Other foods are drawn at an offset
                ' of 2 with no icon.
                If DirectCast(listBox6.Items(e.Index), Food).Category.Equals(ResourceStrings.GetString(1875658353)) = True Then
                    e.Graphics.DrawImage(PresenceControle, (e.Bounds.X + 2), (e.Bounds.Y + 4), 12, 12)
                    e.Graphics.DrawString(listBox6.Items(e.Index).ToString(), listBox6.Font, MainForm2.BrushAccent, e.Bounds.X + 16, e.Bounds.Y + 2, StringFormat.GenericDefault)
                Else
                    e.Graphics.DrawString(listBox6.Items(e.Index).ToString(), listBox6.Font, MainForm2.BrushAccent, e.Bounds.X + 2, e.Bounds.Y + 2, StringFormat.GenericDefault)
                End If

            End If
        ElseIf (((e.Index > -1) AndAlso (listBox6.Items.Count > 0)) AndAlso (TypeOf listBox6.Items(e.Index) Is String)) Then
            e.Graphics.DrawString(listBox6.Items(e.Index).ToString(), listBox6.Font, MainForm2.BrushAccent, e.Bounds.X + 2, e.Bounds.Y + 2, StringFormat.GenericDefault)
        End If

    End Sub

    Public Sub OnRowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs)

    End Sub

    Public Sub OnRowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs)

    End Sub

    Public Sub EditSelected(sender As Object, e As EventArgs)
        If (listBox6.SelectedIndex > -1) Then
            Dim Fenetre As PieSplitForm
            ' DirectCast requires the selected item to be a Food. A category name throws here.
            Dim Selection As Food = DirectCast(listBox6.SelectedItem, Food)
            Fenetre = New PieSplitForm(Selection, _TamponControle)
            Fenetre.ShowDialog()
            Fenetre.Dispose()
            ' The edit form can change the catalog, so the totals are copied again afterwards.
            UpdateSummary()
        End If

    End Sub

    Public Sub DeleteSelected(sender As Object, e As EventArgs)
        ' Nothing is removed unless a row is selected and the grid has more than one row.
        If (PageGrid.SelectedRows.Count > 0 AndAlso PageGrid.Rows.Count > 1) Then
            ' The item removed is the one bound to the current row, and it must be an
            ' ActivityItem2.
            _TamponControle.Items.Remove(DirectCast(PageGrid.CurrentRow.DataBoundItem, ActivityItem2))
            UpdateSummary()
        End If
    End Sub

    ''' <summary>
    ''' Copies the catalog's four totals into the planning Food. It runs after every edit or
    ''' deletion, so the planning values follow the catalog's latest contents.
    ''' </summary>
    Private Sub UpdateSummary()
        _Planning.Calories = _TamponControle.Calories
        _Planning.Proteins = _TamponControle.Proteins
        _Planning.Carbohydrates = _TamponControle.Carbohydrates
        _Planning.Lipids = _TamponControle.Lipids
    End Sub

End Class
