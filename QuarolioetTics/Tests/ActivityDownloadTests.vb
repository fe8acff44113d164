''' <summary>The activity list download (WeightListForm) against the stand-in of the maker's server, which publishes the list.</summary>
<Collection("MainForm2")>
Public Class ActivityDownloadTests
	Inherits DataFileTest

	Private ReadOnly _dataFolder As String = MainForm2.DataFolder
	Private ReadOnly _user As Utilisateur = MainForm2.CurrentUser

	Public Sub New()
		MainForm2.DataFolder = Dossier
		MainForm2.CurrentUser = New Utilisateur("Lea") With {.unitePoids = R(1875665817)}
		File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, R(1875658333)), Path.Combine(Dossier, R(1875658333)))
	End Sub

	Public Overrides Sub Dispose()
		Control.CheckForIllegalCrossThreadCalls = False
		MainForm2.DataFolder = _dataFolder
		MainForm2.CurrentUser = _user
		MyBase.Dispose()
	End Sub

	''' <summary>The list published by the server, as the local activity list holds its entries.</summary>
	Private Shared Sub Publish(ByVal fichier As String, ByVal ParamArray activites As String())
		Dim doc As New Xml.XmlDocument()
		doc.AppendChild(doc.CreateElement("Activites")).AppendChild(doc.CreateElement(R(1875658317)))
		For Each activite In activites
			Dim entree = doc.CreateElement(R(1875658401))
			entree.SetAttribute(R(1875658116), activite.Split("="c)(1))
			entree.InnerText = activite.Split("="c)(0)
			doc.DocumentElement.FirstChild.AppendChild(entree)
		Next
		Using ecrivain As New StreamWriter(fichier, False, Text.Encoding.GetEncoding(28605))
			doc.Save(ecrivain)
		End Using
	End Sub

	''' <summary>
	''' The refresh lists the published activities that the local list lacks, with their values. The list is filled on
	''' the window's thread: a window touched from the download's thread throws here, and nothing is listed.
	''' </summary>
	<Fact>
	Public Sub TheDownloadListsThePublishedActivitiesNotYetLocal()
		Control.CheckForIllegalCrossThreadCalls = True
		FoodDataStore.AddDiaryEntryToFile(New DiaryEntry With {.Name = "marche", .Calories = 250})
		Dim site = Path.Combine(Dossier, "site")
		Directory.CreateDirectory(site)
		Publish(Path.Combine(site, New Uri(R(1875651775)).Segments.Last()), "marche=250", "natation=480", "vélo=350")

		Using server As New StandInServer(site), form As New WeightListForm()
			form.Show()
			form.OnRefreshClick(Nothing, EventArgs.Empty)
			Assert.True(StandInServer.Until(Function() form.ListView1.Items.Count > 0), "nothing listed")
			Assert.Equal({"Natation|480", "Vélo|350"}, form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "|" & i.SubItems(1).Text))
		End Using
	End Sub
End Class
