' Handles the main form's chart redraws, context-menu states, footer animation, modal dialogs and
' edits to the selected day's tree of entries. Most tree handlers work the same way. They resolve
' the selected NoteTree node to its label group, act on the shared DataDocument (and sometimes
' _archiveDocument), then save DataDocument to CurrentUser.cheminBolXml. Some of them also
' synchronize with the archive when CurrentDate is before now. Several actions first call
' HardwareIdentity.IsLicenseValid and stop with a message box when it fails. WeightList is filled
' from a separate XML file under DataFolder, and ReloadEntries switches it between a full and a
' filtered view, recording the mode through IniFile.
Imports System.Xml
Imports Composants

Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend NotInheritable Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds CalorieChart from the WeightEntry items of SummaryListBox. The index of
    ''' _chartTypeBox, from 0 to 5, picks which ChartBuilder plot runs, and the index of
    ''' _comboBoxFrom is passed through as the period. With no period selected (-1) nothing happens.
    ''' A chart type index outside 0 to 5 leaves the chart cleared but visible.
    ''' </summary>
    Public Sub RedrawChart(ByVal sender As Object, ByVal e As EventArgs)
        ' Without a valid license only the first period (index 0) may be drawn; any later index
        ' shows a message and returns before the chart is touched.
        If Not HardwareIdentity.IsLicenseValid() AndAlso _comboBoxFrom.SelectedIndex > 0 Then
            MessageBox.Show(ResourceStrings.GetString(1875703609), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        If _comboBoxFrom.SelectedIndex > -1 Then
            _animatedLoaderTwo.Visible = True
            _animatedLoaderTwo.AnimateImage()
            CalorieChart.Visible = True
            ' Series are cleared before plotting so each ChartBuilder call starts from an empty
            ' chart, and the axis scale is recalculated for that empty state.
            CalorieChart.Series.Clear()
            _chartArea.RecalculateAxesScale()
            If _chartTypeBox.SelectedIndex = 0 Then
                ' The weight plot is the only one that also receives the toolbar and startup flags
                ' from _chartSettings and the goal data tied to CurrentUser.
                ChartBuilder.PlotWeightWithGoals(CalorieChart, _chartArea, SummaryListBox.Items.Cast(Of WeightEntry)().ToList(), _comboBoxFrom.SelectedIndex, _chartSettings.ToolbarEnabled, _chartSettings.StartupEnabled, CurrentUser)
            ElseIf _chartTypeBox.SelectedIndex = 1 Then
                ChartBuilder.PlotMeasurementOne(CalorieChart, _chartArea, SummaryListBox.Items.Cast(Of WeightEntry)().ToList(), _comboBoxFrom.SelectedIndex, CurrentUser)
            ElseIf _chartTypeBox.SelectedIndex = 2 Then
                ChartBuilder.PlotMeasurementTwo(CalorieChart, _chartArea, SummaryListBox.Items.Cast(Of WeightEntry)().ToList(), _comboBoxFrom.SelectedIndex, CurrentUser)
            ElseIf _chartTypeBox.SelectedIndex = 3 Then
                ChartBuilder.PlotMeasurementThree(CalorieChart, _chartArea, SummaryListBox.Items.Cast(Of WeightEntry)().ToList(), _comboBoxFrom.SelectedIndex, CurrentUser)
            ElseIf _chartTypeBox.SelectedIndex = 4 Then
                ChartBuilder.PlotMeasurementFour(CalorieChart, _chartArea, SummaryListBox.Items.Cast(Of WeightEntry)().ToList(), _comboBoxFrom.SelectedIndex, CurrentUser)
            ElseIf _chartTypeBox.SelectedIndex = 5 Then
                ChartBuilder.PlotMeasurementFive(CalorieChart, _chartArea, SummaryListBox.Items.Cast(Of WeightEntry)().ToList(), _comboBoxFrom.SelectedIndex, CurrentUser)
            End If
            CalorieChart.Enabled = True
            _animatedLoaderTwo.StopImage()
            _animatedLoaderTwo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Draws the nutrient history: _calorieCombo picks calories, proteins, carbohydrates or lipids,
    ''' _comboBoxTo the period, over the past days of HistoryListBox.
    ''' </summary>
    Public Sub RedrawNutrientChart(ByVal sender As Object, ByVal e As EventArgs)
        ' Both a nutrient and a period must be selected, otherwise the handler does nothing. A
        ' nutrient index above 3 clears the series and plots nothing.
        If _calorieCombo.SelectedIndex > -1 AndAlso _comboBoxTo.SelectedIndex > -1 Then
            _animatedLoaderThree.Visible = True
            _animatedLoaderThree.AnimateImage()
            WeightChart.Series.Clear()
            ' The day list is built once and shared by whichever plot runs; the cast throws if
            ' HistoryListBox holds any item that is not an ActivityItem.
            Dim jours As List(Of ActivityItem) = HistoryListBox.Items.Cast(Of ActivityItem)().ToList()
            Select Case _calorieCombo.SelectedIndex
                Case 0
                    ChartBuilder.PlotCalories(WeightChart, _chartAreaPrimary, jours, _comboBoxTo.SelectedIndex)
                Case 1
                    ChartBuilder.PlotProteins(WeightChart, _chartAreaPrimary, jours, _comboBoxTo.SelectedIndex)
                Case 2
                    ChartBuilder.PlotCarbohydrates(WeightChart, _chartAreaPrimary, jours, _comboBoxTo.SelectedIndex)
                Case 3
                    ChartBuilder.PlotLipids(WeightChart, _chartAreaPrimary, jours, _comboBoxTo.SelectedIndex)
            End Select
            _animatedLoaderThree.StopImage()
            _animatedLoaderThree.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Lets the base form process every message first. Then, for one system message, it masks the
    ''' low four bits off WParam and forces a full repaint when the result matches either of two
    ''' command codes. For example, a WParam of &amp;HF032 masks to &amp;HF030 and triggers the
    ''' repaint.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef e As System.Windows.Forms.Message)
        MyBase.WndProc(e)

        Select Case e.Msg
            Case &H112
                Select Case e.WParam.ToInt32 And &HFFF0
                    Case &HF030, &HF120
                        Me.Refresh()
                        Me.Invalidate()
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Add WS_EX_COMPOSITED and WS_EX_LAYERED to the extended window style to eliminate the flickering.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' Starts from the base parameters so the styles set by Windows Forms are kept and
            ' extra flags are only ORed in.
            Dim Param As System.Windows.Forms.CreateParams = MyBase.CreateParams

            Param.ExStyle = Param.ExStyle Or &H2000000

            Param.ExStyle = Param.ExStyle Or WS_EX_LAYERED

            Return Param
        End Get
    End Property
    ''' <summary>
    ''' Extended-style bit ORed into ExStyle by CreateParams above.
    ''' </summary>
    Const WS_EX_LAYERED As Int32 = &H80000

    ''' <summary>
    ''' This runs as the Opening handler of the food list's context menu.
    ''' </summary>
    Public Sub UpdateMenuState(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' With a Food selected, copy, edit and tags are enabled and the catalogue delete item is
        ' hidden; deleting the entry is refused for one category. With a Catalog selected, those
        ' item actions are disabled and the catalogue delete item is shown. With nothing selected,
        ' every item is re-enabled, but the caption and the visibility of _deleteMenuItem keep
        ' whatever the last selection set. Any other item type leaves the menu as it was.
        If ItemListBox.SelectedIndex <> -1 Then
            If TypeOf ItemListBox.SelectedItem Is Food Then
                Dim aliment As Food = CType(ItemListBox.SelectedItem, Food)
                ' Category is compared with exact, case-sensitive String.Equals.
                If aliment.Category.Equals(ResourceStrings.GetString(1875658353)) Then
                    _deleteEntryMenuItem.Enabled = False
                Else
                    _deleteEntryMenuItem.Enabled = True
                End If
                _copyMenuItem.Enabled = True
                _editMenuItem.Enabled = True
                _menuItemTags.Enabled = True
                _deleteMenuItem.Visible = False
                _contextMenuItem.Text = ResourceStrings.GetString(1875656544)
            ElseIf TypeOf ItemListBox.SelectedItem Is Catalog Then
                _deleteEntryMenuItem.Enabled = False
                _copyMenuItem.Enabled = False
                _editMenuItem.Enabled = False
                _menuItemTags.Enabled = False
                _deleteMenuItem.Visible = True
                _contextMenuItem.Text = ResourceStrings.GetString(1875701878)
            End If
        Else
            _deleteEntryMenuItem.Enabled = True
            _copyMenuItem.Enabled = True
            _editMenuItem.Enabled = True
            _menuItemTags.Enabled = True
            _contextMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each tick shrinks footer row 2 by one unit until its height drops below 1. It then flips the
    ''' arrow image, sets _arrowUp and stops the timer that raised the tick. From a height of 31,
    ''' left by an expand run, that takes 31 shrinking ticks plus one final tick.
    ''' </summary>
    Private Sub CollapseAnimationStep(ByVal sender As Object, ByVal e As EventArgs)
        Dim minuterie As Timer
        If _layoutFooter.RowStyles(2).Height >= 1.0F Then
            _layoutFooter.RowStyles(2).Height -= 1.0F
            ' Pumps pending messages so each one-unit change is painted during the run rather than
            ' only at the end.
            Application.DoEvents()
        Else
            ' The arrow bitmap is flipped in place, so its orientation alternates with each
            ' completed run and must match _arrowUp.
            _arrowPicture.Image.RotateFlip(RotateFlipType.Rotate180FlipX)
            _arrowPicture.Refresh()
            _arrowUp = True
            ' The sender is the timer created in AnimateSplitter, so casting it lets this step
            ' stop whichever timer is driving it.
            minuterie = CType(sender, Timer)
            minuterie.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Each tick grows footer row 2 by one unit while its height is at most 30, so it ends at 31.
    ''' Starting from 0, that takes 31 growing ticks, and the 32nd tick flips the arrow, clears
    ''' _arrowUp and stops the timer.
    ''' </summary>
    Private Sub ExpandAnimationStep(ByVal sender As Object, ByVal e As EventArgs)
        Dim minuterie As Timer
        If _layoutFooter.RowStyles(2).Height <= 30.0F Then
            _layoutFooter.RowStyles(2).Height += 1.0F
            Application.DoEvents()
        Else
            _arrowPicture.Image.RotateFlip(RotateFlipType.Rotate180FlipX)
            _arrowPicture.Refresh()
            _arrowUp = False
            minuterie = CType(sender, Timer)
            minuterie.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Most recent animation timer; AnimateSplitter reads its Enabled state to refuse a second
    ''' concurrent run.
    ''' </summary>
    Private _splitterTimer As Timer

    ''' <summary>
    ''' _arrowUp changes only when a run finishes. A click during a run is ignored, so only one
    ''' timer steps the row. Each accepted click makes a new timer, which is stopped
    ''' at the end but not disposed.
    ''' </summary>
    Public Sub AnimateSplitter(ByVal sender As Object, ByVal e As EventArgs)
        If _splitterTimer IsNot Nothing AndAlso _splitterTimer.Enabled Then
            Exit Sub
        End If
        Dim minuterie As New Timer()
        _splitterTimer = minuterie
        ' _arrowUp is True after a collapse run, so the next run expands the row, and False after
        ' an expand run, so the next run collapses it.
        If _arrowUp Then
            AddHandler minuterie.Tick, AddressOf ExpandAnimationStep
        Else
            AddHandler minuterie.Tick, AddressOf CollapseAnimationStep
        End If
        ' An interval of 1 ms asks for the fastest tick, but the real rate is bounded by the
        ' timer's resolution, so a run lasts longer than its tick count suggests.
        minuterie.Interval = 1
        minuterie.Start()
    End Sub

    Public Sub OpenNodeEditor(ByVal sender As Object, ByVal e As EventArgs)
        ' The six label nodes cannot be edited and only get a warning. Any other node opens
        ' DateRangeForm modally with its own text and its parent's text, and the form is disposed
        ' once it closes.
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim noeud As TreeNode = NoteTree.SelectedNode
            Dim texte As String = NoteTree.SelectedNode.Text
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                MessageBox.Show(ResourceStrings.GetString(1875701348), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
                ' Reads noeud.Parent.Text, so it assumes every non-label node sits under a label
                ' node.
                Dim fenetre As New DateRangeForm(noeud.Text, noeud.Parent.Text, DataDocument, _archiveDocument)
                fenetre.ShowDialog()
                fenetre.Dispose()
            End If
        End If
    End Sub

    Public Sub OpenImportDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens DateRangeDialog modally on both shared documents; nothing is saved by this handler
        ' itself.
        Dim fenetre As New DateRangeDialog(DataDocument, _archiveDocument)
        fenetre.ShowDialog()
        fenetre.Dispose()
    End Sub

    Public Sub OpenUserDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' Without a valid license, shows a message and returns without opening
        ' WeightConverterForm.
        If Not HardwareIdentity.IsLicenseValid() Then
            MessageBox.Show(ResourceStrings.GetString(1875660896), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Dim fenetre As New WeightConverterForm()
        fenetre.ShowDialog()
        fenetre.Dispose()
    End Sub

    ''' <summary>
    ''' Logs the activity double-clicked in the catalogue for the day shown (ActivityEntryForm).
    ''' </summary>
    Public Sub OpenActivityDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' Does nothing without a selection; the selected item must be a DiaryEntry or the cast
        ' throws.
        If WeightList.SelectedIndex > -1 Then
            Dim fenetre As New ActivityEntryForm(CType(WeightList.SelectedItem, DiaryEntry), DataDocument, _archiveDocument)
            fenetre.ShowDialog()
            fenetre.Dispose()
        End If
    End Sub

    Public Sub OpenNewActivityDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens ActivityEntryForm2 without any selection, on both shared documents.
        Dim fenetre As New ActivityEntryForm2(DataDocument, _archiveDocument)
        fenetre.ShowDialog()
        fenetre.Dispose()
    End Sub

    Public Sub OpenActivityValueDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes only the selected DiaryEntry to WeightForm; unlike OpenActivityDialog, neither
        ' document is passed.
        If WeightList.SelectedIndex > -1 Then
            Dim fenetre As New WeightForm(CType(WeightList.SelectedItem, DiaryEntry))
            fenetre.ShowDialog()
            fenetre.Dispose()
        End If
    End Sub

    Public Sub SaveTree(ByVal sender As Object, ByVal e As EventArgs)
        ' Resolves the selection to its label group, which is the label itself or the parent of a
        ' child. It then removes each child of that group from CurrentDate's data through
        ' DietXmlStore and saves DataDocument. Iterating from the last index down to 0 keeps
        ' indices valid if the called code removes nodes from the collection.
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim noeud As TreeNode
            Dim i As Integer
            Dim texte As String = NoteTree.SelectedNode.Text
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                noeud = NoteTree.SelectedNode
            Else
                noeud = NoteTree.SelectedNode.Parent
            End If
            For i = noeud.Nodes.Count - 1 To 0 Step -1
                DietXmlStore.xmlRetirerElementDuJour(noeud.Nodes(i), CurrentDate, DataDocument)
            Next
            DataDocument.Save(CurrentUser.cheminBolXml)
            ' CDate gives midnight of CurrentDate while Date.Now carries the time, so any earlier
            ' day and also today count as before now. For example, today at 00:00 compared with
            ' today at 14:00 gives -1, so the archive is synchronized.
            If Date.Compare(CDate(CurrentDate), Date.Now) < 0 Then
                DataSync.Synchronize(DataDocument, _archiveDocument)
            End If
        End If
    End Sub

    Public Sub ResetSelectedNodes(ByVal sender As Object, ByVal e As EventArgs)
        ' Moves each child of the resolved group to LabelOne for CurrentDate via DietXmlStore,
        ' then saves.
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim noeud As TreeNode
            Dim i As Integer
            Dim texte As String = NoteTree.SelectedNode.Text
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                noeud = NoteTree.SelectedNode
            Else
                noeud = NoteTree.SelectedNode.Parent
            End If
            For i = noeud.Nodes.Count - 1 To 0 Step -1
                ' The target check sits inside the loop. If the group is already LabelOne, the
                ' warning shows and the method returns before saving; an empty group skips both
                ' the warning and the moves and just saves.
                If noeud.Text.Equals(StringResources.LabelStrings.LabelOne) Then
                    MessageBox.Show(ResourceStrings.GetString(1875701773), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                DietXmlStore.xmlSupprimerElement(noeud.Nodes(i), StringResources.LabelStrings.LabelOne, CurrentDate, DataDocument)
            Next
            DataDocument.Save(CurrentUser.cheminBolXml)
        End If
    End Sub

    Public Sub MoveSelectedToLabelTwo(ByVal sender As Object, ByVal e As EventArgs)
        ' Same move as ResetSelectedNodes but to LabelTwo, and only with a valid license;
        ' otherwise a message is shown and nothing changes.
        If Not HardwareIdentity.IsLicenseValid() Then
            MessageBox.Show(ResourceStrings.GetString(1875700411), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim noeud As TreeNode
            Dim i As Integer
            Dim texte As String = NoteTree.SelectedNode.Text
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                noeud = NoteTree.SelectedNode
            Else
                noeud = NoteTree.SelectedNode.Parent
            End If
            For i = noeud.Nodes.Count - 1 To 0 Step -1
                If noeud.Text.Equals(StringResources.LabelStrings.LabelTwo) Then
                    MessageBox.Show(ResourceStrings.GetString(1875702732), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                DietXmlStore.xmlSupprimerElement(noeud.Nodes(i), StringResources.LabelStrings.LabelTwo, CurrentDate, DataDocument)
            Next
            DataDocument.Save(CurrentUser.cheminBolXml.ToString())
        End If
    End Sub

    Public Sub MoveSelectedToLabelThree(ByVal sender As Object, ByVal e As EventArgs)
        ' Moves each child of the resolved group to LabelThree for CurrentDate. It refuses with a
        ' warning when the group already is LabelThree, and an empty group is just saved.
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim noeud As TreeNode
            Dim i As Integer
            Dim texte As String = NoteTree.SelectedNode.Text
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                noeud = NoteTree.SelectedNode
            Else
                noeud = NoteTree.SelectedNode.Parent
            End If
            For i = noeud.Nodes.Count - 1 To 0 Step -1
                If noeud.Text.Equals(StringResources.LabelStrings.LabelThree) Then
                    MessageBox.Show(ResourceStrings.GetString(1875702668), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                DietXmlStore.xmlSupprimerElement(noeud.Nodes(i), StringResources.LabelStrings.LabelThree, CurrentDate, DataDocument)
            Next
            DataDocument.Save(CurrentUser.cheminBolXml.ToString())
        End If
    End Sub

    Public Sub MoveSelectedToLabelFour(ByVal sender As Object, ByVal e As EventArgs)
        ' Moves each child of the resolved group to LabelFour for CurrentDate, with the same
        ' refusal and empty-group behaviour as the other moves.
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim noeud As TreeNode
            Dim i As Integer
            Dim texte As String = NoteTree.SelectedNode.Text
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                noeud = NoteTree.SelectedNode
            Else
                noeud = NoteTree.SelectedNode.Parent
            End If
            For i = noeud.Nodes.Count - 1 To 0 Step -1
                If noeud.Text.Equals(StringResources.LabelStrings.LabelFour) Then
                    MessageBox.Show(ResourceStrings.GetString(1875702597), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                DietXmlStore.xmlSupprimerElement(noeud.Nodes(i), StringResources.LabelStrings.LabelFour, CurrentDate, DataDocument)
            Next
            DataDocument.Save(CurrentUser.cheminBolXml.ToString())
        End If
    End Sub

    Public Sub MoveSelectedToLabelFive(ByVal sender As Object, ByVal e As EventArgs)
        ' Moves each child of the resolved group to LabelFive for CurrentDate, with the same
        ' refusal and empty-group behaviour as the other moves.
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim i As Integer
            Dim texte As String = NoteTree.SelectedNode.Text
            Dim noeud As TreeNode = New TreeNode()
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                noeud = NoteTree.SelectedNode
            Else
                noeud = NoteTree.SelectedNode.Parent
            End If
            For i = noeud.Nodes.Count - 1 To 0 Step -1
                If noeud.Text.Equals(StringResources.LabelStrings.LabelFive) Then
                    MessageBox.Show(ResourceStrings.GetString(1875702542), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                DietXmlStore.xmlSupprimerElement(noeud.Nodes(i), StringResources.LabelStrings.LabelFive, CurrentDate, DataDocument)
            Next
            DataDocument.Save(CurrentUser.cheminBolXml.ToString())
        End If
    End Sub

    Public Sub ShiftDatesForward(ByVal sender As Object, ByVal e As EventArgs)
        ' Copies each entry of the resolved group to the day after CurrentDate. The target day's
        ' default value is set first; then each child's text is parsed by EntryFactory.FromText
        ' and added under the group's label with the argument 1. A single save follows the whole
        ' loop, and the source day is left unchanged.
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim ecart As TimeSpan
            Dim noeud As TreeNode
            Dim i As Integer
            Dim dateDepart As Date
            Dim texte As String = NoteTree.SelectedNode.Text
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                noeud = NoteTree.SelectedNode
            Else
                noeud = NoteTree.SelectedNode.Parent
            End If
            dateDepart = CDate(CurrentDate)
            ecart = New TimeSpan(1, 0, 0, 0)
            ' CStr of a midnight Date gives only the date in the current culture's short format,
            ' so the target key has no time part; for day N the key is for day N+1.
            DietXmlStore.xmlMettreValeurParDefaut(CStr(dateDepart.Add(ecart)), DataDocument)
            For i = noeud.Nodes.Count - 1 To 0 Step -1
                Dim enregistrement As ActivityItem2 = EntryFactory.FromText(noeud.Nodes(i).Text)
                ' Parent.Text here is the group's own label, the same for every child, so copies
                ' land in the same group on the target day.
                DietXmlStore.xmlAjouterAlimentSansSauvegarde(enregistrement, noeud.Nodes(i).Parent.Text, CStr(dateDepart.Add(ecart)), 1, DataDocument)
            Next
            DataDocument.Save(CurrentUser.cheminBolXml.ToString())
            ' The archive sync is decided by CurrentDate, not by the target day, so copying
            ' today's entries forward still synchronizes.
            If Date.Compare(CDate(CurrentDate), Date.Now) < 0 Then
                DataSync.Synchronize(DataDocument, _archiveDocument)
            End If
        End If
    End Sub

    Public Sub ShiftDatesBackward(ByVal sender As Object, ByVal e As EventArgs)
        ' Mirror of ShiftDatesForward that copies the group's entries to the day before
        ' CurrentDate, subtracting one day instead of adding it; the defaults, single save and
        ' sync rule are the same.
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim ecart As TimeSpan
            Dim noeud As TreeNode
            Dim i As Integer
            Dim dateDepart As Date
            Dim texte As String = NoteTree.SelectedNode.Text
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                noeud = NoteTree.SelectedNode
            Else
                noeud = NoteTree.SelectedNode.Parent
            End If
            dateDepart = CDate(CurrentDate)
            ecart = New TimeSpan(1, 0, 0, 0)
            DietXmlStore.xmlMettreValeurParDefaut(CStr(dateDepart.Subtract(ecart)), DataDocument)
            For i = noeud.Nodes.Count - 1 To 0 Step -1
                Dim enregistrement As ActivityItem2 = EntryFactory.FromText(noeud.Nodes(i).Text)
                DietXmlStore.xmlAjouterAlimentSansSauvegarde(enregistrement, noeud.Nodes(i).Parent.Text, CStr(dateDepart.Subtract(ecart)), 1, DataDocument)
            Next
            DataDocument.Save(CurrentUser.cheminBolXml.ToString())
            If Date.Compare(CDate(CurrentDate), Date.Now) < 0 Then
                DataSync.Synchronize(DataDocument, _archiveDocument)
            End If
        End If
    End Sub

    Public Sub OpenDetailDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens DateShiftDialog modally on the resolved label group and both documents, then
        ' disposes it.
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim fenetre As DateShiftDialog
            Dim noeud As TreeNode
            Dim texte As String = NoteTree.SelectedNode.Text
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                noeud = NoteTree.SelectedNode
            Else
                noeud = NoteTree.SelectedNode.Parent
            End If
            fenetre = New DateShiftDialog(noeud, DataDocument, _archiveDocument)
            fenetre.ShowDialog()
            fenetre.Dispose()
        End If
    End Sub

    Public Sub OpenEditDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens DateRangeForm3 modally on the resolved label group and both documents, then
        ' disposes it.
        If NoteTree.SelectedNode IsNot Nothing Then
            Dim fenetre As DateRangeForm3
            Dim noeud As TreeNode
            Dim texte As String = NoteTree.SelectedNode.Text
            If texte.Equals(StringResources.LabelStrings.LabelOne) OrElse texte.Equals(StringResources.LabelStrings.LabelTwo) OrElse texte.Equals(StringResources.LabelStrings.LabelThree) OrElse texte.Equals(StringResources.LabelStrings.LabelFour) OrElse texte.Equals(StringResources.LabelStrings.LabelFive) OrElse texte.Equals(StringResources.LabelStrings.LabelSix) Then
                noeud = NoteTree.SelectedNode
            Else
                noeud = NoteTree.SelectedNode.Parent
            End If
            fenetre = New DateRangeForm3(noeud, DataDocument, _archiveDocument)
            fenetre.ShowDialog()
            fenetre.Dispose()
        End If
    End Sub

    Public Sub OpenSummaryDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' DietForm receives only DataDocument, not the archive.
        Dim fenetre As New DietForm(DataDocument)
        fenetre.ShowDialog()
        fenetre.Dispose()
    End Sub

    Public Sub UpdateToggleText(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Picks one of two captions for the toggle item from the selected DiaryEntry's Kind, so it
        ' reflects the change ToggleItemEnabled would make. With no selection the caption keeps
        ' its last text.
        If WeightList.SelectedIndex > -1 Then
            If CType(WeightList.SelectedItem, DiaryEntry).Kind.Equals(ResourceStrings.GetString(1875658353)) Then
                _menuItemTools.Text = ResourceStrings.GetString(1875702464)
            Else
                _menuItemTools.Text = ResourceStrings.GetString(1875702492)
            End If
        End If
    End Sub

    Public Sub ToggleItemEnabled(ByVal sender As Object, ByVal e As EventArgs)
        ' Without a valid license, shows a message and does nothing. Otherwise it flips the marked
        ' kind of the selected WeightList entry in the list file under DataFolder and in memory.
        If Not HardwareIdentity.IsLicenseValid() Then
            MessageBox.Show(ResourceStrings.GetString(1875702517), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Dim document As XmlDocument
        Dim element As XmlElement
        Dim autreElement As XmlElement
        If WeightList.SelectedIndex > -1 Then
            document = New XmlDocument()
            ' With no resolver, the loader does not fetch external resources such as DTDs
            ' referenced by the file.
            document.XmlResolver = Nothing
            document.Load(DataFolder & System.IO.Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658333))
            If CType(WeightList.SelectedItem, DiaryEntry).Kind.Equals(ResourceStrings.GetString(1875658353)) Then
                For Each element In document.DocumentElement(ResourceStrings.GetString(1875658317)).ChildNodes
                    ' Every element whose inner text equals the selected item's ToString is
                    ' changed, so duplicate names are toggled together; with no match the file is
                    ' still saved unchanged.
                    If element.InnerText.Equals(WeightList.SelectedItem.ToString()) Then
                        element.RemoveAttribute(ResourceStrings.GetString(1875658488))
                        CType(WeightList.SelectedItem, DiaryEntry).Kind = String.Empty
                    End If
                Next
            Else
                For Each autreElement In document.DocumentElement(ResourceStrings.GetString(1875658317)).ChildNodes
                    If autreElement.InnerText.Equals(WeightList.SelectedItem.ToString()) Then
                        autreElement.SetAttribute(ResourceStrings.GetString(1875658488), ResourceStrings.GetString(1875658353))
                        ' The in-memory entry is updated along with the XML, so UpdateToggleText
                        ' shows the new state without a reload.
                        CType(WeightList.SelectedItem, DiaryEntry).Kind = ResourceStrings.GetString(1875658353)
                    End If
                Next
            End If
            document.Save(DataFolder & System.IO.Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658333))
        End If
    End Sub

    Public Sub OnReloadClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Passing False makes ReloadEntries apply the license check, because this call comes from
        ' a user click.
        Me.ReloadEntries(False)
    End Sub

    Private Sub ReloadEntries(ByVal auChargement As Boolean)
        ' Reloads WeightList from the list file and alternates between two views on each call.
        ' When _isDirty is set it shows every entry and clears the flag; otherwise it shows only
        ' entries of the marked kind and sets the flag. The header picture and an INI value record
        ' which view is active. auChargement True skips the license message.
        If Not auChargement AndAlso Not HardwareIdentity.IsLicenseValid() Then
            MessageBox.Show(ResourceStrings.GetString(1875702517), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Dim document As New XmlDocument()
        document.XmlResolver = Nothing
        document.Load(DataFolder & System.IO.Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658333))
        ' The list is emptied before either branch, so a file with no children leaves WeightList
        ' empty.
        WeightList.Items.Clear()
        Dim elements As Object()
        Dim i As Integer
        Dim entree As DiaryEntry
        Dim element As XmlElement
        Dim entreeFavorite As DiaryEntry
        Dim autreElement As XmlElement
        ' Without a valid license this branch is always taken, so the filtered view is only
        ' reachable with a license.
        If _isDirty OrElse Not HardwareIdentity.IsLicenseValid() Then
            _pictureHeader.Image = _imageRefreshIcon
            i = 0
            ' The array is sized to the child count so AddRange inserts all entries in one call;
            ' for example, 12 children give indices 0 to 11.
            elements = New Object(document.DocumentElement(ResourceStrings.GetString(1875658317)).ChildNodes.Count - 1) {}
            For Each element In document.DocumentElement(ResourceStrings.GetString(1875658317)).ChildNodes
                entree = New DiaryEntry()
                With entree
                    .Name = element.InnerText
                    ' CSng converts the attribute text using the current culture's number format.
                    .Calories = CSng(element.GetAttribute(ResourceStrings.GetString(1875658116)))
                    .Kind = element.GetAttribute(ResourceStrings.GetString(1875658488))
                End With
                elements(i) = entree
                i += 1
            Next
            WeightList.Items.AddRange(elements)
            elements = Nothing
            _isDirty = False
        Else
            _pictureHeader.Image = _archiveIcon
            For Each autreElement In document.DocumentElement(ResourceStrings.GetString(1875658317)).ChildNodes
                entreeFavorite = New DiaryEntry()
                With entreeFavorite
                    .Name = autreElement.InnerText
                    .Calories = CSng(autreElement.GetAttribute(ResourceStrings.GetString(1875658116)))
                    .Kind = autreElement.GetAttribute(ResourceStrings.GetString(1875658488))
                End With
                ' Only entries whose kind equals the marked value are added; the others are read
                ' but dropped.
                If entreeFavorite.Kind.Equals(ResourceStrings.GetString(1875658353)) Then
                    WeightList.Items.Add(entreeFavorite)
                End If
            Next
            _isDirty = True
        End If
        ' _isDirty holds the value just set, so the INI value names the view now shown: True after
        ' the filtered view and False after the full view.
        If _isDirty Then
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message07, ResourceStrings.GetString(1875671044), DataFolder & System.IO.Path.DirectorySeparatorChar & CurrentUser.nom & ResourceStrings.GetString(1875662838))
        Else
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message07, ResourceStrings.GetString(1875657140), DataFolder & System.IO.Path.DirectorySeparatorChar & CurrentUser.nom & ResourceStrings.GetString(1875662838))
        End If
    End Sub

    Public Sub SelectOverviewTab(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Shows page 0 and tells the other five header tabs to draw as unselected; the clicked
        ' tab's own state is not changed here.
        TabControl1.SelectTab(0)
        _tabDetails.unselected()
        _tabCharts.unselected()
        _tabRecipes.unselected()
        _tabExports.unselected()
        _tabHelp.unselected()
    End Sub

    Public Sub SelectDetailsTab(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Shows page 1 and marks every header tab except _tabDetails as unselected.
        TabControl1.SelectTab(1)
        _tabOverview.unselected()
        _tabCharts.unselected()
        _tabRecipes.unselected()
        _tabExports.unselected()
        _tabHelp.unselected()
    End Sub

    Public Sub SelectChartsTab(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Shows page 2 and marks every header tab except _tabCharts as unselected.
        TabControl1.SelectTab(2)
        _tabOverview.unselected()
        _tabDetails.unselected()
        _tabRecipes.unselected()
        _tabExports.unselected()
        _tabHelp.unselected()
    End Sub

    Public Sub SelectTablesTab(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Shows page 3, which pairs with _tabRecipes, the only header tab not marked unselected.
        TabControl1.SelectTab(3)
        _tabOverview.unselected()
        _tabDetails.unselected()
        _tabCharts.unselected()
        _tabExports.unselected()
        _tabHelp.unselected()
    End Sub

    Public Sub SelectExportsTab(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Shows page 4 and marks every header tab except _tabExports as unselected; no handler
        ' here selects the page that _tabHelp stands for.
        TabControl1.SelectTab(4)
        _tabOverview.unselected()
        _tabDetails.unselected()
        _tabCharts.unselected()
        _tabRecipes.unselected()
        _tabHelp.unselected()
    End Sub
End Class
