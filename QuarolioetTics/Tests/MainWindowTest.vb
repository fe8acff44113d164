Imports System.Reflection
Imports M = Quarolio_et_Tics.StringResources.MessageStrings

''' <summary>
''' Base of the activity and weight tests: a profile of 80 kg and 170 cm written in the temporary
''' folder with its journal, activity and weights files, the activity catalogue (Marche 1,8 and the
''' favourite Natation 3,5), and the main window opened on them. The modal windows a handler opens
''' are driven, in the order given, by the steps of Ensuite and Repondre.
''' </summary>
<Collection("MainForm2")>
Public MustInherit Class MainWindowTest
	Inherits DataFileTest

	Protected Const Nom As String = "Lea"
	Protected ReadOnly Aujourdhui As Date = Date.Today
	Friend Fenetre As MainForm2
	Protected ReadOnly Utilisateur As New Utilisateur(Nom)

	Private ReadOnly _dossierDonnees As String = MainForm2.DataFolder
	Private ReadOnly _dossierProgramme As String = AppPaths.ApplicationFolder
	Private ReadOnly _licence As Boolean() = {HardwareIdentity._licenseChecked, HardwareIdentity._licenseValid}
	Private ReadOnly _etapes As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
	Private ReadOnly _attente As New Diagnostics.Stopwatch()
	Private ReadOnly _inattendues As New List(Of String)
	Private _derniere As Form
	Private WithEvents _minuterie As New Timer With {.Interval = 20}

	Protected Sub New()
		MainForm2.DataFolder = Dossier
		AppPaths.ApplicationFolder = Dossier
		Utilisateur.cheminBolXml = Path.Combine(Dossier, "journal.xml")
		Utilisateur.cheminActiviteXml = Path.Combine(Dossier, "activites.xml")
		Utilisateur.cheminPoids = Path.Combine(Dossier, "poids.xml")
		DietXmlStore.creerFichierXml(Utilisateur.cheminBolXml, True)
		ActivityXmlStorage.CreateXmlFile(Utilisateur.cheminActiviteXml, True)
		MeasurementFile.SaveRecords(New List(Of WeightEntry), Utilisateur.cheminPoids)
		File.WriteAllText(Path.Combine(Dossier, R(1875658445)), "<Aliments><" & R(1875658488) & " Nom=""" & R(1875664127) & """ /></Aliments>")
		File.WriteAllText(Catalogue, "<Activites><" & R(1875658317) & ">" &
			"<Activite Calorie=""1,8"">Marche</Activite>" &
			"<Activite Calorie=""3,5"" " & R(1875658488) & "=""" & R(1875658353) & """>Natation</Activite>" &
			"</" & R(1875658317) & "></Activites>")
		Profil(R(1875665817), R(1875665630), "170", "80")
	End Sub

	Public Overrides Sub Dispose()
		_minuterie.Dispose()
		RemoveHandler Application.ThreadException, AddressOf Erreur
		If Fenetre IsNot Nothing Then
			Fenetre.Close()
			Fenetre.Dispose()
		End If
		HardwareIdentity._licenseChecked = _licence(0)
		HardwareIdentity._licenseValid = _licence(1)
		MainForm2.DataFolder = _dossierDonnees
		AppPaths.ApplicationFolder = _dossierProgramme
		MyBase.Dispose()
	End Sub

	Protected ReadOnly Property Catalogue As String
		Get
			Return Path.Combine(Dossier, R(1875658333))
		End Get
	End Property

	Protected ReadOnly Property FichierProfil As String
		Get
			Return Path.Combine(Dossier, Nom & R(1875662838))
		End Get
	End Property

	''' <summary>The profile INI as the wizard writes it: allowance 2000 kcal, activities counted in the day's balance.</summary>
	Protected Sub Profil(ByVal unitePoids As String, ByVal uniteTaille As String, ByVal taille As String, ByVal poids As String)
		Dim v = Function(cle As String, valeur As String) cle & "=" & valeur
		File.WriteAllLines(FichierProfil, {"[" & R(1875662820) & "]", v(M.Message24, StringResources.ButtonCaptions.CaptionOne),
			v(M.Message21, R(1875657028)), v(M.Message22, "70"), v(M.Message19, poids), v(M.Message02, poids), v(M.Message20, taille),
			v(M.Message15, "2000"), v(M.Message16, "100"), v(M.Message17, "250"), v(M.Message18, "70"), v(M.Message13, "04/05/1990"),
			v(M.Message23, "1"), v(M.Message30, unitePoids), v(M.Message31, uniteTaille), v(M.Message33, "0"), v(M.Message32, "1600"),
			v(M.Message12, Aujourdhui.ToShortDateString())})
	End Sub

	Protected Function LireProfil(ByVal cle As String) As String
		Dim valeur As String = Nothing
		IniFile.ReadIniValue(R(1875662820), cle, String.Empty, valeur, FichierProfil)
		Return valeur
	End Function

	Protected Sub Ouvrir()
		Fenetre = New MainForm2(Utilisateur)
		Fenetre.Show()
		Application.DoEvents()
		AddHandler Application.ThreadException, AddressOf Erreur
		_attente.Start()
		_minuterie.Start()
	End Sub

	Protected Shared Sub VersionComplete()
		HardwareIdentity._licenseChecked = True
		HardwareIdentity._licenseValid = True
	End Sub

	''' <summary>The next modal window of type T gets this action (posted, so a message box it opens is driven too).</summary>
	Protected Sub Ensuite(Of T As Form)(ByVal action As Action(Of T))
		Ensuite(GetType(T).Name, Sub(f) action(CType(f, T)))
	End Sub

	''' <summary>The same for a window of the framework, named by its class (MessageBoxForm, DialogForm of the file dialogs).</summary>
	Protected Sub Ensuite(ByVal classe As String, ByVal action As Action(Of Form))
		_etapes.Enqueue(New KeyValuePair(Of String, Action(Of Form))(classe, Sub(f)
			Try
				action(f)
			Catch ex As Exception
				_inattendues.Add(ex.ToString())
			End Try
		End Sub))
	End Sub

	''' <summary>The next message box is answered with this result.</summary>
	Protected Sub Repondre(Optional ByVal resultat As DialogResult = DialogResult.OK)
		Ensuite("MessageBoxForm", Sub(f) f.DialogResult = resultat)
	End Sub

	''' <summary>Every step was taken and no other window had to be closed.</summary>
	Protected Sub ToutFait()
		Assert.Equal(New String() {}, _inattendues.Concat(_etapes.Select(Function(e) e.Key)).ToArray())
	End Sub

	Private Sub Erreur(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
		_inattendues.Add(e.Exception.ToString())
	End Sub

	Private Sub Avancer(ByVal sender As Object, ByVal e As EventArgs) Handles _minuterie.Tick
		Dim dessus = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
		If dessus Is Nothing OrElse dessus Is Fenetre Then Return
		If dessus IsNot _derniere AndAlso _etapes.Count > 0 AndAlso dessus.GetType().Name = _etapes.Peek().Key Then
			_derniere = dessus
			dessus.BeginInvoke(_etapes.Dequeue().Value, dessus)
			_attente.Restart()
		ElseIf _attente.ElapsedMilliseconds > 5000 Then
			_inattendues.Add(dessus.GetType().Name)
			dessus.Close()
			_attente.Restart()
		End If
	End Sub

	''' <summary>A control or member of a window that its class keeps private (a WithEvents field is a property).</summary>
	Protected Shared Function Champ(Of T)(ByVal objet As Object, ByVal nom As String) As T
		Const Tous = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
		Dim f = objet.GetType().GetField(nom, Tous)
		Return CType(If(f IsNot Nothing, f.GetValue(objet), objet.GetType().GetProperty(nom, Tous).GetValue(objet)), T)
	End Function

	Protected Shared Function Controles(ByVal parent As Control) As IEnumerable(Of Control)
		Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controles(c)))
	End Function

	Protected Shared Function Relu(ByVal chemin As String) As Xml.XmlDocument
		Dim doc As New Xml.XmlDocument
		doc.Load(chemin)
		Return doc
	End Function

	''' <summary>The element of a day in a journal or activity file.</summary>
	Protected Shared Function Jour(ByVal doc As Xml.XmlDocument, ByVal d As Date) As Xml.XmlElement
		Return doc.DocumentElement(R(1875657767) & d.ToShortDateString().Replace(R(1875657775), ""))
	End Function

	''' <summary>The activities logged on a day, as their stored labels.</summary>
	Protected Function Activites(ByVal d As Date) As String()
		Dim j = Jour(Relu(Utilisateur.cheminActiviteXml), d)
		If j Is Nothing Then Return {}
		Return j(R(1875658716)).ChildNodes.Cast(Of Xml.XmlNode)().Select(Function(n) n.InnerText).ToArray()
	End Function

	''' <summary>The kcal balance of a day in the journal (allowance plus activities).</summary>
	Protected Function Bilan(ByVal d As Date) As Integer
		Return CInt(Jour(Relu(Utilisateur.cheminBolXml), d)(R(1875658116)).InnerText)
	End Function
End Class
