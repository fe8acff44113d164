Imports System.Xml

''' <summary>The main window opened for a profile written here: its load and the day shown.</summary>
Public Class MainForm2Tests
	Implements IDisposable

	Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
	Private ReadOnly _nom As String = "T" & Guid.NewGuid().ToString("N")
	Private ReadOnly _culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
	Private ReadOnly _dataFolder As String = MainForm2.DataFolder
	Private _form As MainForm2

	Public Sub New()
		CultureSetup.ApplyInvariantCulture()
		Directory.CreateDirectory(_folder)
		MainForm2.DataFolder = _folder
		WriteProfile()
		WriteFoods()
		WriteActivityCatalogue()
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		If _form IsNot Nothing Then _form.Dispose()
		MainForm2.DataFolder = _dataFolder
		Threading.Thread.CurrentThread.CurrentCulture = _culture
		Directory.Delete(_folder, True)
	End Sub

	Private Function ProfilePath() As String
		Return Path.Combine(_folder, _nom & ResourceStrings.GetString(1875662838))
	End Function

	Private Sub WriteProfile()
		Dim section = ResourceStrings.GetString(1875662820)
		Dim valeurs As New Dictionary(Of String, String) From {
			{StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionOne},
			{StringResources.MessageStrings.Message21, ResourceStrings.GetString(1875657028)},
			{StringResources.MessageStrings.Message22, "70"},
			{StringResources.MessageStrings.Message19, "80"},
			{StringResources.MessageStrings.Message02, "78"},
			{StringResources.MessageStrings.Message20, "180"},
			{StringResources.MessageStrings.Message15, "1800"},
			{StringResources.MessageStrings.Message16, "90"},
			{StringResources.MessageStrings.Message17, "200"},
			{StringResources.MessageStrings.Message18, "60"},
			{StringResources.MessageStrings.Message23, "1"},
			{StringResources.MessageStrings.Message30, ResourceStrings.GetString(1875665817)},
			{StringResources.MessageStrings.Message31, ResourceStrings.GetString(1875665630)},
			{StringResources.MessageStrings.Message33, "1"},
			{StringResources.MessageStrings.Message32, "1600"},
			{StringResources.MessageStrings.Message12, Date.Now.ToShortDateString()}
		}
		For Each paire In valeurs
			IniFile.WriteIniValue(section, paire.Key, paire.Value, ProfilePath())
		Next
	End Sub

	''' <summary>The food file: one category, and the recipes category 1875664127, both category elements.</summary>
	Private Sub WriteFoods()
		Dim doc As New XmlDocument()
		doc.AppendChild(doc.CreateElement("Aliments"))
		For Each nom In {"Fruits", ResourceStrings.GetString(1875664127)}
			Dim categorie = doc.CreateElement(ResourceStrings.GetString(1875658488))
			categorie.SetAttribute(ResourceStrings.GetString(1875658226), nom)
			doc.DocumentElement.AppendChild(categorie)
		Next
		doc.Save(Path.Combine(_folder, ResourceStrings.GetString(1875658445)))
	End Sub

	Private Sub WriteActivityCatalogue()
		Dim doc As New XmlDocument()
		doc.AppendChild(doc.CreateElement("Activites"))
		Dim liste = doc.CreateElement(ResourceStrings.GetString(1875658317))
		Dim marche = doc.CreateElement("Activite")
		marche.SetAttribute(ResourceStrings.GetString(1875658116), "250")
		marche.InnerText = "Marche"
		liste.AppendChild(marche)
		doc.DocumentElement.AppendChild(liste)
		doc.Save(Path.Combine(_folder, ResourceStrings.GetString(1875658333)))
	End Sub

	''' <summary>A journal day as the stores write it: six groups, balances, and the day's goals.</summary>
	Private Shared Sub AddDay(doc As XmlDocument, jour As Date, groupe As Integer, entree As String, bilan As Integer)
		Dim day = doc.CreateElement(ResourceStrings.GetString(1875657767) & jour.ToShortDateString().Replace(ResourceStrings.GetString(1875657775), ""))
		Dim titres = {StringResources.MessageTitles.TitleOne, StringResources.MessageTitles.TitleTwo, StringResources.MessageTitles.TitleThree,
			StringResources.MessageTitles.TitleFour, StringResources.MessageTitles.TitleFive, StringResources.MessageTitles.TitleSix}
		For i = 0 To 5
			Dim g = doc.CreateElement(titres(i))
			If i = groupe Then g.AppendChild(doc.CreateElement("Aliment")).InnerText = entree
			day.AppendChild(g)
		Next
		Dim objectif = doc.CreateElement(ResourceStrings.GetString(1875658659))
		For Each id In {1875658116, 1875658735, 1875658745, 1875658635}
			day.AppendChild(doc.CreateElement(ResourceStrings.GetString(id))).InnerText = If(id = 1875658116, bilan, 0).ToString()
			objectif.SetAttribute(ResourceStrings.GetString(id), If(id = 1875658116, "1800", "0"))
		Next
		day.AppendChild(objectif)
		doc.DocumentElement.AppendChild(day)
	End Sub

	Private Function NewUser(journal As XmlDocument) As Utilisateur
		Dim user As New Utilisateur(_nom)
		user.cheminBolXml = Path.Combine(_folder, "journal.xml")
		user.cheminActiviteXml = Path.Combine(_folder, "activites.xml")
		user.cheminPoids = Path.Combine(_folder, "poids.xml")
		journal.Save(user.cheminBolXml)
		For Each chemin In {user.cheminActiviteXml, user.cheminPoids}
			Dim vide As New XmlDocument()
			vide.AppendChild(vide.CreateElement("Racine"))
			vide.Save(chemin)
		Next
		Return user
	End Function

	''' <summary>Opens the window; its load must end without an error (Windows Forms reports one as a thread exception).</summary>
	Private Function OpenForm(journal As XmlDocument) As MainForm2
		Dim erreur As Exception = Nothing
		Dim surErreur As Threading.ThreadExceptionEventHandler = Sub(s, e) erreur = e.Exception
		AddHandler Application.ThreadException, surErreur
		_form = New MainForm2(NewUser(journal))
		_form.Show()
		Application.DoEvents()
		RemoveHandler Application.ThreadException, surErreur
		Assert.Null(erreur)
		Return _form
	End Function

	Private Shared Function NewJournal() As XmlDocument
		Dim doc As New XmlDocument()
		doc.AppendChild(doc.CreateElement("Journal"))
		Return doc
	End Function

	<Fact>
	Public Sub OpeningShowsTodaysSixMealsAndTheProfileGoals()
		OpenForm(NewJournal())

		Dim racines = MainForm2.NoteTree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
		Assert.Equal({StringResources.LabelStrings.LabelOne, StringResources.LabelStrings.LabelTwo, StringResources.LabelStrings.LabelThree,
			StringResources.LabelStrings.LabelFour, StringResources.LabelStrings.LabelFive, StringResources.LabelStrings.LabelSix}, racines)
		' Today was missing: it is created with the profile's allowance, nothing eaten yet.
		Assert.Equal("1800", MainForm2.StatusValue.Text)
		Assert.Equal("0", MainForm2.StatusClock.Text)
		Assert.Equal(Date.Now.ToShortDateString(), MainForm2.CurrentDate)
	End Sub

	<Fact>
	Public Sub PickingAnotherDayShowsThatDaysEntriesAndBalance()
		Dim journal = NewJournal()
		Dim hier = Date.Today.AddDays(-1)
		AddDay(journal, Date.Today, 0, "Pomme", 1700)
		AddDay(journal, hier, 2, "Soupe", 1250)
		Dim form = OpenForm(journal)
		Assert.Equal("Pomme", MainForm2.NoteTree.Nodes(0).Nodes(0).Text)

		Dim calendrier = form.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.OfType(Of CalendarToolStrip)()).Single()
		calendrier.DateTimePickerControl.Value = hier

		Assert.Equal(hier.ToShortDateString(), MainForm2.CurrentDate)
		Assert.Equal(0, MainForm2.NoteTree.Nodes(0).Nodes.Count)
		Assert.Equal("Soupe", MainForm2.NoteTree.Nodes(2).Nodes(0).Text)
		Assert.Equal("1250", MainForm2.StatusValue.Text)
		Assert.Equal("550", MainForm2.StatusClock.Text)
	End Sub

	''' <summary>Quitting from the menu, with the window shown modally as the chooser shows it; the next opening
	''' takes the size and position back.</summary>
	<Fact>
	Public Sub QuittingClosesTheWindowAndTheNextOpeningRestoresItsSizeAndPosition()
		Dim journal = NewJournal()
		_form = New MainForm2(NewUser(journal))
		Dim quitter = _form.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.OfType(Of ToolStripMenuItem)()) _
			.SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)()).Single(Function(i) i.Name = "_menuItemQuit")
		Dim ferme As Boolean = False
		AddHandler _form.FormClosed, Sub() ferme = True
		AddHandler _form.Shown, Sub()
			_form.WindowState = FormWindowState.Normal
			_form.Bounds = New Rectangle(30, 40, 820, 610)
			_form.BeginInvoke(New Action(AddressOf quitter.PerformClick))
		End Sub
		_form.ShowDialog()
		Assert.True(ferme)

		OpenForm(journal)
		Assert.Equal(FormWindowState.Normal, _form.WindowState)
		Assert.Equal(New Rectangle(30, 40, 820, 610), _form.Bounds)
	End Sub
End Class
