Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Xml

''' <summary>
''' The journal jobs of the main window, through its handlers and the dialogs they open, on a
''' profile the wizard writes (1629 kcal a day, no licence) and a food file the test writes. A timer
''' acts on each dialog as the user would, in the order the test gives, and answers message boxes.
''' </summary>
<Collection("MainForm2")>
Public Class JournalTests
	Inherits DataFileTest

	Private Const Goal As Integer = 1629
	Private ReadOnly _pomme As New Food With {.Name = "Pomme", .Calories = 52, .Proteins = 0.3F, .Carbohydrates = 12, .Lipids = 0.2F, .Weight = 150, .Category = "Fruits"}
	Private ReadOnly _labels As String() = {StringResources.LabelStrings.LabelOne, StringResources.LabelStrings.LabelTwo, StringResources.LabelStrings.LabelThree,
	                                        StringResources.LabelStrings.LabelFour, StringResources.LabelStrings.LabelFive, StringResources.LabelStrings.LabelSix}
	Private ReadOnly _today As String = Date.Today.ToShortDateString()
	Private ReadOnly _dataFolder As String = MainForm2.DataFolder
	Private ReadOnly _appFolder As String = AppPaths.ApplicationFolder
	Private ReadOnly _clock As New Timer With {.Interval = 50}
	Private ReadOnly _steps As New List(Of KeyValuePair(Of String, Action(Of Form)))
	Private ReadOnly _answers As New Queue(Of DialogResult)
	Private ReadOnly _done As New HashSet(Of Form)
	Private _messages As Integer
	Private _form As MainForm2

	Public Sub New()
		MainForm2.DataFolder = Dossier
		AppPaths.ApplicationFolder = Dossier
		AddHandler _clock.Tick, AddressOf Act
		_clock.Start()
		WriteFoodsAndActivities()
		' The wizard's success box is closed without OK, so the program stays.
		_answers.Enqueue(DialogResult.Cancel)
		Using wizard As New MainForm()
			wizard.OnFormLoad(Nothing, EventArgs.Empty)
			WizardTests.Field(Of Control)(wizard, "txtName").Text = "Julie"
			WizardTests.Calculate(wizard, 1, 30, 60, 160, 0, 1, 60, 1)
			wizard.OnSaveReportClick(Nothing, EventArgs.Empty)
		End Using
		_messages = 0
		Open()
	End Sub

	Public Overrides Sub Dispose()
		_clock.Dispose()
		_form.Dispose()
		MainForm2.DataFolder = _dataFolder
		AppPaths.ApplicationFolder = _appFolder
		MyBase.Dispose()
	End Sub

	''' <summary>The food file, with Pomme in Fruits, and the activity list, empty.</summary>
	Private Sub WriteFoodsAndActivities()
		Dim foods As New XmlDocument()
		foods.LoadXml("<Aliments><R1875658488 Nom='Fruits'><R1875658401 Calorie='52' R1875658735='0,3' R1875658745='12' R1875658635='0,2' R1875658412='150'>Pomme</R1875658401></R1875658488></Aliments>")
		foods.Save(Path.Combine(Dossier, R(1875658445)))
		Dim activities As New XmlDocument()
		activities.LoadXml("<Activites><" & R(1875658317) & "/></Activites>")
		activities.Save(Path.Combine(Dossier, R(1875658333)))
	End Sub

	''' <summary>Opens the main window for the profile, as the chooser's first button does.</summary>
	Private Sub Open()
		Dim user As New Utilisateur("Julie") With {.nom = "Julie"}
		user.cheminBolXml = Path.Combine(Dossier, "Julie" & R(1875671072))
		user.cheminPoids = Path.Combine(Dossier, "Julie" & R(1875671087))
		user.cheminActiviteXml = Path.Combine(Dossier, "Julie" & R(1875671052))
		_form = New MainForm2(user)
		_form.Show()
		Application.DoEvents()
	End Sub

	''' <summary>Acts on the next dialog of the given type once it shows.</summary>
	Private Sub [On](Of T As Form)(ByVal act As Action(Of T))
		_steps.Add(New KeyValuePair(Of String, Action(Of Form))(GetType(T).Name, Sub(f) act(CType(f, T))))
	End Sub

	Private Sub Act(ByVal sender As Object, ByVal e As EventArgs)
		For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso Not _done.Contains(x)).ToList()
			If f.GetType().Name = "MessageBoxForm" Then
				_done.Add(f)
				_messages += 1
				f.DialogResult = If(_answers.Count > 0, _answers.Dequeue(), DialogResult.OK)
			Else
				Dim i = _steps.FindIndex(Function(s) s.Key = f.GetType().Name)
				If i < 0 Then Continue For
				Dim stepToRun = _steps(i).Value
				_steps.RemoveAt(i)
				_done.Add(f)
				' Run after this tick, so that the timer goes on answering the boxes the step opens.
				f.BeginInvoke(New Action(Sub() stepToRun(f)))
			End If
		Next
	End Sub

	Private Shared Function Field(Of T)(ByVal owner As Object, ByVal name As String) As T
		Return WizardTests.Field(Of T)(owner, name)
	End Function

	Private Shared Sub SetField(ByVal owner As Object, ByVal name As String, ByVal value As Object)
		owner.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(owner, value)
	End Sub

	''' <summary>The window's diary, where its handlers write.</summary>
	Private ReadOnly Property Diary As XmlDocument
		Get
			Return Field(Of XmlDocument)(_form, "DataDocument")
		End Get
	End Property

	''' <summary>An entry of Pomme put in a meal of the day shown, as AllocationForm puts it.</summary>
	Private Function Add(ByVal meal As Integer, ByVal grams As Single) As TreeNode
		Return MainForm2.NoteTree.Nodes(meal).Nodes.Add(DietXmlStore.xmlAjouterAliment(_pomme, _labels(meal), _today, grams, 0, Diary))
	End Function

	Private Function Saved() As XmlDocument
		Dim doc As New XmlDocument()
		doc.Load(MainForm2.CurrentUser.cheminBolXml)
		Return doc
	End Function

	''' <summary>The quantities of the meal's entries in the diary file.</summary>
	Private Function Grams(ByVal day As Date, ByVal meal As Integer) As Single()
		Dim node = DietXmlStore.xmlChercherElementJourParJour(day.ToShortDateString(), Saved())
		Return DietXmlStore.xmlObtenirNoeudActivites(node)(meal).Select(Function(t) EntryFactory.GetQuantity(t)).ToArray()
	End Function

	''' <summary>The kcal left on the day in the diary file.</summary>
	Private Function Left(ByVal day As Date) As Integer
		Return DietXmlStore.xmlTraverser(Saved(), day.ToShortDateString()).CaloriesLeft
	End Function

	Private Function Shown(ByVal meal As Integer) As Single()
		Return MainForm2.NoteTree.Nodes(meal).Nodes.Cast(Of TreeNode)().Select(Function(n) EntryFactory.GetQuantity(n.Text)).ToArray()
	End Function

	''' <summary>Double-click on a food of the list: meal 2 is refused without a licence, meal 1 takes 150 g.</summary>
	<Fact>
	Public Sub AllocationFormAddsAFoodToTheChosenMeal()
		Dim list As ListBox = MainForm2.ItemListBox
		Dim meals As String() = Nothing
		[On](Of AllocationForm)(Sub(f)
			Dim combo = Field(Of ComboBox)(f, "cbo_Recommander_Consommer")
			meals = combo.Items.Cast(Of String)().ToArray()
			AllocationForm.PercentBox.Value = 150
			combo.SelectedItem = _labels(1)
			f.OnConfirmClick(Nothing, EventArgs.Empty)
			combo.SelectedItem = _labels(0)
			f.OnConfirmClick(Nothing, EventArgs.Empty)
		End Sub)
		list.SelectedItem = "Fruits"
		_form.ListItemSelected(list, EventArgs.Empty)
		list.SelectedItem = list.Items.Cast(Of Food)().Single()
		_form.OnListMouseEnter(list, Nothing)

		Assert.Equal(_labels, meals)
		Assert.Equal(1, _messages)
		Assert.Equal({150.0F}, Grams(Date.Today, 0))
		Assert.Equal(Goal - 78, Left(Date.Today))
		Assert.Equal({150.0F}, Shown(0))
		Assert.Equal((Goal - 78).ToString(), MainForm2.StatusValue.Text)
	End Sub

	<Fact>
	Public Sub DoubleClickOnAnEntryChangesItsQuantity()
		MainForm2.NoteTree.SelectedNode = Add(0, 150)
		[On](Of PriceCalculatorDialog)(Sub(f)
			Field(Of NumericUpDown)(f, "NumericUpDownBorder1").Value = 200
			f.ApplyChanges()
		End Sub)
		GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(MainForm2.NoteTree, {EventArgs.Empty})

		Assert.Equal({200.0F}, Grams(Date.Today, 0))
		Assert.Equal(Goal - 104, Left(Date.Today))
		Assert.Equal({200.0F}, Shown(0))
	End Sub

	<Fact>
	Public Sub DeleteKeyRemovesAnEntryAndEmptyingAMealRemovesTheRest()
		Add(0, 150)
		Add(3, 100)
		Add(3, 50)
		MainForm2.NoteTree.SelectedNode = MainForm2.NoteTree.Nodes(0).Nodes(0)
		_form.OnTreeKeyDown(MainForm2.NoteTree, New KeyEventArgs(Keys.Delete))
		Assert.Empty(Grams(Date.Today, 0))
		Assert.Equal(Goal - 52 - 26, Left(Date.Today))

		MainForm2.NoteTree.SelectedNode = MainForm2.NoteTree.Nodes(3).Nodes(1)
		_form.SaveTree(Nothing, EventArgs.Empty)
		Assert.Empty(Grams(Date.Today, 3))
		Assert.Empty(Shown(3))
		Assert.Equal(Goal, Left(Date.Today))
	End Sub

	''' <summary>A drop on an entry of the same meal reorders, on a meal moves there; meal 6 is refused without a licence.</summary>
	<Fact>
	Public Sub DragAndDropReordersAndMovesEntries()
		Dim first = Add(0, 150)
		Dim second = Add(0, 100)
		Dim drop = Sub(source As TreeNode, target As TreeNode)
			SetField(_form, "_dragSource", source)
			SetField(_form, "_dropTarget", target)
			_form.OnTreeDragDrop(MainForm2.NoteTree, Nothing)
		End Sub

		drop(second, first)
		Assert.Equal({100.0F, 150.0F}, Shown(0))
		Assert.Equal({100.0F, 150.0F}, Grams(Date.Today, 0))
		drop(first, MainForm2.NoteTree.Nodes(5))
		Assert.Equal(1, _messages)
		drop(first, MainForm2.NoteTree.Nodes(2))
		Assert.Equal({100.0F}, Grams(Date.Today, 0))
		Assert.Equal({150.0F}, Grams(Date.Today, 2))
		Assert.Equal({150.0F}, Shown(2))
		Assert.Equal(Goal - 78 - 52, Left(Date.Today))
	End Sub

	''' <summary>A whole meal moves to meal 3; the move to meal 2 answers with its message without a licence.</summary>
	<Fact>
	Public Sub AWholeMealMovesToAnotherMeal()
		Add(0, 150)
		Add(0, 100)
		MainForm2.NoteTree.SelectedNode = MainForm2.NoteTree.Nodes(0)
		_form.MoveSelectedToLabelTwo(Nothing, EventArgs.Empty)
		Assert.Equal(1, _messages)
		_form.MoveSelectedToLabelThree(Nothing, EventArgs.Empty)
		Assert.Empty(Grams(Date.Today, 0))
		Assert.Equal({150.0F, 100.0F}, Grams(Date.Today, 2).OrderByDescending(Function(g) g).ToArray())
		Assert.Equal(Goal - 78 - 52, Left(Date.Today))
	End Sub

	''' <summary>An entry copied to today, the day shown, shows at once; the meal is then copied to the next day.</summary>
	<Fact>
	Public Sub CopiesAnEntryToTodayAndAMealToTheNextDay()
		MainForm2.NoteTree.SelectedNode = Add(0, 150)
		_form.OnTreeDeleteClick(Nothing, EventArgs.Empty)
		Assert.Equal({150.0F, 150.0F}, Grams(Date.Today, 0))
		Assert.Equal({150.0F, 150.0F}, Shown(0))
		Assert.Equal((Goal - 156).ToString(), MainForm2.StatusValue.Text)

		MainForm2.NoteTree.SelectedNode = MainForm2.NoteTree.Nodes(0)
		_form.ShiftDatesForward(Nothing, EventArgs.Empty)
		Assert.Equal({150.0F, 150.0F}, Grams(Date.Today.AddDays(1), 0))
		Assert.Equal(Goal - 156, Left(Date.Today.AddDays(1)))
		Assert.Equal(Goal - 156, Left(Date.Today))
	End Sub

	''' <summary>DateRangeForm: the entry every day up to three days ahead.</summary>
	<Fact>
	Public Sub RepeatsAnEntryOnLaterDays()
		MainForm2.NoteTree.SelectedNode = Add(4, 150)
		[On](Of DateRangeForm)(Sub(f)
			Field(Of DateTimePicker)(f, "dateTimePicker1").Value = Date.Today.AddDays(3)
			f.SaveSchedule(Nothing, EventArgs.Empty)
		End Sub)
		_form.OpenNodeEditor(Nothing, EventArgs.Empty)

		For Each day In {1, 2, 3}
			Assert.Equal({150.0F}, Grams(Date.Today.AddDays(day), 4))
			Assert.Equal(Goal - 78, Left(Date.Today.AddDays(day)))
		Next
		Assert.Null(DietXmlStore.xmlChercherElementJourParJour(Date.Today.AddDays(4).ToShortDateString(), Saved()))
	End Sub

	''' <summary>DateShiftDialog: its first step, one day, comes from its Load; the meal goes to the next two days.</summary>
	<Fact>
	Public Sub CopiesAMealEveryDayUpToADate()
		Add(1, 150)
		Add(1, 100)
		MainForm2.NoteTree.SelectedNode = MainForm2.NoteTree.Nodes(1)
		Dim stepIndex As Integer = -1
		[On](Of DateShiftDialog)(Sub(f)
			stepIndex = Field(Of ComboBox)(f, "cbxDureePublic").SelectedIndex
			Field(Of DateTimePicker)(f, "dtpDateDebutPublic").Value = Date.Today.AddDays(2)
			If stepIndex < 0 Then f.Close() Else f.ApplyDateShift(Nothing, EventArgs.Empty)
		End Sub)
		_form.OpenDetailDialog(Nothing, EventArgs.Empty)

		Assert.Equal(0, stepIndex)
		For Each day In {1, 2}
			Assert.Equal(2, Grams(Date.Today.AddDays(day), 1).Length)
			Assert.Equal(Goal - 130, Left(Date.Today.AddDays(day)))
		Next
	End Sub

	''' <summary>DateShiftDialog: "7j" up to 14 days on copies the meal on +7 and +14, "1 Mois" up to 60 days on, on +30 and +60.</summary>
	<Fact>
	Public Sub CopiesAMealEveryChosenNumberOfDays()
		Add(1, 150)
		MainForm2.NoteTree.SelectedNode = MainForm2.NoteTree.Nodes(1)
		For Each choice In {Tuple.Create("7j", 14), Tuple.Create("1 Mois", 60)}
			[On](Of DateShiftDialog)(Sub(f)
				Field(Of ComboBox)(f, "cbxDureePublic").SelectedItem = choice.Item1
				Field(Of DateTimePicker)(f, "dtpDateDebutPublic").Value = Date.Today.AddDays(choice.Item2)
				f.ApplyDateShift(Nothing, EventArgs.Empty)
			End Sub)
			_form.OpenDetailDialog(Nothing, EventArgs.Empty)
		Next

		Dim diary = Saved()
		Dim days = Enumerable.Range(1, 60).Where(Function(d) DietXmlStore.xmlChercherElementJourParJour(Date.Today.AddDays(d).ToShortDateString(), diary) IsNot Nothing)
		Assert.Equal({7, 14, 30, 60}, days.ToArray())
		Assert.All(days, Sub(d) Assert.Equal({150.0F}, Grams(Date.Today.AddDays(d), 1)))
	End Sub

	''' <summary>DateRangeForm3: a meal erased from yesterday to today gives its values back, and today's tree follows.</summary>
	<Fact>
	Public Sub ErasesAMealOverADateRange()
		Add(2, 150)
		MainForm2.NoteTree.SelectedNode = MainForm2.NoteTree.Nodes(2)
		_form.ShiftDatesBackward(Nothing, EventArgs.Empty)
		Assert.Equal(Goal - 78, Left(Date.Today.AddDays(-1)))
		[On](Of DateRangeForm3)(Sub(f)
			Field(Of DateTimePicker)(f, "TimeStart").Value = Date.Today.AddDays(-1)
			Field(Of DateTimePicker)(f, "TimeEnd").Value = Date.Today
			f.ApplyDateRange(Nothing, EventArgs.Empty)
		End Sub)
		_form.OpenEditDialog(Nothing, EventArgs.Empty)

		For Each day In {Date.Today.AddDays(-1), Date.Today}
			Assert.Empty(Grams(day, 2))
			Assert.Equal(Goal, Left(day))
		Next
		Assert.Empty(Shown(2))
	End Sub

	''' <summary>The free note item edits the diary's day note, which the diary's indicator shows.</summary>
	<Fact>
	Public Sub TheDayNoteIsWrittenInTheDiary()
		[On](Of XmlTextEditorForm)(Sub(f)
			Field(Of Control)(f, "RichTextBoxBorder1").Text = "Reste : une pomme"
			f.OnSaveClicked(Nothing, EventArgs.Empty)
		End Sub)
		_form.OnExportPlanClick(Nothing, EventArgs.Empty)

		Assert.Equal("Reste : une pomme", XmlStorage.ReadXmlField(_today, Saved()))
		Assert.True(MainForm2.PictureSpinner.Visible)
	End Sub

	<Fact>
	Public Sub ExpandAllIsKeptInTheProfile()
		Add(0, 150)
		_form.OnExpandAllClick(Nothing, EventArgs.Empty)
		_form.Dispose()
		Open()
		Assert.True(MainForm2.AllExpanded)
		Assert.True(MainForm2.NoteTree.Nodes(0).IsExpanded)
	End Sub

	''' <summary>
	''' The journal from yesterday to today, one day a page. The print dialog is cancelled, as Mono
	''' prints nothing without a printer; its pages are then drawn on bitmaps as a print would.
	''' </summary>
	<Fact>
	Public Sub PrintsTheJournalOfADateRangeOneDayAPage()
		Add(0, 150)
		[On](Of DateRangeForm2)(Sub(f) f.ConfirmSelection(Nothing, EventArgs.Empty))
		_steps.Add(New KeyValuePair(Of String, Action(Of Form))("DialogForm", Sub(f) f.DialogResult = DialogResult.Cancel))
		_form.PrintDateRange(Nothing, EventArgs.Empty)

		Dim pages As Integer = 0
		Dim more As Boolean = True
		While more AndAlso pages < 10
			Using page As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(page)
				Dim e As New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
				_form.PrintPage(_form._printDocument, e)
				more = e.HasMorePages
				pages += 1
			End Using
		End While
		Assert.Equal(2, pages)
	End Sub
End Class
