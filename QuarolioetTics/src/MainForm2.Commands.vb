' Runs the main window's menu and button commands. These cover editing and removing entries of the
' catalog behind FoodGrid, filling the list boxes from searches, opening dialogs and printing.
' Printing works in two steps: each print handler resets _pageIndex, stores a report kind in
' _copyCount and shows _printDialog. Then PrintPage, which receives PrintPageEventArgs, reads
' _copyCount to pick a title and either a chart image or text lines from _foodNames. For the day's
' journal, BuildReport must fill _foodNames before Print is called, and PrintPage keeps its place
' in _pageIndex from one page to the next. The NoteTree handlers check the selected node against
' six fixed labels before passing it to DietXmlStore.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Xml
Imports Composants

Partial Friend NotInheritable Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' va montrer le formulaire modif ou ajout
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub EditSelectedItem()
        ' Nothing happens unless a food is selected in CategoryListBox.
        If TypeOf CategoryListBox.SelectedItem Is Food Then
            ' nouveau
            If _activityMode = StringResources.BooleanFlags.Disabled Then

                ' The catalog is created lazily on the first edit, with the name typed in
                ' _textBoxNomRecette, quantity 0 and an empty list. The grid is bound to that list so
                ' items added through PieSplitForm show in it.
                If IsNothing(_cacheState) Then

                    ' The name is read only here, when the catalog is created; later edits to
                    ' _textBoxNomRecette do not rename an existing catalog.
                    Dim nom As String = _textBoxNomRecette.Text
                    Dim quantite As Single = 0
                    Dim liste As BindingList(Of ActivityItem2) = New BindingList(Of ActivityItem2)
                    _cacheState = New Catalog(nom, quantite, liste)

                    ' Binding to the BindingList itself means that adding or removing items, here
                    ' or in DeleteSelectedRow, shows up in the grid at once.
                    FoodGrid.DataSource = _cacheState.Items

                End If

                ' The TypeOf test above guarantees that this cast succeeds.
                Dim UnAliment As Food = DirectCast(CategoryListBox.SelectedItem, Food)

                ' PieSplitForm gets the shared catalog, not a copy of its list, so any item it
                ' adds goes into _cacheState.Items.
                Dim FenetreModif As PieSplitForm = New PieSplitForm(UnAliment, _cacheState)

                ' The dialog is modal, so the grid is only touched again after the user closes it.
                FenetreModif.ShowDialog()
                FenetreModif.Dispose()

                ' modifier
            ElseIf _activityMode = StringResources.BooleanFlags.Enabled Then

                ' In Enabled mode no catalog is created here, so editing needs an entry chosen in
                ' _comboBoxSearch; -1 means no selection.
                If _comboBoxSearch.SelectedIndex > -1 Then

                    Dim UnAliment As Food = DirectCast(CategoryListBox.SelectedItem, Food)

                    Dim fenetreModif As PieSplitForm = New PieSplitForm(UnAliment, _cacheState)
                    fenetreModif.ShowDialog()
                    fenetreModif.Dispose()

                Else
                    ' Without a chosen entry, the user gets an information box and no dialog
                    ' opens.
                    MessageBox.Show(ResourceStrings.GetString(1875701260), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Event handler that only forwards to EditSelectedItem, so a click and a direct call behave
    ''' the same.
    ''' </summary>
    Public Sub OnEditClicked(e As Object, s As EventArgs)

        Call EditSelectedItem()

    End Sub

    ''' <summary>
    ''' Removes the grid's current row from the catalog. The row used is FoodGrid.CurrentRow, not
    ''' one of SelectedRows; SelectedRows only has to be non-empty.
    ''' </summary>
    Public Sub DeleteSelectedRow(e As Object, s As EventArgs)

        If FoodGrid.SelectedRows.Count > 0 Then

            ' In Enabled mode the last row can never be removed, because more than one row must be
            ' present. Disabled mode allows removing down to zero rows.
            If (_activityMode = StringResources.BooleanFlags.Enabled AndAlso FoodGrid.Rows.Count > 1) OrElse _activityMode = StringResources.BooleanFlags.Disabled Then

                ' Removing from the bound BindingList also removes the row from FoodGrid, so the
                ' row count checked next is already the new one.
                _cacheState.Items.Remove(DirectCast(FoodGrid.CurrentRow.DataBoundItem, ActivityItem2))

                ' Once the grid is empty, the catalog is dropped. The next EditSelectedItem in
                ' Disabled mode then builds a new one from the current name.
                If FoodGrid.Rows.Count = 0 Then
                    _cacheState = Nothing

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Prints the chart picked in _chartTypeBox. CodeFour makes PrintPage draw only a title and an
    ''' image of CalorieChart, so _foodNames is not used or rebuilt.
    ''' </summary>
    Public Sub PrintCalorieReport(ByVal e As [Object], ByVal s As EventArgs)

        'reset de ligne actuel
        _pageIndex = 0
        'set type d'impression
        _copyCount = StringResources.StatusCodes.CodeFour

        'set le document à imprimer
        _printDialog.ShowHelp = True
        ' The dialog and the document are set on each print, because every print handler in this
        ' class shares the same _printDialog and _printDocument.
        _printDialog.Document = _printDocument
        _printDocument.DocumentName = ResourceStrings.GetString(1875648386)
        'montre la boite de dialog
        Dim resultat As DialogResult = _printDialog.ShowDialog()

        ' Nothing is printed if the dialog is cancelled, but _pageIndex and _copyCount have
        ' already been changed.
        If resultat = DialogResult.OK Then

            _printDocument.Print()

        End If

    End Sub

    ''' <summary>
    ''' Prints the nutrient history chart, titled by the nutrient chosen in _calorieCombo.
    ''' </summary>
    Public Sub PrintNutrientChart(ByVal e As [Object], ByVal s As EventArgs)
        ' Same steps as PrintCalorieReport, but CodeFive makes PrintPage title the page from
        ' _calorieCombo and draw WeightChart.
        _pageIndex = 0
        _copyCount = StringResources.StatusCodes.CodeFive
        _printDialog.ShowHelp = True
        _printDialog.Document = _printDocument
        _printDocument.DocumentName = ResourceStrings.GetString(1875648386)
        ' Print sends the pages through PrintPage, which finds the report kind in _copyCount.
        If _printDialog.ShowDialog() = DialogResult.OK Then _printDocument.Print()
    End Sub

    ''' <summary>
    ''' Opens the MessageDialog kind ComparerRepas as a modal window; it is not disposed here.
    ''' </summary>
    Public Sub ShowChartOne(ByVal e As System.Object, ByVal s As System.EventArgs)

        Dim Tf As New MessageDialog(MessageDialog.DialogKind.ComparerRepas)

        Tf.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens MessageDialog with the ComparerDatesCTV kind, modally.
    ''' </summary>
    Public Sub ShowChartThree(ByVal e As System.Object, ByVal s As System.EventArgs)

        Dim ComparerRepas As New MessageDialog(MessageDialog.DialogKind.ComparerDatesCTV)

        ComparerRepas.ShowDialog()

    End Sub

    Private Overloads Sub OnFormClosing(e As Object, s As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Tab index 0 must exist on _bodyTabs, or SelectTab throws.
    ''' </summary>
    Public Sub SelectFirstBodyTab(e As Object, s As EventArgs)

        _bodyTabs.SelectTab(0)

    End Sub

    Public Sub SelectSecondBodyTab(e As Object, s As EventArgs)

        _bodyTabs.SelectTab(1)

    End Sub

    Public Sub SelectFirstMainTab(e As Object, s As EventArgs)

        _mainTabs.SelectTab(0)

    End Sub

    Public Sub SelectSecondMainTab(e As Object, s As EventArgs)

        _mainTabs.SelectTab(1)

    End Sub

    ''' <summary>
    ''' va afficher les donnees de la recherche
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="data"></param>
    ''' <remarks></remarks>
    Private Sub LoadSearchResults(ByVal e As Object, ByVal data As String)

        ' reduit la collone du tableau
        _layoutPanel.ColumnStyles(1).Width = 30
        'efface la liste des resultats du dernier champ de recherche
        ItemListBox.Items.Clear()
        'trouve la correspondance demandee
        Dim CollectionReference As List(Of Food) = ItemSearch.Search(data, _itemNames, _settingsXml, _searchField.ParametreValue)
        ' rajout a la liste des resultats 
        ItemListBox.Items.AddRange(CollectionReference.ToArray())
        ' enable la croix qui efface le dernier champ 
        PictureMacros.Visible = True

        ' This flag tells OnClearListClick that the search field holds a query to clear.
        _hasSearched = True


        ' An empty result offers to create a new entry named after the search text, instead of
        ' reporting a count.
        If CollectionReference.Count = 0 Then

            Dim oResult As DialogResult

            oResult = MessageBox.Show(ResourceStrings.GetString(1875700160), ResourceStrings.GetString(1875662761), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If oResult = System.Windows.Forms.DialogResult.Yes Then
                ' Nothing is passed as the second argument, and the form gets the same
                ' _settingsXml the search used.
                Dim FenetreAjout As New BudgetEntryForm(_settingsXml, Nothing)
                BudgetEntryForm.NameTextBox.Text = data
                FenetreAjout.ShowDialog()
                ' Under Mono a window that showed a message box and is left to the finalizer brings
                ' the program down, so the dialogs that show one are disposed once closed.
                FenetreAjout.Dispose()
                ' After the dialog closes, the recipe combo is rebuilt from _settingsXml, so any
                ' entry saved in it shows up at once.
                _comboBoxSearch.Items.Clear()
                _comboBoxSearch.Items.AddRange(FoodDataStore.LoadRecipes(_settingsXml).ToArray())

            End If
        Else
            ' The field is told how many results were found, here at least one.
            _searchField.Informer(CollectionReference.Count)
        End If

    End Sub

    ''' <summary>
    ''' The crosses beside the search field and beside the list: the list shows the categories
    ''' again, sorted as the profile says.
    ''' </summary>
    Public Sub OnClearListClick(e As Object, s As EventArgs)

        ' Setting both second columns to width 0 hides the areas that LoadSearchResults opened by
        ' giving _layoutPanel's column a width of 30.
        _layoutPanel.ColumnStyles(1).Width = 0
        _layoutBlockTwo.ColumnStyles(1).Width = 0
        ' Sorted is set before the items are added, so a tri value of 0 shows the names in sorted
        ' order. Any other value keeps the order of _itemNames.
        ItemListBox.Sorted = (CurrentUser.tri = 0)
        ItemListBox.Items.Clear()
        ItemListBox.Items.AddRange(_itemNames.ToArray())
        PictureMacros.Visible = False
        PictureNutrients.Visible = False
        ' The search field is cleared only after a search has run; the flag is then reset, so a
        ' second click leaves the field alone.
        If _hasSearched Then _searchField.Clear()
        _hasSearched = False

    End Sub

    ''' <summary>
    ''' va afficher les donnees de la recherche des aliments des repas types
    ''' </summary>
    Private Sub LoadFoodSearchResults(ByVal e As Object, ByVal data As String)

        ' Same search as LoadSearchResults, but it fills CategoryListBox, the list
        ' EditSelectedItem reads. Here an empty result just shows a count of 0, with no offer to
        ' add.
        CategoryListBox.Items.Clear()
        Dim CollectionReference As List(Of Food) = ItemSearch.Search(data, _itemNames, _settingsXml, _searchFieldFood.ParametreValue)
        CategoryListBox.Items.AddRange(CollectionReference.ToArray())
        ' The count is reported even when it is zero.
        _searchFieldFood.Informer(CollectionReference.Count)

    End Sub

    ''' <summary>
    '''  affiche la recherche 
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OpenSearch(ByVal e As Object)

        'show la fenetre de recherhe
        Dim RechercheFenetre As New SearchModeForm(CType(e, Composants.ChampRecherche))
        ' SearchModeForm gets the search field that raised the event, and the search routine of
        ' that field later reads its ParametreValue.
        RechercheFenetre.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens MessageDialog with the ComparerPlages kind, modally.
    ''' </summary>
    Public Sub ShowChartFive(ByVal e As System.Object, ByVal s As System.EventArgs)

        Dim ComparerPlages As New MessageDialog(MessageDialog.DialogKind.ComparerPlages)

        ComparerPlages.ShowDialog()

    End Sub

    ''' <summary>
    ''' Draws one page for the report kind in _copyCount. Chart kinds draw a centred title and one
    ''' scaled image. Text kinds draw lines from _foodNames starting at _pageIndex, so each call
    ''' continues where the previous page stopped.
    ''' </summary>
    Public Sub PrintPage(ByVal e As [Object], ByVal s As PrintPageEventArgs)

        ' This value is used as a line count: the top of the printed content is two lines of the
        ' body font below the top margin. For example, with a font height of 18 and a top margin
        ' of 100, bottomMargin is 136, and images start at 161.
        Dim premiereMargeGauche As Integer = 2

        Dim rect As Rectangle = s.MarginBounds
        Dim leftMargin As Integer = rect.Left
        Dim topMargin As Integer = rect.Top

        ' The font family name comes from the resource table; the body is 11 point and titles are
        ' 12 point bold.
        Dim PoliceAffichage As Font = New Font(ResourceStrings.GetString(1875667487), 11)

        Dim policeGrasse As Font = New Font(ResourceStrings.GetString(1875667487), 12, FontStyle.Bold)

        ' repère le bas de la dernière ligne écrite
        Dim bottomMargin As Integer = CInt(premiereMargeGauche * PoliceAffichage.GetHeight(s.Graphics) + topMargin)

        ' repère le margetop initial de la page
        Dim margetop As Single = topMargin

        'le message de titre
        Dim message As String = String.Empty

        ' va permettre de centrer le titre
        Dim alignementTitre As StringFormat = New StringFormat
        ' With centre alignment, the X value passed to DrawString is the centre of the title. Half
        ' the page width therefore centres the title on the paper, not between the margins.
        alignementTitre.Alignment = StringAlignment.Center

        ' Calculate the int of complete lines that will
        ' fit on the page.
        Dim LigneParPage As Single = (rect.Height - topMargin) / PoliceAffichage.GetHeight(s.Graphics)

        'position verticale de la ligne
        Dim leftMargeTotaux As Single = Nothing

        'ligne à écrire   
        Dim ligne As String = Nothing

        'va permettre d'augmenter la longueur de la ligne  
        Dim nombreLigne As Integer = 0

        ' Each branch draws one title at margetop. Only CodeFour, CodeFive and CodeSix also draw
        ' an image. A combo index outside the listed values leaves the title as an empty string.
        If _copyCount = StringResources.StatusCodes.CodeTwo Then

            If (_calorieCombo.SelectedIndex = 0) Then
                message = ResourceStrings.GetString(1875700116)
            ElseIf (_calorieCombo.SelectedIndex = 1) Then
                message = ResourceStrings.GetString(1875700151)
            ElseIf (_calorieCombo.SelectedIndex = 2) Then
                message = ResourceStrings.GetString(1875700055)
            ElseIf (_calorieCombo.SelectedIndex = 3) Then
                message = ResourceStrings.GetString(1875700087)
            End If

            ' titre resultat 
            s.Graphics.DrawString(message, policeGrasse, New SolidBrush(Color.Black), (s.PageBounds.Width) / 2, margetop, alignementTitre)

        ElseIf _copyCount = StringResources.StatusCodes.CodeOne Then

            'titre du journal
            message = ResourceStrings.GetString(1875699990) & CurrentDate
            ' The CodeOne title joins a resource string with CurrentDate, the day BuildReport was
            ' given by PrintSummaryReport.
            s.Graphics.DrawString(message, policeGrasse, New SolidBrush(Color.Black), (s.PageBounds.Width) / 2, margetop, alignementTitre)

        ElseIf _copyCount = StringResources.StatusCodes.CodeSeven Then

            'titre du journal de la page
            message = ResourceStrings.GetString(1875699990) & _dateQueue.Peek()
            ' The CodeSeven title uses the date at the front of _dateQueue. The page-break branch
            ' below dequeues it, so the next page is titled with the next date.
            s.Graphics.DrawString(message, policeGrasse, New SolidBrush(Color.Black), (s.PageBounds.Width) / 2, margetop, alignementTitre)

        ElseIf _copyCount = StringResources.StatusCodes.CodeThree Then

            ' titre comparer
            message = ResourceStrings.GetString(1875648386)

            s.Graphics.DrawString(message, policeGrasse, New SolidBrush(Color.Black), (s.PageBounds.Width) / 2, margetop, alignementTitre)

        ElseIf _copyCount = StringResources.StatusCodes.CodeFour Then

            ' The title follows the chart type selected in _chartTypeBox, indexes 0 to 5.
            If (_chartTypeBox.SelectedIndex = 0) Then
                message = ResourceStrings.GetString(1875700029)
            ElseIf (_chartTypeBox.SelectedIndex = 1) Then
                message = ResourceStrings.GetString(1875699931)
            ElseIf (_chartTypeBox.SelectedIndex = 2) Then
                message = ResourceStrings.GetString(1875699963)
            ElseIf (_chartTypeBox.SelectedIndex = 3) Then
                message = ResourceStrings.GetString(1875699868)
            ElseIf (_chartTypeBox.SelectedIndex = 4) Then
                message = ResourceStrings.GetString(1875699779)
            ElseIf (_chartTypeBox.SelectedIndex = 5) Then
                message = ResourceStrings.GetString(1875699814)
            End If

            s.Graphics.DrawString(message, policeGrasse, New SolidBrush(Color.Black), (s.PageBounds.Width) / 2, margetop, alignementTitre)

            ' image du graphique
            Dim imageGraphique As New Bitmap(CalorieChart.Size.Width, CalorieChart.Size.Height)
            CalorieChart.DrawToBitmap(imageGraphique, New Rectangle(0, 0, CalorieChart.Size.Width, CalorieChart.Size.Height))
            ' The image fills the page width, and its height is scaled to keep the control's
            ' aspect ratio. For example, a 400 by 300 chart on a page 850 wide gets 300 × 850 /
            ' 400 = 637.5, which CInt rounds to 638. A control of width 0 would divide by zero
            ' here.
            s.Graphics.DrawImage(imageGraphique, 0, bottomMargin + 25, s.PageBounds.Width, CInt(CDbl(CalorieChart.Size.Height) * s.PageBounds.Width / CalorieChart.Size.Width))

        ElseIf _copyCount = StringResources.StatusCodes.CodeFive Then

            If (_calorieCombo.SelectedIndex = 0) Then
                message = ResourceStrings.GetString(1875644966)
            ElseIf (_calorieCombo.SelectedIndex = 1) Then
                message = ResourceStrings.GetString(1875699722)
            ElseIf (_calorieCombo.SelectedIndex = 2) Then
                message = ResourceStrings.GetString(1875699748)
            ElseIf (_calorieCombo.SelectedIndex = 3) Then
                message = ResourceStrings.GetString(1875700678)
            End If

            s.Graphics.DrawString(message, policeGrasse, New SolidBrush(Color.Black), (s.PageBounds.Width) / 2, margetop, alignementTitre)

            ' image TABLEAU COMPARAISON
            Dim imageTableauComparaison As New Bitmap(WeightChart.Size.Width, WeightChart.Size.Height)
            WeightChart.DrawToBitmap(imageTableauComparaison, New Rectangle(0, 0, WeightChart.Size.Width, WeightChart.Size.Height))
            ' Same scaling as the CalorieChart branch, applied to WeightChart.
            s.Graphics.DrawImage(imageTableauComparaison, 0, bottomMargin + 25, s.PageBounds.Width, CInt(CDbl(WeightChart.Size.Height) * s.PageBounds.Width / WeightChart.Size.Width))

        ElseIf _copyCount = StringResources.StatusCodes.CodeSix Then

            ' titre statistique
            If (_comboBoxUser.SelectedIndex = 0) Then
                ' Index 0 of _comboBoxUser selects one title and any other index the second. The
                ' chart drawn below is always _chart.
                s.Graphics.DrawString(ResourceStrings.GetString(1875700707), policeGrasse, New SolidBrush(Color.Black), (s.PageBounds.Width) / 2, margetop, alignementTitre)
            Else
                s.Graphics.DrawString(ResourceStrings.GetString(1875700612), policeGrasse, New SolidBrush(Color.Black), (s.PageBounds.Width) / 2, margetop, alignementTitre)
            End If

            ' image TABLEAU COMPARAISON
            Dim imageTableauComparaison As New Bitmap(_chart.Size.Width, _chart.Size.Height)
            _chart.DrawToBitmap(imageTableauComparaison, New Rectangle(0, 0, _chart.Size.Width, _chart.Size.Height))
            s.Graphics.DrawImage(imageTableauComparaison, 0, bottomMargin + 25, s.PageBounds.Width, CInt(CDbl(_chart.Size.Height) * s.PageBounds.Width / _chart.Size.Width))

        End If

        ' The line loop runs only for the four text kinds. Chart kinds leave HasMorePages false,
        ' so they print on one page.
        If (_copyCount = StringResources.StatusCodes.CodeTwo _
                OrElse _copyCount = StringResources.StatusCodes.CodeThree _
                OrElse _copyCount = StringResources.StatusCodes.CodeOne _
                OrElse _copyCount = StringResources.StatusCodes.CodeSeven) Then

            'boucle jusqu'à la limite de ligne imprimee 
            Do While nombreLigne < LigneParPage AndAlso _pageIndex < _foodNames.Count

                ' _pageIndex is shared with the next page, so lines already printed are not
                ' printed again.
                ligne = _foodNames(_pageIndex).ToString()

                ' A Nothing entry ends this page's lines. HasMorePages is then still set from the
                ' count below.
                If ligne Is Nothing Then
                    Exit Do
                End If

                ' repere la ligne de la page
                leftMargeTotaux = leftMargin * 2 + nombreLigne * PoliceAffichage.GetHeight(s.Graphics)

                ' Both counters move before the page-break test, so the marker line is used up and
                ' never printed.
                nombreLigne += 1
                _pageIndex += 1

                ' ajout a la fin de la page une pagebreak
                If CBool(ligne.Equals(ResourceStrings.GetString(1875700647))) Then
                    ' A line equal to the page-break marker ends this page and asks for another.
                    ' The next call picks up at the line after the marker.
                    s.HasMorePages = True
                    'on efface le dernier element qui a permis de creer cette page
                    _dateQueue.Dequeue()
                    Return
                Else
                    s.Graphics.DrawString(ligne, PoliceAffichage, Brushes.Black, leftMargin, leftMargeTotaux, New StringFormat)
                End If
            Loop

            ' verifie qu'il y a une autre ligne à écrire
            If _pageIndex < _foodNames.Count Then
                ' need more pages
                s.HasMorePages = True
            Else
                s.HasMorePages = False
            End If

        End If

    End Sub


    ''' <summary>
    ''' Appends the day's printable lines to _foodNames without clearing it: four total lines, two
    ''' blank lines, then six sections, each a header followed by that section's entries. Callers
    ''' that want only this day must empty _foodNames first, as PrintSummaryReport does.
    ''' </summary>
    Public Sub BuildReport(jour As String)

        ' Runs on the day before its totals are read with xmlTraverser on the same DataDocument.
        DietXmlStore.xmlMettreValeurParDefaut(jour, DataDocument)
        'retourne les totaux du journal du jour 
        Dim LeJournal As DisplayMetrics = DietXmlStore.xmlTraverser(DataDocument, jour)
        ' When not Nothing, the code expects at least six inner lists, one per section, read at
        ' indexes 0 to 5.
        Dim JournalList As List(Of List(Of String))
        Dim noeudJournal As XmlNode

        ' si on comptabilise les activites...
        If CurrentUser.comptabiliseActivites = 0 Then

            ' affichage des calories + calories depensées par l'activité
            _foodNames.Add(ResourceStrings.GetString(1875660121) & Utilities.RoundTo(CSng(LeJournal.CalorieGoal - LeJournal.CaloriesLeft + ActivityController.getTotalCalorie()), 2).ToString() & ResourceStrings.GetString(1875660064) & CStr(Utilities.RoundTo(CSng(LeJournal.CalorieGoal + ActivityController.getTotalCalorie()), 2)) & ResourceStrings.GetString(1875660083))

            ' affichage des protides + protides de l'activité
            _foodNames.Add(ResourceStrings.GetString(1875660143) & Utilities.RoundTo(LeJournal.ProteinGoal - LeJournal.ProteinsLeft + ActivityController.getTotalProtide(), 2).ToString() & ResourceStrings.GetString(1875660095) & CStr(Utilities.RoundTo(LeJournal.ProteinGoal + ActivityController.getTotalProtide(), 2)) & ResourceStrings.GetString(1875659979))

            ' affichage des glucides + glucides de l'activité
            _foodNames.Add(ResourceStrings.GetString(1875660157) & Utilities.RoundTo(LeJournal.CarbohydrateGoal - LeJournal.CarbohydratesLeft + ActivityController.getTotalGlucide(), 2).ToString() & ResourceStrings.GetString(1875660095) & CStr(Utilities.RoundTo(LeJournal.CarbohydrateGoal + ActivityController.getTotalGlucide(), 2)) & ResourceStrings.GetString(1875659979))

            ' affichage des lipides + lipides de l'activité
            _foodNames.Add(ResourceStrings.GetString(1875660051) & Utilities.RoundTo(LeJournal.LipidGoal - LeJournal.LipidsLeft + ActivityController.getTotalLipide(), 2).ToString() & ResourceStrings.GetString(1875660095) & CStr(Utilities.RoundTo(LeJournal.LipidGoal + ActivityController.getTotalLipide(), 2)) & ResourceStrings.GetString(1875659979))

            ' sinon si aucune gestion d'activité
        Else
            ' Without activities, consumed equals goal minus what is left. For example, goal 2000
            ' with 500 left prints 1500 of 2000. With activities counted, ActivityController's
            ' total is added to both numbers: 300 more gives 1800 of 2300. This branch rounds only
            ' the goals to two decimals.
            _foodNames.Add(ResourceStrings.GetString(1875660121) & (LeJournal.CalorieGoal - LeJournal.CaloriesLeft).ToString() & ResourceStrings.GetString(1875660064) & CStr(Utilities.RoundTo(CSng(LeJournal.CalorieGoal), 2)) & ResourceStrings.GetString(1875660083))

            _foodNames.Add(ResourceStrings.GetString(1875660143) & CSng(LeJournal.ProteinGoal - LeJournal.ProteinsLeft).ToString() & ResourceStrings.GetString(1875660095) & CStr(Utilities.RoundTo(CSng(LeJournal.ProteinGoal), 2)) & ResourceStrings.GetString(1875659979))

            _foodNames.Add(ResourceStrings.GetString(1875660157) & CSng(LeJournal.CarbohydrateGoal - LeJournal.CarbohydratesLeft).ToString() & ResourceStrings.GetString(1875660095) & CStr(Utilities.RoundTo(CSng(LeJournal.CarbohydrateGoal), 2)) & ResourceStrings.GetString(1875659979))

            _foodNames.Add(ResourceStrings.GetString(1875660051) & CSng(LeJournal.LipidGoal - LeJournal.LipidsLeft).ToString() & ResourceStrings.GetString(1875660095) & CStr(Utilities.RoundTo(CSng(LeJournal.LipidGoal), 2)) & ResourceStrings.GetString(1875659979))
        End If

        'on rajoute un espace entre les totaux et la liste des aliments
        _foodNames.Add(String.Empty)

        ' on rajoute un espace entre les totaux et la liste des aliments
        _foodNames.Add(String.Empty)

        'retourne le journal du jour et ses listes d'aliments par moment
        noeudJournal = DietXmlStore.xmlChercherElementJourParJour(jour, DataDocument)
        ' If the day has no activity lists, every section below still prints its header and a
        ' blank line, with no entries.
        JournalList = DietXmlStore.xmlObtenirNoeudActivites(noeudJournal)

        'petit dejeuner
        _foodNames.Add(ResourceStrings.GetString(1875700665))
        ' Each entry gets the same resource prefix before being added as its own line.
        If JournalList IsNot Nothing Then
            For Each P As String In JournalList(0)
                _foodNames.Add(ResourceStrings.GetString(1875700560) & P)
            Next
        End If
        _foodNames.Add(String.Empty)

        'dejeuner
        _foodNames.Add(ResourceStrings.GetString(1875700579))
        If JournalList IsNot Nothing Then
            For Each P As String In JournalList(1)
                _foodNames.Add(ResourceStrings.GetString(1875700560) & P)
            Next
        End If
        _foodNames.Add(String.Empty)

        'diner
        _foodNames.Add(ResourceStrings.GetString(1875700603))
        If JournalList IsNot Nothing Then
            For Each P As String In JournalList(2)
                _foodNames.Add(ResourceStrings.GetString(1875700560) & P)
            Next
        End If
        _foodNames.Add(String.Empty)

        'gouter
        _foodNames.Add(ResourceStrings.GetString(1875700488))
        If JournalList IsNot Nothing Then
            For Each P As String In JournalList(3)
                _foodNames.Add(ResourceStrings.GetString(1875700560) & P)
            Next
        End If
        _foodNames.Add(String.Empty)

        'souper
        _foodNames.Add(ResourceStrings.GetString(1875700517))
        If JournalList IsNot Nothing Then
            For Each P As String In JournalList(4)
                _foodNames.Add(ResourceStrings.GetString(1875700560) & P)
            Next
        End If
        _foodNames.Add(String.Empty)

        ' The last section has no trailing blank line, so the report ends on its last entry or on
        ' its header.
        _foodNames.Add(ResourceStrings.GetString(1875700535))
        If JournalList IsNot Nothing Then
            For Each P As String In JournalList(5)
                _foodNames.Add(ResourceStrings.GetString(1875700560) & P)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Prints the journal of CurrentDate as text. It rebuilds _foodNames, resets _pageIndex and
    ''' selects CodeOne before BuildReport runs, because PrintPage reads all three.
    ''' </summary>
    Public Sub PrintSummaryReport(ByVal e As [Object], ByVal s As EventArgs)

        ' gere l'affichage de printdocument
        _foodNames = New List(Of String)

        'reset le numero de ligne a chaque fois
        _pageIndex = 0

        'set type d'impression
        _copyCount = StringResources.StatusCodes.CodeOne

        ' The lines are built before the dialog opens, so they are ready even if printing is
        ' cancelled.
        Call BuildReport(CurrentDate)

        _printDialog.ShowHelp = True
        _printDialog.Document = _printDocument
        _printDocument.DocumentName = ResourceStrings.GetString(1875700430)
        ' The document name set just above differs from the one the chart prints use.
        Dim resultat As DialogResult = _printDialog.ShowDialog()

        If resultat = DialogResult.OK Then

            _printDocument.Print()

        End If

    End Sub

    Public Sub ShowAboutDialog(ByVal e As [Object], ByVal s As EventArgs)

        Dim FenetreAPropos As New AboutForm2()
        FenetreAPropos.ShowDialog()

    End Sub

    ''' <summary>
    ''' Blocks the six fixed labels, and nodes whose parent is LabelOne, with a message. Any other
    ''' selected node is passed to xmlSupprimerElement with LabelOne, CurrentDate and DataDocument.
    ''' </summary>
    Public Sub DeleteTreeNode(ByVal e As [Object], ByVal s As EventArgs)

        If NoteTree.SelectedNode IsNot Nothing Then

            Dim noeud As TreeNode = NoteTree.SelectedNode
            Dim texte As String = NoteTree.SelectedNode.Text

            ' The six labels are the tree's fixed headings, and DietXmlStore never receives them.
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) _
                OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) _
                OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then

                MessageBox.Show(ResourceStrings.GetString(1875701348), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

            ElseIf noeud.Parent.Text.Equals(StringResources.LabelStrings.LabelOne) Then
                MessageBox.Show(ResourceStrings.GetString(1875700464), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
                ' The label passed tells xmlSupprimerElement which category to act on, for the day
                ' in CurrentDate.
                DietXmlStore.xmlSupprimerElement(noeud, StringResources.LabelStrings.LabelOne, CurrentDate, DataDocument)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Starts with the HardwareIdentity.IsLicenseValid check and stops with a message if it fails.
    ''' After that, the node checks match DeleteTreeNode, but use LabelTwo for the parent test and
    ''' for the call.
    ''' </summary>
    Public Sub AddMealTreeNode(ByVal e As [Object], ByVal s As EventArgs)

        ' The check runs before the node is inspected, so without a valid result nothing in the
        ' tree is looked at.
        If Not HardwareIdentity.IsLicenseValid() Then
            MessageBox.Show(ResourceStrings.GetString(1875700411), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return
        End If

        If NoteTree.SelectedNode IsNot Nothing Then

            Dim noeud As TreeNode = NoteTree.SelectedNode
            Dim texte As String = NoteTree.SelectedNode.Text

            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) _
                OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) _
                OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then

                MessageBox.Show(ResourceStrings.GetString(1875701348), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

            ElseIf noeud.Parent.Text.Equals(StringResources.LabelStrings.LabelTwo) Then
                MessageBox.Show(ResourceStrings.GetString(1875700464), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
                ' The DietXmlStore call is the same as in DeleteTreeNode; only the label differs,
                ' here LabelTwo.
                DietXmlStore.xmlSupprimerElement(noeud, StringResources.LabelStrings.LabelTwo, CurrentDate, DataDocument)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same node checks and call as DeleteTreeNode, but the parent test and the label passed use
    ''' LabelThree, and a different message is shown.
    ''' </summary>
    Public Sub EditTreeNode(ByVal e As [Object], ByVal s As EventArgs)

        If NoteTree.SelectedNode IsNot Nothing Then

            Dim noeud As TreeNode = NoteTree.SelectedNode
            Dim texte As String = NoteTree.SelectedNode.Text

            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) _
                OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) _
                OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then

                MessageBox.Show(ResourceStrings.GetString(1875701348), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

            ElseIf noeud.Parent.Text.Equals(StringResources.LabelStrings.LabelThree) Then
                MessageBox.Show(ResourceStrings.GetString(1875700234), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
                ' LabelThree chooses the category that xmlSupprimerElement works on.
                DietXmlStore.xmlSupprimerElement(noeud, StringResources.LabelStrings.LabelThree, CurrentDate, DataDocument)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same pattern again with LabelFour: the headings are refused, children of LabelFour get their
    ''' own message, and any other node goes to DietXmlStore.
    ''' </summary>
    Public Sub AddRecipeTreeNode(ByVal e As [Object], ByVal s As EventArgs)

        If NoteTree.SelectedNode IsNot Nothing Then

            Dim noeud As TreeNode = NoteTree.SelectedNode
            Dim texte As String = NoteTree.SelectedNode.Text

            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) _
                OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) _
                OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then

                MessageBox.Show(ResourceStrings.GetString(1875701348), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

            ElseIf noeud.Parent.Text.Equals(StringResources.LabelStrings.LabelFour) Then
                MessageBox.Show(ResourceStrings.GetString(1875703243), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
                ' Works on CurrentDate in DataDocument, like the other tree handlers.
                DietXmlStore.xmlSupprimerElement(noeud, StringResources.LabelStrings.LabelFour, CurrentDate, DataDocument)
            End If

        End If

    End Sub

End Class
