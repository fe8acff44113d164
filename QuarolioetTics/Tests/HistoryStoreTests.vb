''' <summary>The history of the past days through DataSync, on a diary the test writes.</summary>
Public Class HistoryStoreTests
	Inherits StoreTest

	Public Overrides Sub Dispose()
		DataSync.SetPageSize(30)
		MyBase.Dispose()
	End Sub

	<Fact>
	Public Sub HistoryListsThePastDaysNewestFirstWithinThePageSize()
		Dim journal = NouveauJournal(Date.Today.AddDays(-4).ToShortDateString())
		For Each ecart In {-1, -3, -2, 0}
			DietXmlStore.xmlMettreValeurParDefaut(Date.Today.AddDays(ecart).ToShortDateString(), journal)
		Next
		DietXmlStore.xmlAjouterAliment(New Food With {.Name = "Riz", .Calories = 130, .Proteins = 2.7F, .Carbohydrates = 28, .Lipids = 0.3F}, Labels(1), Date.Today.AddDays(-2).ToShortDateString(), 200, 0, journal)
		ActivityXmlStorage.CreateXmlFile(MainForm2.CurrentUser.cheminActiviteXml, True)

		DataSync.SetPageSize(3)
		DataSync.Synchronize(journal, Relu(MainForm2.CurrentUser.cheminActiviteXml))

		Dim jours = MainForm2.HistoryListBox.Items.Cast(Of ActivityItem)().ToArray()
		Assert.Equal({-1, -2, -3}, jours.Select(Function(j) CInt((j.DateC - Date.Today).TotalDays)).ToArray())
		Assert.Equal({0, 260, 0}, jours.Select(Function(j) j.CalorieConso).ToArray())
		Assert.Equal(2000, jours(1).CalorieAuto)
		Assert.Equal(5.4F, jours(1).ProtideConso, 2)
	End Sub
End Class
