Imports System.Xml

''' <summary>
''' Base of the tests of the main window's history jobs (statistics, charts, day details, nutrition,
''' reports, gauges): a profile written here, its diary, weighings and activities written through the
''' stores, then the window opened on them as the profile chooser opens it.
''' </summary>
Public MustInherit Class HistoryWindowTest
	Inherits StoreTest

	Friend Form As MainForm2
	Protected ReadOnly Journal As XmlDocument
	Protected Activites As XmlDocument
	Private ReadOnly _pesees As New List(Of WeightEntry)
	Private ReadOnly _dataFolder As String = MainForm2.DataFolder

	''' <summary>The diary starts 40 days ago with the allowance 2000 kcal, 100 g P, 250 g G, 70 g L.</summary>
	Protected Sub New()
		MainForm2.CurrentUser.comptabiliseActivites = 1
		Journal = NouveauJournal(Jour(-40))
		Activites = ActivityXmlStorage.CreateXmlFile(MainForm2.CurrentUser.cheminActiviteXml, True)
	End Sub

	Public Overrides Sub Dispose()
		If Form IsNot Nothing Then Form.Dispose()
		HardwareIdentity._licenseChecked = False
		HardwareIdentity._licenseValid = False
		DataSync.SetPageSize(30)
		WeightEntryForm.SetPageSize(30)
		MyBase.Dispose()
		MainForm2.DataFolder = _dataFolder
	End Sub

	Protected Shared Function Jour(ByVal ecart As Integer) As String
		Return Date.Today.AddDays(ecart).ToShortDateString()
	End Function

	''' <summary>Some grams of a food of the given kcal per 100 g (and P/G/L) eaten in a meal of a day.</summary>
	Protected Sub Mange(ByVal ecart As Integer, ByVal nom As String, ByVal grammes As Single, ByVal kcal As Integer,
	                    Optional ByVal p As Single = 0, Optional ByVal g As Single = 0, Optional ByVal l As Single = 0, Optional ByVal repas As Integer = 0)
		DietXmlStore.xmlMettreValeurParDefaut(Jour(ecart), Journal)
		DietXmlStore.xmlAjouterAliment(New Food With {.Name = nom, .Calories = kcal, .Proteins = p, .Carbohydrates = g, .Lipids = l},
		                               Labels(repas), Jour(ecart), grammes, 1, Journal)
	End Sub

	''' <summary>An activity of a day, as the activity forms add it (totals in the diary, label in the activity file).</summary>
	Protected Sub Bouge(ByVal ecart As Integer, ByVal nom As String, ByVal quantite As Integer, ByVal kcal As Integer)
		Dim activite As New ActivityRecord(nom, quantite, kcal, 5, 10, 2, CDate(Jour(ecart)))
		DietXmlStore.xmlMettreValeurParDefaut(Jour(ecart), Journal)
		ActivityXmlStorage.EnsureDayEntry(Jour(ecart), Activites)
		ActivityXmlStorage.ApplyActivityTotals(activite, Jour(ecart), Journal, False)
		ActivityXmlStorage.AddActivityEntry(activite, Jour(ecart), Activites)
	End Sub

	''' <summary>A weighing with its five measurements (0 for none).</summary>
	Protected Sub Pese(ByVal ecart As Integer, ByVal poids As Single, ByVal ParamArray mesures As Single())
		Dim pesee As New WeightEntry(Date.Today.AddDays(ecart), poids)
		If mesures.Length = 5 Then
			With pesee.Mensurations
				.Poitrine = mesures(0)
				.Ventre = mesures(1)
				.Cuisse = mesures(2)
				.Bras = mesures(3)
				.TourTaille = CInt(mesures(4))
			End With
		End If
		_pesees.Add(pesee)
	End Sub

	''' <summary>
	''' Writes the profile (85 kg at the start, 75 kg wished, 170 cm, the newest weighing as the current
	''' weight), the food file, the activity catalogue, the weighings newest first, and opens the window.
	''' The chart options are the goal lines and the trend line.
	''' </summary>
	Protected Sub Ouvrir(Optional ByVal lignesObjectif As Boolean = False, Optional ByVal tendance As Boolean = False)
		_pesees.Sort(New EntryComparer())
		MeasurementFile.SaveRecords(_pesees, MainForm2.CurrentUser.cheminPoids)
		Journal.Save(MainForm2.CurrentUser.cheminBolXml)
		Activites.Save(MainForm2.CurrentUser.cheminActiviteXml)
		Dim oui As String = R(1875671044), non As String = R(1875657140)
		Dim profil As New Dictionary(Of String, String) From {
			{StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionOne},
			{StringResources.MessageStrings.Message21, R(1875657028)},
			{StringResources.MessageStrings.Message19, "85"}, {StringResources.MessageStrings.Message22, "75"},
			{StringResources.MessageStrings.Message02, If(_pesees.Count > 0, _pesees(0).Poids.ToString(), "85")},
			{StringResources.MessageStrings.Message20, "170"}, {StringResources.MessageStrings.Message23, "1"},
			{StringResources.MessageStrings.Message15, "2000"}, {StringResources.MessageStrings.Message16, "100"},
			{StringResources.MessageStrings.Message17, "250"}, {StringResources.MessageStrings.Message18, "70"},
			{StringResources.MessageStrings.Message30, R(1875665817)}, {StringResources.MessageStrings.Message31, R(1875665630)},
			{StringResources.MessageStrings.Message33, "1"}, {StringResources.MessageStrings.Message32, "1600"},
			{StringResources.MessageStrings.Message12, Date.Now.ToShortDateString()},
			{StringResources.MessageStrings.Message09, If(lignesObjectif, oui, non)}, {StringResources.MessageStrings.Message10, If(tendance, oui, non)}}
		For Each paire In profil
			IniFile.WriteIniValue(R(1875662820), paire.Key, paire.Value, Path.Combine(Dossier, MainForm2.CurrentUser.nom & R(1875662838)))
		Next
		Dim aliments As New XmlDocument()
		aliments.AppendChild(aliments.CreateElement("Aliments")).AppendChild(aliments.CreateElement(R(1875658488))).Attributes.Append(aliments.CreateAttribute(R(1875658226))).Value = R(1875664127)
		aliments.Save(Path.Combine(Dossier, R(1875658445)))
		Dim catalogue As New XmlDocument()
		catalogue.AppendChild(catalogue.CreateElement("Activites")).AppendChild(catalogue.CreateElement(R(1875658317)))
		catalogue.Save(Path.Combine(Dossier, R(1875658333)))

		Dim erreur As Exception = Nothing
		Dim surErreur As Threading.ThreadExceptionEventHandler = Sub(s, e) erreur = e.Exception
		AddHandler Application.ThreadException, surErreur
		Form = New MainForm2(MainForm2.CurrentUser)
		Form.Show()
		Application.DoEvents()
		RemoveHandler Application.ThreadException, surErreur
		Assert.Null(erreur)
	End Sub

	Protected Function Ctl(Of T As Control)(ByVal nom As String, Optional ByVal parent As Control = Nothing) As T
		Return CType((If(parent, Form)).Controls.Find(nom, True).Single(), T)
	End Function

	''' <summary>
	''' Runs the action; every window it opens modally is handed to reponse when it is the innermost
	''' one, then closed if still open. Returns those windows in the order they were handled.
	''' </summary>
	Protected Shared Function Modaux(ByVal action As Action, Optional ByVal reponse As Action(Of Form) = Nothing) As List(Of Form)
		Dim avant = Application.OpenForms.Cast(Of Form)().ToList()
		Dim vus As New List(Of Form)
		Dim surRepos As EventHandler = Sub()
			Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault()
			If f Is Nothing OrElse Not f.Visible OrElse avant.Contains(f) OrElse vus.Contains(f) Then Return
			vus.Add(f)
			If reponse IsNot Nothing Then reponse(f)
			If Not f.IsDisposed AndAlso f.Visible Then f.Close()
		End Sub
		AddHandler Application.Idle, surRepos
		Try
			action()
		Finally
			RemoveHandler Application.Idle, surRepos
		End Try
		Return vus
	End Function

	''' <summary>Whether a picture holds a colour (within a few shades), as a chart or pie paints it.</summary>
	Protected Shared Function Contient(ByVal image As Bitmap, ByVal couleur As Color) As Boolean
		For x = 0 To image.Width - 1 Step 2
			For y = 0 To image.Height - 1 Step 2
				Dim p = image.GetPixel(x, y)
				If Math.Abs(CInt(p.R) - couleur.R) + Math.Abs(CInt(p.G) - couleur.G) + Math.Abs(CInt(p.B) - couleur.B) < 30 Then Return True
			Next
		Next
		Return False
	End Function

	''' <summary>The licence flags, set for the test's own call only (Dispose clears them).</summary>
	Protected Shared Sub Licence()
		HardwareIdentity._licenseChecked = True
		HardwareIdentity._licenseValid = True
	End Sub
End Class
