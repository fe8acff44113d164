Imports System.ComponentModel
Imports System.Reflection
Imports System.Xml

''' <summary>
''' Base of the food and recipe tests: the main window opened for a profile whose files, and the
''' food file, are written in the temporary folder; the dialogs the handlers open are answered by
''' the test.
''' </summary>
<Collection("MainForm2")>
Public MustInherit Class FoodWindowTest
	Inherits DataFileTest

	Private ReadOnly _dataFolder As String = MainForm2.DataFolder
	Private ReadOnly _applicationFolder As String = AppPaths.ApplicationFolder
	Protected ReadOnly Fichier As String = Path.Combine(Dossier, R(1875658445))
	Friend Fenetre As MainForm2

	Protected Sub New()
		' Both name the executable's folder in the program.
		MainForm2.DataFolder = Dossier
		AppPaths.ApplicationFolder = Dossier
	End Sub

	Public Overrides Sub Dispose()
		If Fenetre IsNot Nothing Then Fenetre.Dispose()
		MainForm2.DataFolder = _dataFolder
		AppPaths.ApplicationFolder = _applicationFolder
		MyBase.Dispose()
	End Sub

	''' <summary>The food file: two categories of foods, and the recipes category with one recipe or none.</summary>
	Protected Sub EcrireAliments(ByVal avecRecette As Boolean)
		Dim doc As New XmlDocument
		doc.LoadXml("<" & R(1875658705) & "/>")
		Dim categories As New Dictionary(Of String, String()) From {
			{"Fruits", {"Pomme;52;0,3;12;0,2;150", "Fraise;30;1;8;0,3;0"}},
			{"Legumes", {"Carotte;41;0,9;10;0,2;60"}},
			{R(1875664127), {}}}
		For Each categorie In categories
			Dim element = doc.CreateElement(R(1875658488))
			element.SetAttribute(R(1875658226), categorie.Key)
			For Each ligne In categorie.Value
				Dim valeurs = ligne.Split(";"c)
				Dim aliment = doc.CreateElement(R(1875658401))
				For i = 1 To 5
					aliment.SetAttribute(R({1875658116, 1875658735, 1875658745, 1875658635, 1875658412}(i - 1)), valeurs(i))
				Next
				aliment.InnerText = valeurs(0)
				element.AppendChild(aliment)
			Next
			doc.DocumentElement.AppendChild(element)
		Next
		doc.Save(Fichier)
		If avecRecette Then
			FoodDataStore.AddRecipe(New Catalog("Salade", 250, New BindingList(Of ActivityItem2) From {
				New ActivityItem2("Pomme", 200, 104, 0.6F, 24, 0.4F), New ActivityItem2("Carotte", 50, 20, 0.45F, 5, 0.1F)}), Relu())
		End If
	End Sub

	''' <summary>Writes the profile and the food file, then opens the main window as the profile chooser does.</summary>
	Protected Sub Ouvrir(Optional ByVal avecRecette As Boolean = True)
		EcrireAliments(avecRecette)
		Dim utilisateur As New Utilisateur("Test") With {.nom = "Test",
			.cheminBolXml = Path.Combine(Dossier, "journal.xml"), .cheminActiviteXml = Path.Combine(Dossier, "activites.xml"),
			.cheminPoids = Path.Combine(Dossier, "poids.xml")}
		For Each chemin In {utilisateur.cheminBolXml, utilisateur.cheminActiviteXml, utilisateur.cheminPoids}
			File.WriteAllText(chemin, "<Racine/>")
		Next
		File.WriteAllText(Path.Combine(Dossier, R(1875658333)), "<Racine><" & R(1875658317) & "/></Racine>")
		Dim m = GetType(StringResources.MessageStrings)
		Dim profil = "[" & R(1875662820) & "]" & vbLf & String.Join(vbLf,
			{"Message24=" & StringResources.ButtonCaptions.CaptionOne, "Message21=" & R(1875657028), "Message22=70", "Message19=80",
			 "Message02=78", "Message20=180", "Message15=1800", "Message16=90", "Message17=200", "Message18=60", "Message23=1",
			 "Message30=" & R(1875665817), "Message31=" & R(1875665630), "Message33=1", "Message32=1600",
			 "Message12=" & Date.Now.ToShortDateString()}.Select(Function(l) CStr(m.GetField(l.Split("="c)(0)).GetValue(Nothing)) & "=" & l.Split("="c)(1)))
		File.WriteAllText(Path.Combine(Dossier, "Test" & R(1875662838)), profil & vbLf)
		Fenetre = New MainForm2(utilisateur)
		Fenetre.Show()
		Application.DoEvents()
	End Sub

	Protected Function Relu() As XmlDocument
		Dim doc As New XmlDocument
		doc.Load(Fichier)
		Return doc
	End Function

	''' <summary>The names of the foods of a category, in the food file.</summary>
	Protected Function AlimentsDe(ByVal categorie As String) As String()
		Return Relu().DocumentElement.SelectSingleNode(R(1875658463) & categorie & R(1875658483)).ChildNodes.Cast(Of XmlElement)() _
			.Select(Function(e) If(categorie = R(1875664127), e.GetAttribute(R(1875658226)), e.InnerText)).ToArray()
	End Function

	''' <summary>A field or property of a window or control, whatever its access, by the name the code gives it.</summary>
	Protected Shared Function Champ(Of T)(ByVal objet As Object, ByVal nom As String) As T
		Dim drapeaux = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase
		Dim type = objet.GetType()
		Do
			Dim propriete = type.GetProperty(nom, drapeaux)
			If propriete IsNot Nothing Then Return CType(propriete.GetValue(objet), T)
			Dim membre = type.GetField(nom, drapeaux)
			If membre IsNot Nothing Then Return CType(membre.GetValue(objet), T)
			type = type.BaseType
		Loop
	End Function

	''' <summary>Selects an item of the food list, as a click does, and runs the list's Click handler.</summary>
	Protected Sub Choisir(ByVal texte As String)
		MainForm2.ItemListBox.SelectedIndex = MainForm2.ItemListBox.FindStringExact(texte)
		Fenetre.ListItemSelected(MainForm2.ItemListBox, EventArgs.Empty)
	End Sub

	''' <summary>
	''' Runs the action while a timer hands each modal window it opens, in turn, to the next answer,
	''' which must close it; returns the texts of the message boxes among them.
	''' </summary>
	Protected Shared Function Repondre(ByVal action As Action, ByVal ParamArray reponses As Action(Of Form)()) As List(Of String)
		Dim suivantes As New Queue(Of Action(Of Form))(reponses)
		Dim vues As New List(Of Form)
		Dim messages As New List(Of String)
		Dim erreur As Exception = Nothing
		' Mono's timers do not tick again while their handler runs, so each answer gets a new timer
		' for the dialogs it opens in turn.
		Dim surveiller As Func(Of Timer) = Nothing
		surveiller = Function()
			Dim minuterie As New Timer With {.Interval = 20}
			AddHandler minuterie.Tick,
				Sub()
					For Each dialogue In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not vues.Contains(f)).ToArray()
						vues.Add(dialogue)
						Dim texte = dialogue.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
						If texte IsNot Nothing Then messages.Add(CStr(texte.GetValue(dialogue)))
						Using imbriquee = surveiller()
							Try
								suivantes.Dequeue()(dialogue)
							Catch ex As Exception
								If erreur Is Nothing Then erreur = ex
								dialogue.Close()
							End Try
						End Using
					Next
				End Sub
			minuterie.Start()
			Return minuterie
		End Function
		Using surveiller()
			action()
		End Using
		If erreur IsNot Nothing Then Throw New InvalidOperationException("Réponse en échec", erreur)
		Assert.Empty(suivantes)
		Return messages
	End Function

	Protected Shared ReadOnly Ok As Action(Of Form) = Sub(f) f.Close()
	Protected Shared ReadOnly Oui As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
	Protected Shared ReadOnly Non As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No

End Class
