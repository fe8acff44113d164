' Event handlers of the main window, working mostly on three XML sources: the diary
' (DataDocument), the activity archive (_archiveDocument) and the food file, read and written
' through FoodDataStore with _settingsXml. The recipe tab runs in two modes that
' OnFilterToggleChanged sets through _activityMode: editing a recipe chosen in _comboBoxSearch, or
' building a new one. The recipe in work is held in _cacheState and read by the save, row delete,
' detail and export handlers, and the combo is refilled from the food file after the handlers that
' change recipes. Deleting an entry or activity, or copying an activity to the next or previous
' day, is followed by DataSync.Synchronize when that day's midnight is earlier than now. Tree
' drag-and-drop needs three handlers in order: OnTreeItemDrag stores the source and allows
' dropping, OnTreeDragOver tracks the target, and OnTreeDragDrop acts and turns dropping off
' again.
Imports System.Xml
Imports System.IO
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting

Partial Class MainForm2
    Inherits System.Windows.Forms.Form

#Region "Champs"

#End Region

#Region "Ouverture parametres"

    ''' <summary>
    ''' Runs for both toggles of the pair: checked, the tab edits the recipe chosen in the combo;
    ''' unchecked (its partner clicked), it builds a new recipe again, as OnFormLoad leaves it.
    ''' </summary>
    Public Sub OnFilterToggleChanged(ByVal e As System.Object, ByVal [as] As System.EventArgs)

        ' Both branches first drop the recipe in work and rebind the grid to a fresh empty list,
        ' so nothing edited under one mode carries into the other.
        If _filterToggle.Checked Then
            _cacheState = Nothing

            FoodGrid.DataSource = New BindingList(Of ActivityItem2)

            ' With no recipe chosen in the combo, _cacheState stays Nothing and the grid keeps the
            ' empty list, so the save, detail and export handlers skip their work.
            If _comboBoxSearch.SelectedIndex > -1 Then
                _cacheState = CType(_comboBoxSearch.SelectedItem, Catalog)

                ' The grid is bound to the recipe's own item list, not to a copy, so deleting rows
                ' (OnMealGridKeyDown) changes the Catalog object held in the combo.
                FoodGrid.DataSource = _cacheState.Items
            End If

            ' OnMealSaveClick, OnMealGridKeyDown and RefreshMealList test _activityMode to tell
            ' editing a stored recipe (Enabled) from building a new one (Disabled).
            _activityMode = StringResources.BooleanFlags.Enabled

            _comboBoxSearch.Visible = True
            DetailsPanel.Visible = False

            _addButton.Visible = False
            _buttonAddFood.Visible = True
            ' The layout swaps column widths instead of removing controls. In this mode bottom
            ' column 2 gets 140 and top column 3 gets 201, while bottom column 1 and top column 2
            ' collapse to 0. The unchecked branch reverses the top pair and zeroes bottom column
            ' 2, and leaves bottom column 1 as it is.
            _columnLayoutBottom.ColumnStyles(2).Width = 140
            _columnLayoutBottom.ColumnStyles(1).Width = 0
            _columnLayoutTop.ColumnStyles(2).Width = 0
            _columnLayoutTop.ColumnStyles(3).Width = 201
            _pictureLogo.Visible = True

        Else
            _cacheState = Nothing
            FoodGrid.DataSource = New BindingList(Of ActivityItem2)
            _activityMode = StringResources.BooleanFlags.Disabled
            _comboBoxSearch.Visible = False
            DetailsPanel.Visible = True
            _addButton.Visible = True
            _buttonAddFood.Visible = False
            _columnLayoutBottom.ColumnStyles(2).Width = 0
            _columnLayoutTop.ColumnStyles(2).Width = 201
            _columnLayoutTop.ColumnStyles(3).Width = 0
            _pictureLogo.Visible = False

        End If

    End Sub

    Public Sub OnChartRefreshClick(ByVal e As System.Object, ByVal [as] As System.EventArgs)

        ' Without a valid licence, only the first category and the first user entry can be
        ' charted. The second check also puts the user combo back on its first entry, so the
        ' refused choice does not stay shown.
        If Not HardwareIdentity.IsLicenseValid() AndAlso _comboBoxCategory.SelectedIndex > 0 Then
            MessageBox.Show(ResourceStrings.GetString(1875703609), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        ElseIf Not HardwareIdentity.IsLicenseValid() AndAlso _comboBoxUser.SelectedIndex = 1 Then
            MessageBox.Show(ResourceStrings.GetString(1875704879), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            _comboBoxUser.SelectedIndex = 0
        Else
            ' A category must be chosen. Index 0 passes for everyone, and any higher index passes
            ' only for a licensed user.
            If _comboBoxCategory.SelectedIndex > -1 Then

                _animatedLoader.Visible = True
                _animatedLoader.AnimateImage()
                _chart.Visible = True

                ' Old series are removed and the axes rescaled before plotting, so a new category
                ' does not stack on the previous curves or keep their scale.
                _chart.Series.Clear()
                _chartArea2.RecalculateAxesScale()

                ' User combo entry 0 plots calories and any other entry plots values through
                ' PlotXmlValues. Both take every child of the archive's root element and the
                ' category index.
                If _comboBoxUser.SelectedIndex = 0 Then
                    ChartBuilder.PlotXmlCalories(_chart, _chartArea2, _archiveDocument.DocumentElement.ChildNodes, _comboBoxCategory.SelectedIndex)
                Else
                    ChartBuilder.PlotXmlValues(_chart, _chartArea2, _archiveDocument.DocumentElement.ChildNodes, _comboBoxCategory.SelectedIndex)
                End If

                _chart.Enabled = True
                _animatedLoader.StopImage()
                _animatedLoader.Visible = False

            End If
        End If

    End Sub
#End Region

#Region "print"

    Public Sub OnPrintClick(ByVal e As Object, ByVal [as] As EventArgs)

        ' The page index restarts at zero and the copy counter is set again before every dialog,
        ' so counts left by an earlier print are not reused.
        _pageIndex = 0
        _copyCount = StringResources.StatusCodes.CodeSix
        _printDialog.ShowHelp = True
        _printDialog.Document = _printDocument
        _printDocument.DocumentName = ResourceStrings.GetString(1875648030)

        Dim result As System.Windows.Forms.DialogResult = _printDialog.ShowDialog()
        'Si l'utilisateur clique sur OK, impression du document
        If (result = DialogResult.OK) Then

            _printDocument.Print()

        End If

    End Sub

#End Region

#Region "Menu"

    Public Sub OnItemEditClick(ByVal e As System.Object, ByVal [as] As System.EventArgs)

        ' An entry whose text equals any of three reserved resource strings cannot be renamed; one
        ' of them is the recipe category that ShowListPreview and DeleteSelectedItem test. The
        ' message is shown and the handler stops.
        If ItemListBox().SelectedItem IsNot Nothing AndAlso (ItemListBox().SelectedItem.ToString().Equals(ResourceStrings.GetString(1875664127)) OrElse ItemListBox().SelectedItem.ToString().Equals(ResourceStrings.GetString(1875700801)) OrElse ItemListBox().SelectedItem.ToString().Equals(ResourceStrings.GetString(1875658353))) Then
            MessageBox.Show(ResourceStrings.GetString(1875705742), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return
        End If

        If ItemListBox().SelectedIndex > -1 Then
            ' The dialog gets the shared name list, the current text and the settings file.
            ' Nothing here reads a result back or refreshes the list afterwards.
            Dim dialog As New EditNameDialog(_itemNames, ItemListBox().SelectedItem.ToString(), _settingsXml)
            dialog.ShowDialog()
            dialog.Dispose()
        End If

    End Sub

    Public Sub OnFoodEditorClick(ByVal e As System.Object, ByVal [as] As System.EventArgs)

        ' Only Food items open the editor; a Catalog or any other selected entry is ignored.
        If TypeOf ItemListBox().SelectedItem Is Food Then
            Dim editor As New PieSettingsForm(CType(ItemListBox().SelectedItem, Food), _settingsXml)
            editor.ShowDialog()
            editor.Dispose()
            ' The food keeps its place in the list, which shows its new name.
            ItemListBox().Items(ItemListBox().SelectedIndex) = ItemListBox().SelectedItem
        End If

    End Sub

    Public Sub OnFoodMoveClick(ByVal e As System.Object, ByVal [as] As System.EventArgs)

        ' As in OnFoodEditorClick, only a selected Food opens the window.
        If TypeOf ItemListBox().SelectedItem Is Food Then
            Dim dialog As New DeleteProfileForm(CType(ItemListBox().SelectedItem, Food), _settingsXml)
            dialog.ShowDialog()
            dialog.Dispose()
        End If

    End Sub

    Public Sub OnCategoryOrderClick(ByVal e As System.Object, ByVal [as] As System.EventArgs)

        Dim dialog As New MealOrderForm(_settingsXml)
        dialog.ShowDialog()
        dialog.Dispose()

    End Sub

    ''' <summary>
    ''' Saves the recipe of the tab under its name once its quantity is given; a recipe of that name
    ''' in the food file is replaced by it. Without a valid licence, as in CatalogForm, a recipe is
    ''' saved only while the food file holds none.
    ''' </summary>
    Public Sub OnMealSaveClick(ByVal e As System.Object, ByVal [as] As System.EventArgs)

        If Not HardwareIdentity.IsLicenseValid() AndAlso FoodDataStore.LoadRecipes(_settingsXml).Count > 0 Then
            MessageBox.Show(ResourceStrings.GetString(1875660896), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ElseIf _cacheState IsNot Nothing Then
            ' Only a new recipe (Disabled) takes its name from the text box. A stored recipe keeps
            ' its name, so saving it replaces the stored copy under that same name.
            If _activityMode = StringResources.BooleanFlags.Disabled Then _cacheState.Name = _textBoxNomRecette.Text
            Dim quantite As New DecimalValueForm(_cacheState)
            quantite.ShowDialog()
            ' Nothing is written if the quantity window was cancelled.
            If Not quantite.WasCancelled() Then
                ' Removing and then adding is how a recipe of the same name gets replaced; the
                ' remove is skipped when no such recipe exists.
                If FoodDataStore.RecipeExists(_cacheState.Name, _settingsXml) Then FoodDataStore.RemoveRecipe(_cacheState.Name, DataFolder, _settingsXml)
                FoodDataStore.AddRecipe(_cacheState, _settingsXml)
                ' The combo is refilled from the food file so it lists the recipe just saved.
                _comboBoxSearch.Items.Clear()
                _comboBoxSearch.Items.AddRange(FoodDataStore.LoadRecipes(_settingsXml).ToArray())
            End If
        End If

    End Sub

    Public Sub OnMealDetailClick(ByVal e As System.Object, ByVal [as] As System.EventArgs)

        ' The detail window needs a recipe in work with at least one row in the grid.
        If _cacheState IsNot Nothing AndAlso FoodGrid.Rows.Count > 0 Then
            Dim statistics As New StatisticsForm(_cacheState)
            statistics.ShowDialog()
        End If

    End Sub

    Public Sub OnTreeKeyDown(ByVal e As System.Object, ByVal [as] As System.Windows.Forms.KeyEventArgs)

        ' Only the Delete key acts, and only on a selected node.
        If NoteTree().SelectedNode IsNot Nothing AndAlso [as].KeyCode = Keys.Delete Then
            Dim selectedNode As TreeNode = NoteTree().SelectedNode
            Dim nodetext As String = NoteTree().SelectedNode.Text
            ' The six label strings are the tree's category nodes, which OnTreeSaveClick treats as
            ' parents. They cannot be deleted here; only the entries beneath them can.
            If Not nodetext.Equals(StringResources.LabelStrings.LabelOne) AndAlso Not nodetext.Equals(StringResources.LabelStrings.LabelTwo) AndAlso Not nodetext.Equals(StringResources.LabelStrings.LabelThree) AndAlso Not nodetext.Equals(StringResources.LabelStrings.LabelFour) AndAlso Not nodetext.Equals(StringResources.LabelStrings.LabelFive) AndAlso Not nodetext.Equals(StringResources.LabelStrings.LabelSix) Then
                DietXmlStore.xmlRetirerElementDuJour(selectedNode, CurrentDate, DataDocument)
                ' CurrentDate is a short date string, so CDate gives midnight of that day. Any day
                ' up to and including today compares earlier than DateTime.Now and is
                ' synchronised; only future days skip it. For example, with today shown at any
                ' time after midnight, Compare returns -1.
                If DateTime.Compare(CDate(CurrentDate), DateTime.Now) < 0 Then
                    DataSync.Synchronize(DataDocument, _archiveDocument)
                End If
                ' The diary is saved to the user's diary path after the removal and after any
                ' synchronisation.
                DataDocument.Save(CurrentUser.cheminBolXml.ToString())
            End If
        End If

    End Sub

    Public Sub OnActivityGridKeyDown(ByVal e As System.Object, ByVal [as] As System.Windows.Forms.KeyEventArgs)

        ' Exactly one selected row is required. The activity acted on is the grid's current row,
        ' read through its bound ActivityRecord.
        If [as].KeyCode = Keys.Delete AndAlso ActivityGrid.SelectedRows.Count = 1 Then
            Dim activiteatraiter As ActivityRecord = CType(ActivityGrid.CurrentRow.DataBoundItem, ActivityRecord)

            ' The activity is dropped from the shared day list first. Next the diary totals are
            ' updated with the flag True (the day-copy handlers pass False when adding), and last
            ' the archive entry is removed by the activity's label.
            ActivityController.removeActivitePratiquee(activiteatraiter)

            ActivityXmlStorage.ApplyActivityTotalsAndSave(activiteatraiter, CurrentDate, DataDocument, True)

            ActivityXmlStorage.RemoveActivityEntry(activiteatraiter.GetLabel(), CurrentDate, _archiveDocument)
            ' Same rule as in OnTreeKeyDown: every day up to today is synchronised, and future
            ' days are not.
            If DateTime.Compare(CDate(CurrentDate), DateTime.Now) < 0 Then
                DataSync.Synchronize(DataDocument, _archiveDocument)
            End If

        End If

    End Sub

    Public Sub OnMealGridKeyDown(ByVal e As System.Object, ByVal [as] As System.Windows.Forms.KeyEventArgs)

        If [as].KeyCode = Keys.Delete AndAlso FoodGrid.SelectedRows.Count = 1 Then
            ' When editing a stored recipe (Enabled), the last row cannot be deleted: the grid
            ' must hold two rows or more. A new recipe (Disabled) can lose every row.
            If (_activityMode = StringResources.BooleanFlags.Enabled AndAlso FoodGrid.Rows.Count > 1) OrElse _activityMode = StringResources.BooleanFlags.Disabled Then
                _cacheState.Items.Remove(CType(FoodGrid.CurrentRow.DataBoundItem, ActivityItem2))

                ' The count is read after the removal. Once a new recipe has no row left,
                ' _cacheState is dropped, so the save, detail and export handlers have nothing to
                ' act on.
                If FoodGrid.Rows.Count = 0 Then
                    _cacheState = Nothing
                End If

            End If

        End If

    End Sub

    Public Sub OnItemListKeyDown(ByVal e As System.Object, ByVal [as] As System.Windows.Forms.KeyEventArgs)

        If [as].KeyCode = Keys.Delete Then
            ' Delete removes the selected food or recipe from the food file through
            ' DeleteSelectedItem.
            DeleteSelectedItem()
        End If

    End Sub

#End Region

#Region "Selection Objets"

    Public Sub OnSummarySelectionChanged(ByVal e As System.Object, ByVal [as] As System.EventArgs)

        ' Only Food items update the panel; selecting anything else leaves the previous values
        ' shown.
        If ItemListBox().SelectedItems.Count > 0 AndAlso TypeOf ItemListBox().SelectedItem Is Food Then

            Dim selectedFood As Food = CType(ItemListBox().SelectedItem, Food)

            CalorieLabel.Text = CStr(selectedFood.Calories)
            ' Each nutrient label shows its value followed by a unit suffix from the resources;
            ' the weight label uses a different suffix.
            _firstValueLabel.Text = selectedFood.Proteins & ResourceStrings.GetString(1875659979)
            _labelSurplus.Text = selectedFood.Carbohydrates & ResourceStrings.GetString(1875659979)
            _labelWeight.Text = selectedFood.Lipids & ResourceStrings.GetString(1875659979)
            _labelDate.Text = selectedFood.Weight & ResourceStrings.GetString(1875702334)

            ' The food's category is shown in the list's tooltip only after a search or while data
            ' loads; otherwise the tooltip is cleared.
            If _hasSearched OrElse _isLoadingData Then
                _toolTip.SetToolTip(ItemListBox(), ResourceStrings.GetString(1875640671) & selectedFood.Category)
            Else
                _toolTip.SetToolTip(ItemListBox(), String.Empty)
            End If

            ' The pie is rebuilt from the three macronutrients, each cast to Single and given its
            ' own brush, and then handed to the chart through SetList.
            Dim pieItems As New List(Of Composants.PieData)

            pieItems.Add(New Composants.PieData(ResourceStrings.GetString(1875664014), CSng(selectedFood.Proteins),
                                               StringResources.StatusBrushes.BlueBrush))

            pieItems.Add(New Composants.PieData(ResourceStrings.GetString(1875661390), CSng(selectedFood.Carbohydrates),
                                               StringResources.StatusBrushes.YellowBrush))

            pieItems.Add(New Composants.PieData(ResourceStrings.GetString(1875664022), CSng(selectedFood.Lipids),
                                               StringResources.StatusBrushes.GreenBrush))
            _pieChart.SetList(pieItems)

            ' The pie's tooltip repeats the same three values as text, each joined to resource
            ' labels.
            _toolTip.SetToolTip(_pieChart, ResourceStrings.GetString(1875660143) & selectedFood.Proteins & ResourceStrings.GetString(1875705289) & selectedFood.Carbohydrates & ResourceStrings.GetString(1875705314) & selectedFood.Lipids & ResourceStrings.GetString(1875661390))
        End If

    End Sub

    Public Sub OnStatisticsClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        ' The calendar receives both documents: the diary and the activity archive.
        Dim calendar As New CalendarForm(DataDocument, _archiveDocument)
        calendar.ShowDialog()
        calendar.Dispose()

    End Sub

#End Region

#Region "TextBoxInfoUtilisateur"

    Public Sub OnMealRowsAdded(ByVal e As Object, ByVal [as] As DataGridViewRowsAddedEventArgs)

    End Sub

    Public Sub OnMealRowsRemoved(ByVal e As Object, ByVal [as] As DataGridViewRowsRemovedEventArgs)

    End Sub

#End Region

#Region "Aide"

    Public Sub OnHelpClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        Try
            ' If the shell cannot open the help resource directly, the exception is caught and the
            ' same resource is passed as an argument to a second program, as OnWebsiteClick does.
            Process.Start(ResourceStrings.GetString(1875659654))
        Catch ex As Exception
            Process.Start(ResourceStrings.GetString(1875659703), ResourceStrings.GetString(1875659654))
        End Try

    End Sub

#End Region

#Region "dates/Types"

    ''' <summary>
    ''' Shows the day picked in the toolbar. Its activities are loaded first, because the balances
    ''' shown with the journal tree include them.
    ''' </summary>
    Public Sub OnCalendarDateChanged(ByVal e As System.Object, ByVal [as] As EventArgs)

        ' ToShortDateString fixes the key format of CurrentDate that the handlers in this file
        ' use, including the comparisons with today.ToShortDateString() in the tree handlers.
        CurrentDate = _calendarToolbar.DateTimePickerControl.Value.ToShortDateString()
        ActivityXmlStorage.LoadDayActivitiesIntoState(CurrentDate, _archiveDocument)
        DietXmlStore.xmlMettreValeurUnJourAvecRapportAuTick(CurrentDate, DataDocument)

    End Sub

    Public Sub OnPreviousDayClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        ' A selected activity row is needed. It is copied to the day before the one shown, and the
        ' shown day does not change.
        If ActivityGrid.SelectedRows.Count > 0 Then
            Dim activity As ActivityRecord = CType(ActivityGrid.CurrentRow.DataBoundItem, ActivityRecord)
            ' CDate parses the short date back, and AddDays(-1) gives midnight of the previous
            ' day. That day's short date string is the key passed to every call below.
            Dim targetDate As DateTime = CDate(CurrentDate).AddDays(-1)
            ' The target day is created in the archive and given default values in the diary
            ' first, before its totals and its activity entry are written.
            ActivityXmlStorage.EnsureDayEntry(targetDate.ToShortDateString(), _archiveDocument)
            DietXmlStore.xmlMettreValeurParDefaut(targetDate.ToShortDateString(), DataDocument)
            ' False is the flag used when adding an activity's totals; the Delete key handler
            ' passes True when removing one.
            ActivityXmlStorage.ApplyActivityTotalsAndSave(activity, targetDate.ToShortDateString(), DataDocument, False)
            ActivityXmlStorage.AddActivityEntryAndSave(activity, targetDate.ToShortDateString(), _archiveDocument)
            ' targetDate is a midnight, so a copy into today or earlier is synchronised, while a
            ' copy into tomorrow is not.
            If DateTime.Compare(targetDate, DateTime.Now) < 0 Then
                DataSync.Synchronize(DataDocument, _archiveDocument)
            End If
        End If

    End Sub

    Public Sub OnNextDayClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        If ActivityGrid.SelectedRows.Count > 0 Then
            Dim activity As ActivityRecord = CType(ActivityGrid.CurrentRow.DataBoundItem, ActivityRecord)
            ' The following day goes through the same sequence. A copy from today into tomorrow
            ' skips the synchronisation, because tomorrow's midnight is later than now.
            Dim targetDate As DateTime = CDate(CurrentDate).AddDays(1)
            ActivityXmlStorage.EnsureDayEntry(targetDate.ToShortDateString(), _archiveDocument)
            DietXmlStore.xmlMettreValeurParDefaut(targetDate.ToShortDateString(), DataDocument)
            ActivityXmlStorage.ApplyActivityTotalsAndSave(activity, targetDate.ToShortDateString(), DataDocument, False)
            ActivityXmlStorage.AddActivityEntryAndSave(activity, targetDate.ToShortDateString(), _archiveDocument)
            If DateTime.Compare(targetDate, DateTime.Now) < 0 Then
                DataSync.Synchronize(DataDocument, _archiveDocument)
            End If
        End If

    End Sub

#End Region

#Region "Exports"

    Public Sub OnWeekExportClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        ' Only licensed users reach the archive editor; others get the message and nothing opens.
        If Not HardwareIdentity.IsLicenseValid() Then
            MessageBox.Show(ResourceStrings.GetString(1875660896), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return
        End If

        Dim editor As New XmlTextEditorForm(_archiveDocument, XmlTextEditorForm.EditTarget.Activite)
        editor.ShowDialog()
        editor.Dispose()

    End Sub

    Public Sub OnExportPlanClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        ' The diary opens in the same editor, with another edit target and no licence check.
        Dim editor As New XmlTextEditorForm(DataDocument, XmlTextEditorForm.EditTarget.Bassin_Versant)
        editor.ShowDialog()
        editor.Dispose()

    End Sub

    Public Sub OnSettingsClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        Dim options As New StartupOptionsForm(_chartSettings)
        options.ShowDialog()
        options.Dispose()

    End Sub

    Public Sub OnDateRangeExportClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        Dim rangeForm As DateRangeForm2
        Dim range As New DateRangeForm2.DateRange()
        rangeForm = New DateRangeForm2(range)
        rangeForm.ShowDialog()
        rangeForm.Dispose()

        ' The range form fills the DateRange object passed to it. If both dates are still
        ' DateTime.MinValue, no export happens.
        If DateTime.Compare(range.StartDate, DateTime.MinValue) <> 0 OrElse DateTime.Compare(range.EndDate, DateTime.MinValue) <> 0 Then
            Dim startDate As DateTime = range.StartDate
            Dim endDate As DateTime = range.EndDate
            Dim days As New List(Of ActiviteControleur)

            ' DateDiff counts whole days, and the loop includes both ends. For example, an end two
            ' days after the start gives DateDiff 2, so indices 0, 1 and 2 load three days. An end
            ' before the start gives a negative count and an empty list.
            For dayIndex As Integer = 0 To CInt(DateDiff(DateInterval.Day, startDate, endDate))
                days.Add(ActivityXmlStorage.LoadDayActivities(_archiveDocument, startDate.AddDays(dayIndex).ToShortDateString()))
            Next

            With _saveDialog
                .Filter = ResourceStrings.GetString(1875703678)
                .FileName = ResourceStrings.GetString(1875648030)
            End With

            If _saveDialog.FileName <> String.Empty AndAlso _saveDialog.ShowDialog() = DialogResult.OK Then
                ' Legacy VB file I/O with file number 1: the whole CSV text goes out in one
                ' PrintLine, and the file is closed right after.
                FileOpen(1, _saveDialog.FileName, OpenMode.Output)
                PrintLine(1, CsvSerializer.ToCsv(days))
                FileClose(1)
            End If
        End If

    End Sub

    Public Sub OnMealExportClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        If _cacheState IsNot Nothing Then
            With _saveDialog
                .Filter = ResourceStrings.GetString(1875703678)
                ' The proposed file name is a resource prefix followed by the recipe's name.
                .FileName = ResourceStrings.GetString(1875705791) & _cacheState.Name
            End With

            If _saveDialog.FileName <> String.Empty AndAlso _saveDialog.ShowDialog() = DialogResult.OK Then
                FileOpen(1, _saveDialog.FileName, OpenMode.Output)
                ' Only the recipe in work is exported, so the handler does nothing when
                ' _cacheState is Nothing.
                PrintLine(1, CsvSerializer.ToCsv(_cacheState))
                FileClose(1)
            End If
        End If

    End Sub

#End Region

#Region "Fenetres"

    Public Sub OnFoodEditClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        Dim catalogWindow As New CatalogForm(_itemNames, _settingsXml)
        catalogWindow.ShowDialog()
        catalogWindow.Dispose()
        ' A recipe saved there joins the recipe tab's list.
        _comboBoxSearch.Items.Clear()
        _comboBoxSearch.Items.AddRange(FoodDataStore.LoadRecipes(_settingsXml).ToArray())

    End Sub

    Public Sub OnNutritionClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        ' The nutrition window receives the user's name and the diary.
        Dim nutrition As New NutritionForm(CurrentUser.nom, DataDocument)
        nutrition.ShowDialog()
        nutrition.Dispose()

    End Sub

    Public Sub OnXmlViewClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        Dim viewer As New XmlViewerForm(DataDocument)
        viewer.ShowDialog()

    End Sub

    Public Sub OnDeleteRepasTypeClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        ' After the delete window closes, the combo is refilled from the food file so a removed
        ' recipe no longer appears in the recipe tab.
        Dim deleteWindow As New FormSupprimerRepasType(_settingsXml)
        deleteWindow.ShowDialog()
        _comboBoxSearch.Items.Clear()
        _comboBoxSearch.Items.AddRange(FoodDataStore.LoadRecipes(_settingsXml).ToArray())

    End Sub

#End Region

#Region "Poids"

    Public Sub OnDeleteMealClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        ' There are two guards, each with its own message: first an empty list, then no selection.
        If SummaryListBox().Items.Count <= 0 Then
            MessageBox.Show(ResourceStrings.GetString(1875705678), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return
        End If

        If SummaryListBox().SelectedIndex <= -1 Then
            MessageBox.Show(ResourceStrings.GetString(1875705709), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return
        End If

        ' Nothing is removed unless the user answers Yes.
        Dim answer As DialogResult = MessageBox.Show(ResourceStrings.GetString(1875705620), ResourceStrings.GetString(1875662761), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If answer = DialogResult.Yes Then
            ' The index is kept before the removal, so the code can tell afterwards whether the
            ' first entry was the one removed.
            Dim removedIndex As Integer = SummaryListBox().SelectedIndex
            SummaryListBox().Items.Remove(SummaryListBox().SelectedItem)

            ' The measurement file is rewritten from the remaining list items, in list order, each
            ' one cast to WeightEntry.
            Dim entries As New List(Of WeightEntry)
            For i As Integer = 0 To SummaryListBox().Items.Count - 1
                entries.Add(CType(SummaryListBox().Items(i), WeightEntry))
            Next

            MeasurementFile.SaveRecords(entries, CurrentUser.cheminPoids)

            ' The first list entry supplies the weight kept in the user's ini file and shown in
            ' InfoBox. If that entry was removed and others remain, the new first entry replaces
            ' it: removing entry 0 of [a, b, c] writes b's weight. An emptied list writes nothing.
            If removedIndex = 0 AndAlso entries.Count > 0 Then
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message02, CStr(entries(0).Poids), DataFolder & Path.DirectorySeparatorChar & CurrentUser.nom & ResourceStrings.GetString(1875662838))
                InfoBox.InfoText = CStr(entries(0).Poids)
            End If

            MessageBox.Show(ResourceStrings.GetString(1875705541), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            ' With one entry or none left, MealToggle is disabled.
            If SummaryListBox().Items.Count <= 1 Then
                MealToggle.Enabled = False
            End If
        End If

    End Sub

    Public Sub OnMeasureDoubleClick(ByVal e As System.Object, ByVal [as] As MouseEventArgs)

        If SummaryListBox().SelectedItems.Count > 0 Then
            Dim readings As ReadingsForm
            Dim entry As WeightEntry = CType(SummaryListBox().SelectedItem, WeightEntry)
            ' The readings window shows the Mensurations of the selected entry.
            readings = New ReadingsForm(entry.Mensurations)
            readings.ShowDialog()
            readings.Dispose()
        End If

    End Sub

    Public Sub OnWeightClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        If SummaryListBox().SelectedItems.Count > 0 Then
            Dim weightWindow As WeightForm2
            Dim entry As WeightEntry = CType(SummaryListBox().SelectedItem, WeightEntry)
            weightWindow = New WeightForm2(entry)
            weightWindow.ShowDialog()
            weightWindow.Dispose()
        End If

    End Sub

    Public Sub OnNewWeightClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        Dim weightWindow As New WeightEntryForm()
        weightWindow.ShowDialog()
        weightWindow.Dispose()

    End Sub

    Public Sub OnBmiClick(ByVal e As System.Object, ByVal [as] As EventArgs)

        Dim bmiWindow As New BmiChartForm()
        bmiWindow.ShowDialog()
        bmiWindow.Dispose()

    End Sub

    Public Sub OnPieFilterChanged(ByVal e As System.Object, ByVal [as] As EventArgs)

        ' The balance picture is visible only when chart type 0 is chosen.
        If _chartTypeBox.SelectedIndex = 0 Then
            _pictureBalance.Visible = True
        Else
            _pictureBalance.Visible = False
        End If

    End Sub

#End Region

#Region "Reglages"

    ''' <summary>
    ''' Opens the report of the meals planned for the next days, from the diary.
    ''' </summary>
    Public Sub OnPlannedMealsClick(ByVal sender As Object, ByVal e As EventArgs)
        Using rapport As New ReportForm(DataDocument)
            rapport.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Opens the ranking of the meals eaten over the past days, from the diary.
    ''' </summary>
    Public Sub OnMealRankingClick(ByVal sender As Object, ByVal e As EventArgs)
        Using rapport As New ReportForm2(DataDocument)
            rapport.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Opens the download of the activity list published on the server.
    ''' </summary>
    Public Sub OnActivityDownloadClick(ByVal sender As Object, ByVal e As EventArgs)
        Using telechargement As New WeightListForm()
            telechargement.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Opens the backup and restore window of the food database.
    ''' </summary>
    Public Sub OnBackupClick(ByVal sender As Object, ByVal e As EventArgs)
        Using sauvegarde As New BackupForm()
            sauvegarde.ShowDialog()
        End Using
    End Sub

    Public Sub OnRestoreClick(ByVal e As System.Object, ByVal [as] As System.EventArgs)

        Dim resultat As Integer

        ' MessageBox.Show returns a DialogResult, stored here as an Integer and compared with
        ' vbYes, which has the same value as DialogResult.Yes.
        resultat = MessageBox.Show(ResourceStrings.GetString(1875705576), ResourceStrings.GetString(1875662761), MessageBoxButtons.YesNo,
                                                 MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If (resultat = vbYes) Then
            ' The day shown is reset in the diary, with the activity controller passed along.
            DietXmlStore.xmlReinitialiserJour(CurrentDate, ActivityController, DataDocument)
        End If

    End Sub

#End Region

    Public Sub OnFormClosing2(ByVal e As Object, ByVal [as] As System.Windows.Forms.FormClosingEventArgs)

        ' The per-user ini path is the data folder, a separator, the user name and a resource
        ' suffix. The weight and expand/collapse handlers write to the same path.
        Dim monChemin As String = DataFolder & Path.DirectorySeparatorChar & CurrentUser.nom & ResourceStrings.GetString(1875662838)
        Dim maxX As Integer
        Dim maxY As Integer
        ' For a minimized window, Bounds holds the minimized placement, so RestoreBounds is used
        ' to save the normal size and position.
        Dim windowBounds As Rectangle = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds, Me.Bounds)

        ' A maximized window saves a fixed resource value under the size key instead of its
        ' dimensions; otherwise the width and height are joined by a resource separator.
        If Me.WindowState = FormWindowState.Maximized Then
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message27, ResourceStrings.GetString(1875670452), monChemin)
        Else
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message27, windowBounds.Width & ResourceStrings.GetString(1875657148) & windowBounds.Height, monChemin)
        End If

        ' The saved position is clamped into the virtual screen: first X and Y cannot be negative,
        ' then not so far right or down that the window would overflow. For example, a window at X
        ' = -8, Y = 1200, sized 800 × 600, on a 1920 × 1080 virtual screen is saved at 0 and
        ' min(480, 1200) = 480.
        maxX = Math.Max(windowBounds.X, 0)
        maxY = Math.Max(windowBounds.Y, 0)

        maxX = Math.Min(SystemInformation.VirtualScreen.Width - windowBounds.Width, maxX)
        maxY = Math.Min(SystemInformation.VirtualScreen.Height - windowBounds.Height, maxY)

        IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message26, maxX & ResourceStrings.GetString(1875657148) & maxY, monChemin)

        ' The day's activity list is shared and outlives this window: the next window binds its
        ' own grid to it, so this grid lets go of it.
        ActivityGrid.DataSource = Nothing

    End Sub

    Public Sub OnTreeEditClick(ByVal e As System.Object, ByVal [as] As System.EventArgs)
        If NoteTree().SelectedNode IsNot Nothing Then

            Dim nodetext As String = NoteTree().SelectedNode.Text
            ' Category nodes are skipped. Only entry nodes open the window, which receives the
            ' node, both documents and the settings file.
            If Not nodetext.Equals(StringResources.LabelStrings.LabelOne) AndAlso Not nodetext.Equals(StringResources.LabelStrings.LabelTwo) AndAlso Not nodetext.Equals(StringResources.LabelStrings.LabelThree) AndAlso Not nodetext.Equals(StringResources.LabelStrings.LabelFour) AndAlso Not nodetext.Equals(StringResources.LabelStrings.LabelFive) AndAlso Not nodetext.Equals(StringResources.LabelStrings.LabelSix) Then

                Dim fenetreNotes As New PriceCalculatorDialog(NoteTree().SelectedNode, DataDocument, _archiveDocument, _settingsXml)
                fenetreNotes.ShowDialog()
                fenetreNotes.Dispose()
                fenetreNotes = Nothing
            End If
        End If

    End Sub

#Region "Glisser Deposer"

    Public Sub OnTreeDragDrop(ByVal e As System.Object, ByVal [as] As System.Windows.Forms.DragEventArgs)

        ' _dropTarget is the node last found under the cursor by OnTreeDragOver, and _dragSource
        ' is the node stored by OnTreeItemDrag.
        If _dropTarget IsNot Nothing Then
            ' A target with a parent is an entry node; a target without one is a category node.
            If _dropTarget.Parent IsNot Nothing Then

                ' _dragSource always has a parent here, since OnTreeItemDrag starts no drag from a
                ' category node. When both nodes share a category, the entry is reordered in
                ' place.
                If _dropTarget.Parent.Text.Equals(_dragSource.Parent.Text) Then
                    Dim nodeCopy As TreeNode
                    Dim parentNode As TreeNode = _dragSource.Parent
                    ' A clone is inserted because the original node is removed from the tree just
                    ' before the insert.
                    nodeCopy = CType(_dragSource.Clone(), TreeNode)

                    ' The index is taken before the source is removed. In [A, B, C], dropping A on
                    ' C gives index 2; after the removal, [B, C] becomes [B, C, A]. Dropping C on
                    ' A gives index 0 and [C, A, B].
                    Dim indexInsert As Integer = parentNode.Nodes.IndexOf(_dropTarget)
                    _dragSource.Remove()

                    parentNode.Nodes.Insert(indexInsert, nodeCopy)
                    ' The whole category is rewritten in the diary in its new order.
                    DietXmlStore.xmlReecrireCategorie(parentNode, CurrentDate, DataDocument)
                Else
                    ' Dropped on an entry of another category, the source moves to that entry's
                    ' category.
                    DietXmlStore.xmlSupprimerElement(_dragSource, _dropTarget.Parent.Text, CurrentDate, DataDocument)
                End If

            Else
                ' Dropping on the source's own category node is refused with a warning.
                If _dropTarget.Text.Equals(_dragSource.Parent.Text) Then
                    MessageBox.Show(ResourceStrings.GetString(1875705434) & _dropTarget.Text & ResourceStrings.GetString(1875644403), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Else

                    ' Without a valid licence, the LabelTwo and LabelSix categories cannot receive
                    ' entries. Drag-and-drop is switched off and the handler returns before
                    ' anything changes.
                    If Not HardwareIdentity.IsLicenseValid() Then
                        If _dropTarget.Text.Equals(StringResources.LabelStrings.LabelTwo) OrElse _dropTarget.Text.Equals(StringResources.LabelStrings.LabelSix) Then
                            MessageBox.Show(ResourceStrings.GetString(1875705362), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            NoteTree().AllowDrop = False

                            Return
                        End If
                    End If
                    ' Dropped on another category node, the source moves into that category.
                    DietXmlStore.xmlSupprimerElement(_dragSource, _dropTarget.Text, CurrentDate, DataDocument)
                End If

            End If
            ' AllowDrop goes back off after each drop handled here; OnTreeItemDrag turns it on
            ' again for the next drag.
            NoteTree().AllowDrop = False
        End If

    End Sub

    Public Sub OnTreeDragEnter(ByVal e As System.Object, ByVal [as] As System.Windows.Forms.DragEventArgs)
        ' Every drag entering the tree is accepted as a copy; the move itself is done by
        ' OnTreeDragDrop.
        [as].Effect = DragDropEffects.Copy
    End Sub

    Public Sub OnTreeDragOver(ByVal e As System.Object, ByVal [as] As System.Windows.Forms.DragEventArgs)
        Dim targetPoint As Point
        ' DragEventArgs carries screen coordinates, so they are converted to the tree's client
        ' area before GetNodeAt.
        Dim screenPoint As Point = New Point([as].X, [as].Y)
        targetPoint = CType(e, TreeView).PointToClient(screenPoint)
        'Select the node at the mouse position.
        _dropTarget = CType(e, TreeView).GetNodeAt(targetPoint)
        ' Over empty space _dropTarget becomes Nothing, so a drop there does nothing, while the
        ' selection stays on the last node passed.
        If _dropTarget IsNot Nothing Then NoteTree().SelectedNode = _dropTarget
    End Sub

    Public Sub OnTreeItemDrag(ByVal e As System.Object, ByVal [as] As System.Windows.Forms.ItemDragEventArgs)
        ' The dragged node is kept in a field; the drag itself carries only an empty string as its
        ' data.
        _dragSource = CType([as].Item, TreeNode)
        ' Category nodes, having no parent, cannot be dragged.
        If _dragSource.Parent IsNot Nothing Then
            NoteTree().AllowDrop = True
            NoteTree().DoDragDrop(String.Empty, DragDropEffects.All)
        End If

    End Sub

#End Region

#Region "Actualisation"

    Public Sub RefreshMealList()

        ' Only the stored-recipe mode reloads; while a new recipe is being built, the grid is left
        ' alone.
        If _activityMode = StringResources.BooleanFlags.Enabled Then
            If _comboBoxSearch.SelectedIndex > -1 Then
                Dim vartemp As Catalog
                Dim graphe As Catalog = CType(_comboBoxSearch.SelectedItem, Catalog)
                ' The recipe is reloaded from the food file by name, and its items replace those
                ' of the combo's Catalog object. _cacheState was taken from the same combo item in
                ' OnFilterToggleChanged, so while the selection is unchanged it is that same
                ' object and sees the reloaded list too. Unsaved grid edits are dropped.
                vartemp = FoodDataStore.LoadRecipe(graphe.Name, _settingsXml)
                graphe.Items = vartemp.Items

                FoodGrid.DataSource = graphe.Items
            Else

                ' With no recipe chosen, the grid shows an empty list.
                FoodGrid.DataSource = New BindingList(Of ActivityItem2)
            End If
        End If
    End Sub

    Public Sub OnRefreshClick(ByVal e As Object, ByVal [as] As EventArgs)

        RefreshMealList()

    End Sub

    Public Sub OnMealEditorClick(ByVal e As Object, ByVal [as] As EventArgs)

        ' A recipe must be chosen in the combo; otherwise only a message is shown.
        If _comboBoxSearch.SelectedIndex > -1 Then
            Dim editor As EditValueDialog
            Dim selectedCatalog As Catalog = CType(_comboBoxSearch.SelectedItem, Catalog)
            editor = New EditValueDialog(selectedCatalog, _settingsXml)
            editor.ShowDialog()
            ' After the edit window closes, the combo is refilled from the food file and the grid
            ' is reloaded through RefreshMealList.
            _comboBoxSearch.Items.Clear()
            _comboBoxSearch.Items.AddRange(FoodDataStore.LoadRecipes(_settingsXml).ToArray())
            RefreshMealList()
        Else
            MessageBox.Show(ResourceStrings.GetString(1875704309), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If

    End Sub

#End Region

#Region "Listes"

    Public Sub OnListMouseEnter(ByVal e As Object, ByVal [as] As MouseEventArgs)

        ' Entering the list opens the allocation window for the selected item; leaving it runs
        ' EditSelectedItem.
        ShowListPreview()

    End Sub

    Public Sub OnListMouseLeave(ByVal e As Object, ByVal [as] As MouseEventArgs)

        Me.EditSelectedItem()

    End Sub

    ''' <summary>
    ''' Opens the window that adds the food or recipe selected in the list to a meal of the day shown.
    ''' </summary>
    Public Sub ShowListPreview()

        If TypeOf ItemListBox.SelectedItem Is Food Then
            Dim aliment As Food = CType(ItemListBox.SelectedItem, Food)
            Dim allocation As AllocationForm
            ' A food of the recipes category is a recipe: the window takes it whole, with the import
            ' button that composes it from the catalogue.
            If aliment.Category.Equals(ResourceStrings.GetString(1875664127)) Then
                allocation = New AllocationForm(FoodDataStore.LoadRecipe(aliment.Name, _settingsXml), DataDocument, _archiveDocument, _itemNames, _settingsXml)
            Else
                allocation = New AllocationForm(aliment, DataDocument, _archiveDocument)
            End If
            allocation.ShowDialog()
            allocation.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Removes the food or recipe selected in the list from the food file, then from the list. A
    ''' food with the marker status stays, as its delete menu item is disabled.
    ''' </summary>
    Public Sub DeleteSelectedItem()

        ' This branch takes plain foods only; anything of the recipe category goes to the second
        ' branch.
        If TypeOf ItemListBox.SelectedItem Is Food AndAlso Not CType(ItemListBox.SelectedItem, Food).Category.Equals(ResourceStrings.GetString(1875664127)) Then
            Dim aliment As Food = CType(ItemListBox.SelectedItem, Food)
            ' An entry leaves the list only when RemoveFood returns True, so a failed update of
            ' the food file leaves the list unchanged.
            If Not aliment.Category.Equals(ResourceStrings.GetString(1875658353)) AndAlso FoodDataStore.RemoveFood(aliment, DataFolder, _settingsXml) Then
                ItemListBox.Items.Remove(aliment)
            End If
        ElseIf TypeOf ItemListBox.SelectedItem Is Catalog OrElse TypeOf ItemListBox.SelectedItem Is Food Then
            ' A recipe, listed as a Catalog or as a food of the recipes category, goes by its name.
            Dim repas As Object = ItemListBox.SelectedItem
            ' A recipe is removed by its ToString text. On success the combo is refilled, so the
            ' recipe tab stops listing it.
            If FoodDataStore.RemoveRecipe(repas.ToString(), DataFolder, _settingsXml) Then
                ItemListBox.Items.Remove(repas)
                _comboBoxSearch.Items.Clear()
                _comboBoxSearch.Items.AddRange(FoodDataStore.LoadRecipes(_settingsXml).ToArray())
            End If
        End If

    End Sub

    Public Sub OnActivityDetailClick(ByVal e As Object, ByVal [as] As MouseEventArgs)

        ' The selected history item is shown in a nutrition summary window.
        If HistoryListBox().SelectedIndex > -1 Then
            Dim activity As ActivityItem = CType(HistoryListBox().SelectedItem, ActivityItem)
            Dim summary As New NutritionSummaryForm(activity)
            summary.ShowDialog()
        End If

    End Sub

#End Region

#Region "Etendre Reduire"

    Public Sub CollapseTree()

        NoteTree().CollapseAll()

    End Sub

    Public Sub ExpandTree()

        NoteTree().ExpandAll()

    End Sub

    Public Sub OnExpandAllClick(ByVal e As Object, ByVal [as] As EventArgs)

        ' The expanded state is kept in AllExpanded and written to the user's ini file as a
        ' resource value. OnCollapseAllClick writes a different value under the same key.
        ExpandTree()
        AllExpanded = True
        IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message08, ResourceStrings.GetString(1875671044), DataFolder & Path.DirectorySeparatorChar & CurrentUser.nom & ResourceStrings.GetString(1875662838))

    End Sub

    Public Sub OnCollapseAllClick(ByVal e As Object, ByVal [as] As EventArgs)

        ' Mirrors OnExpandAllClick, storing the collapsed value under the same key.
        CollapseTree()
        AllExpanded = False
        IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message08, ResourceStrings.GetString(1875657140), DataFolder & Path.DirectorySeparatorChar & CurrentUser.nom & ResourceStrings.GetString(1875662838))

    End Sub

#End Region

    Public Sub OnWebsiteClick(ByVal e As Object, ByVal [as] As EventArgs)

        ' Where the shell cannot open an address (Mono), the program 1875659703 opens it, as for the help.
        Try
            Process.Start(ResourceStrings.GetString(1875704226))
        Catch
            Process.Start(ResourceStrings.GetString(1875659703), ResourceStrings.GetString(1875704226))
        End Try

    End Sub

#Region "Arbre"

    Public Sub OnTreeSaveClick(ByVal e As Object, ByVal [as] As EventArgs)

        If NoteTree().SelectedNode IsNot Nothing Then
            Dim parentNode As TreeNode
            Dim index As Integer
            Dim today As DateTime
            Dim nodetext As String = NoteTree().SelectedNode.Text

            ' A selected category node is the category to copy. A selected entry stands for its
            ' parent category, so the whole category is copied either way.
            If nodetext.Equals(StringResources.LabelStrings.LabelOne) OrElse nodetext.Equals(StringResources.LabelStrings.LabelTwo) OrElse nodetext.Equals(StringResources.LabelStrings.LabelThree) OrElse nodetext.Equals(StringResources.LabelStrings.LabelFour) OrElse nodetext.Equals(StringResources.LabelStrings.LabelFive) OrElse nodetext.Equals(StringResources.LabelStrings.LabelSix) Then
                parentNode = NoteTree().SelectedNode
            Else
                parentNode = NoteTree().SelectedNode.Parent
            End If

            ' The copies always go to today, whatever day is shown. CStr of a DateTime at midnight
            ' yields only the date, in the current culture's short format, so CStr(today) and
            ' today.ToShortDateString() name the same day.
            today = DateTime.Today
            DietXmlStore.xmlMettreValeurParDefaut(CStr(today), DataDocument)

            ' Children are walked from the last to the first. Each one is parsed back into an
            ' entry from its node text and added with quantity 1 to the same category, and the
            ' diary is written once, after the loop.
            For index = parentNode.Nodes.Count - 1 To 0 Step -1
                Dim entry As ActivityItem2 = EntryFactory.FromText(parentNode.Nodes(index).Text)
                DietXmlStore.xmlAjouterAlimentSansSauvegarde(entry, parentNode.Nodes(index).Parent.Text, CStr(today), 1, DataDocument)
            Next

            DataDocument.Save(CurrentUser.cheminBolXml.ToString())
            ' When today is the day shown, its tree and balances are shown again with the copies.
            If CurrentDate.Equals(today.ToShortDateString()) Then DietXmlStore.xmlMettreValeurUnJourAvecRapportAuTick(CurrentDate, DataDocument)
        End If

    End Sub

    Public Sub OnTreeDeleteClick(ByVal e As Object, ByVal [as] As EventArgs)

        If NoteTree().SelectedNode IsNot Nothing Then
            Dim selectedNode As TreeNode = NoteTree().SelectedNode
            Dim nodetext As String = NoteTree().SelectedNode.Text

            ' Category nodes are refused with a warning; this handler works on a single entry.
            If nodetext.Equals(StringResources.LabelStrings.LabelOne) OrElse nodetext.Equals(StringResources.LabelStrings.LabelTwo) OrElse nodetext.Equals(StringResources.LabelStrings.LabelThree) OrElse nodetext.Equals(StringResources.LabelStrings.LabelFour) OrElse nodetext.Equals(StringResources.LabelStrings.LabelFive) OrElse nodetext.Equals(StringResources.LabelStrings.LabelSix) Then
                MessageBox.Show(ResourceStrings.GetString(1875701348), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
                Dim entry As ActivityItem2
                ' The selected entry is copied to today, not removed. It is parsed from its text
                ' and added with quantity 1 to its category; then the diary is saved and, when
                ' today is the day shown, displayed again.
                Dim today As DateTime = DateTime.Today
                DietXmlStore.xmlMettreValeurParDefaut(today.ToShortDateString(), DataDocument)
                entry = EntryFactory.FromText(selectedNode.Text)
                DietXmlStore.xmlAjouterAlimentSansSauvegarde(entry, selectedNode.Parent.Text, CStr(today), 1, DataDocument)
                DataDocument.Save(CurrentUser.cheminBolXml)
                If CurrentDate.Equals(today.ToShortDateString()) Then DietXmlStore.xmlMettreValeurUnJourAvecRapportAuTick(CurrentDate, DataDocument)
            End If
        End If

    End Sub

#End Region

End Class
