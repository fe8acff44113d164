''' <summary>
''' The activity catalogue and the activities of the day, through the main window's handlers and
''' the dialogs they open, on the files written by MainWindowTest.
''' </summary>
Public Class ActivityTests
	Inherits MainWindowTest

	Private Function Liste() As String()
		Return MainForm2.WeightList.Items.Cast(Of DiaryEntry)().Select(Function(a) a.Name & " " & a.Calories.ToString()).ToArray()
	End Function

	Private Function CatalogueLu() As String()
		Return Relu(Catalogue).DocumentElement(R(1875658317)).ChildNodes.Cast(Of Xml.XmlElement)() _
			.Select(Function(a) a.InnerText & " " & a.GetAttribute(R(1875658116)) & " " & a.GetAttribute(R(1875658488))).ToArray()
	End Function

	Private Sub Choisir(ByVal nom As String)
		MainForm2.WeightList.SelectedItem = MainForm2.WeightList.Items.Cast(Of DiaryEntry)().Single(Function(a) a.Name = nom)
	End Sub

	Private Sub ChoisirLigne(ByVal i As Integer)
		Fenetre.ActivityGrid.CurrentCell = Fenetre.ActivityGrid.Rows(i).Cells(0)
		Fenetre.ActivityGrid.Rows(i).Selected = True
	End Sub

	''' <summary>Logs minutes of a catalogue activity for the day shown, as a double-click on it does.</summary>
	Private Sub Pratiquer(ByVal nom As String, ByVal minutes As Integer)
		Choisir(nom)
		Ensuite(Of ActivityEntryForm)(Sub(f)
			Champ(Of NumericUpDown)(f, "NumericUpDownBorder1").Value = minutes
			Cliquer(Champ(Of PictureBox)(f, "PictureBox1"))
		End Sub)
		Declencher(MainForm2.WeightList, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
	End Sub

	<Fact>
	Public Sub FavouritesViewShowsOnlyTheMarkedActivitiesThenAllAgain()
		Ouvrir()
		VersionComplete()
		Dim entete = Champ(Of PictureBox)(Fenetre, "_pictureHeader")

		Cliquer(entete)
		Assert.Equal({"Natation 3,5"}, Liste())
		Cliquer(entete)
		Assert.Equal({"Marche 1,8", "Natation 3,5"}, Liste())
	End Sub

	<Fact>
	Public Sub MarkingAFavouriteWritesTheMarkToTheCatalogueAndUnmarkingRemovesIt()
		Ouvrir()
		Dim menu = Champ(Of ToolStripMenuItem)(Fenetre, "_menuItemTools")
		Choisir("Marche")
		' The limited version refuses with its message and leaves the file as it is.
		Repondre()
		menu.PerformClick()
		Assert.Equal("Marche 1,8 ", CatalogueLu()(0))

		VersionComplete()
		menu.PerformClick()
		Assert.Equal("Marche 1,8 " & R(1875658353), CatalogueLu()(0))
		Assert.Equal(R(1875658353), CType(MainForm2.WeightList.SelectedItem, DiaryEntry).Kind)
		menu.PerformClick()
		Assert.Equal("Marche 1,8 ", CatalogueLu()(0))
		ToutFait()
	End Sub

	''' <summary>30 × 480 kcal / 60 min, divided by the profile's weight of 80 kg: 3 per kg and half hour.</summary>
	<Fact>
	Public Sub ActivityByFormulaIsAddedToTheCatalogueUnderItsName()
		Ouvrir()
		VersionComplete()
		Ensuite(Of WeightConverterForm)(Sub(f)
			f._inputTextBox.Text = "Velo"
			Champ(Of NumericUpDown)(f, "txt_Age").Value = 480
			Champ(Of NumericUpDown)(f, "IMC").Value = 60
			Cliquer(Champ(Of PictureBox)(f, "PB_validationS1"))
		End Sub)
		Repondre()
		Champ(Of ToolStripMenuItem)(Fenetre, "_menuItemAdd").PerformClick()

		ToutFait()
		Assert.Equal("Velo 3 ", CatalogueLu()(2))
		Assert.Equal("Velo 3", Liste()(2))
	End Sub

	''' <summary>A new activity of 480 kcal in 60 minutes: logged for today, and kept in the catalogue at 3 per kg and half hour.</summary>
	<Fact>
	Public Sub NewActivityTypeIsLoggedForTheDayAndKeptInTheCatalogue()
		Ouvrir()
		VersionComplete()
		Ensuite(Of ActivityEntryForm2)(Sub(f)
			Champ(Of TextBox)(f, "txt_Aliment").Text = "Velo"
			Champ(Of NumericUpDown)(f, "num_Quantité").Value = 60
			Champ(Of NumericUpDown)(f, "num_Gramme").Value = 480
			Champ(Of CheckBox)(f, "chk_Repas").Checked = True
			f.SaveEntry(Nothing, EventArgs.Empty)
		End Sub)
		Champ(Of ToolStripMenuItem)(Fenetre, "_menuItemSave").PerformClick()

		ToutFait()
		Assert.Equal("Velo 3 ", CatalogueLu()(2))
		Assert.Equal({"Velo 60 480"}, Activites(Aujourdhui))
		Assert.Equal(2480, Bilan(Aujourdhui))
		Assert.Equal("Velo", Assert.Single(MainForm2.ActivityController.getListActivitePratiquee()).Nom)
	End Sub

	''' <summary>Without a licence, ticking the box that keeps a new activity in the catalogue shows the refusal once and unticks it.</summary>
	<Fact>
	Public Sub KeepingANewActivityInTheCatalogueIsRefusedOnceWithoutALicence()
		Ouvrir()
		Dim coche As Boolean = True
		Ensuite(Of ActivityEntryForm2)(Sub(f)
			Dim boite = Champ(Of CheckBox)(f, "chk_Repas")
			boite.Checked = True
			coche = boite.Checked
			f.Close()
		End Sub)
		Repondre()
		Champ(Of ToolStripMenuItem)(Fenetre, "_menuItemSave").PerformClick()

		ToutFait()
		Assert.False(coche)
	End Sub

	<Fact>
	Public Sub EditedActivityValueIsSavedToTheCatalogueAndTheList()
		Ouvrir()
		Choisir("Marche")
		Ensuite(Of WeightForm)(Sub(f)
			Champ(Of NumericUpDown)(f, "updObjectif").Value = 480
			Champ(Of NumericUpDown)(f, "updValeurProgression").Value = 60
			Cliquer(Champ(Of PictureBox)(f, "PictureValider"))
		End Sub)
		Repondre()
		Champ(Of ToolStripMenuItem)(Fenetre, "_menuItemCut").PerformClick()

		ToutFait()
		Assert.Equal({"Natation 3,5 " & R(1875658353), "Marche 3 "}, CatalogueLu())
		Assert.Equal("Marche 3", Liste()(0))
	End Sub

	''' <summary>45 minutes of Marche (1,8) for 80 kg: 45 × 1,8 × 80 / 30 = 216 kcal.</summary>
	<Fact>
	Public Sub ActivityFromTheCatalogueIsLoggedForTheDay()
		Ouvrir()
		Pratiquer("Marche", 45)

		ToutFait()
		Assert.Equal({"Marche 45 216"}, Activites(Aujourdhui))
		Assert.Equal(2216, Bilan(Aujourdhui))
		Assert.Equal(216, MainForm2.ActivityController.getTotalCalorie())
		Assert.Equal(1, Fenetre.ActivityGrid.Rows.Count)
	End Sub

	''' <summary>Every second day up to four days on: today, in two days and in four; an end date not after today is refused.</summary>
	<Fact>
	Public Sub RepeatedActivityIsLoggedOnEveryStepDay()
		Ouvrir()
		Choisir("Marche")
		Ensuite(Of ActivityEntryForm)(Sub(f)
			Champ(Of NumericUpDown)(f, "NumericUpDownBorder1").Value = 30
			Champ(Of CheckBox)(f, "Checkbox_multijour").Checked = True
			Champ(Of ComboBox)(f, "comboBox_multijour").SelectedIndex = 1
			Dim fin = Champ(Of DateTimePicker)(f, "DateTimePicker1")
			fin.Value = Aujourdhui
			f.SaveActivity(Nothing, EventArgs.Empty)
			fin.Value = Aujourdhui.AddDays(4)
			f.SaveActivity(Nothing, EventArgs.Empty)
		End Sub)
		Repondre()
		Declencher(MainForm2.WeightList, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))

		ToutFait()
		For i = 0 To 4
			Assert.Equal(If(i Mod 2 = 0, New String() {"Marche 30 144"}, New String() {}), Activites(Aujourdhui.AddDays(i)))
		Next
		Assert.Equal(2144, Bilan(Aujourdhui.AddDays(4)))
		Assert.Single(MainForm2.ActivityController.getListActivitePratiquee())
	End Sub

	<Fact>
	Public Sub DeletedActivityLeavesTheDayAndItsBalance()
		Ouvrir()
		Pratiquer("Marche", 45)
		Pratiquer("Natation", 30)
		ChoisirLigne(0)

		Declencher(Fenetre.ActivityGrid, "OnKeyDown", New KeyEventArgs(Keys.Delete))

		ToutFait()
		Assert.Equal({"Natation 30 280"}, Activites(Aujourdhui))
		Assert.Equal(2280, Bilan(Aujourdhui))
		Assert.Equal(1, Fenetre.ActivityGrid.Rows.Count)
	End Sub

	<Fact>
	Public Sub CopiedActivityIsAddedToThePreviousAndTheNextDay()
		Ouvrir()
		Pratiquer("Marche", 45)
		ChoisirLigne(0)

		Champ(Of Button)(Fenetre, "_buttonPrevious").PerformClick()
		Champ(Of Button)(Fenetre, "_buttonNext").PerformClick()

		ToutFait()
		For Each d In {Aujourdhui.AddDays(-1), Aujourdhui, Aujourdhui.AddDays(1)}
			Assert.Equal({"Marche 45 216"}, Activites(d))
			Assert.Equal(2216, Bilan(d))
		Next
	End Sub

	''' <summary>Over yesterday and today the activities are taken off their days and their balances; tomorrow keeps its own. A single day is refused.</summary>
	<Fact>
	Public Sub ActivitiesOverAPeriodAreTakenOffTheirDays()
		Ouvrir()
		Pratiquer("Marche", 45)
		ChoisirLigne(0)
		Champ(Of Button)(Fenetre, "_buttonPrevious").PerformClick()
		Champ(Of Button)(Fenetre, "_buttonNext").PerformClick()
		Ensuite(Of DateRangeDialog)(Sub(f)
			Dim du = Champ(Of DateTimePicker)(f, "desDateTimePicker")
			du.Value = Aujourdhui
			Champ(Of DateTimePicker)(f, "aDateTimePicker").Value = Aujourdhui
			f.OnConfirmClick(Nothing, EventArgs.Empty)
			du.Value = Aujourdhui.AddDays(-1)
			f.OnConfirmClick(Nothing, EventArgs.Empty)
		End Sub)
		Repondre()
		Repondre()
		Champ(Of ToolStripMenuItem)(Fenetre, "_menuItemImport").PerformClick()

		ToutFait()
		Assert.Empty(Activites(Aujourdhui.AddDays(-1)))
		Assert.Empty(Activites(Aujourdhui))
		Assert.Equal({2000, 2000, 2216}, {Bilan(Aujourdhui.AddDays(-1)), Bilan(Aujourdhui), Bilan(Aujourdhui.AddDays(1))})
		Assert.Empty(MainForm2.ActivityController.getListActivitePratiquee())
	End Sub

	''' <summary>From yesterday to tomorrow: one CSV line per activity and day, with its date, name, minutes, kcal and shares.</summary>
	<Fact>
	Public Sub ActivitiesOfADateRangeAreExportedAsCsv()
		Ouvrir()
		Pratiquer("Marche", 45)
		ChoisirLigne(0)
		Champ(Of Button)(Fenetre, "_buttonNext").PerformClick()
		Pratiquer("Natation", 30)
		Dim csv = Path.Combine(Dossier, "export.csv")
		Ensuite(Of DateRangeForm2)(Sub(f)
			Champ(Of DateTimePicker)(f, "dtpA").Value = Aujourdhui.AddDays(-1)
			Champ(Of DateTimePicker)(f, "dtpDe").Value = Aujourdhui.AddDays(1)
			f.ConfirmSelection(Nothing, EventArgs.Empty)
		End Sub)
		Ensuite("DialogForm", Sub(f)
			Controles(f).OfType(Of ComboBox)().First(Function(c) c.Text = R(1875648030)).Text = csv
			CType(f.AcceptButton, Button).PerformClick()
		End Sub)
		Champ(Of ToolStripMenuItem)(Fenetre, "_menuItemExportCsv").PerformClick()

		ToutFait()
		Dim lignes = File.ReadAllLines(csv).Select(Function(l) String.Join(";", l.Split(";"c).Take(4))).ToArray()
		Dim j = Aujourdhui.ToShortDateString()
		Assert.Equal({j & ";Marche;45;216", j & ";Natation;30;280", Aujourdhui.AddDays(1).ToShortDateString() & ";Marche;45;216"}, lignes)
	End Sub
End Class
