''' <summary>The activities of a day through ActivityXmlStorage, on files the test writes.</summary>
Public Class ActivityStoreTests
	Inherits StoreTest

	Private ReadOnly _jour As String = Date.Today.AddDays(-1).ToShortDateString()

	''' <summary>Adds a walk to the day as the activity forms do, and saves both files.</summary>
	Private Function AjouterMarche() As ActivityRecord
		Dim journal = NouveauJournal(_jour)
		ActivityXmlStorage.CreateXmlFile(MainForm2.CurrentUser.cheminActiviteXml, True)
		ActivityXmlStorage.EnsureDayNodeInFile(_jour, MainForm2.CurrentUser.cheminActiviteXml)
		Dim activites = Relu(MainForm2.CurrentUser.cheminActiviteXml)
		Dim marche As New ActivityRecord("Marche rapide", 30, 150, 7.5F, 18.75F, 3.5F, CDate(_jour))
		ActivityXmlStorage.ApplyActivityTotals(marche, _jour, journal, False)
		ActivityXmlStorage.AddActivityEntry(marche, _jour, activites)
		journal.Save(MainForm2.CurrentUser.cheminBolXml)
		activites.Save(MainForm2.CurrentUser.cheminActiviteXml)
		Return marche
	End Function

	<Fact>
	Public Sub AddedActivityCountsInTheDayTotals()
		AjouterMarche()
		Dim jour = ActivityXmlStorage.LoadDayActivities(Relu(MainForm2.CurrentUser.cheminActiviteXml), _jour)
		Dim a = Assert.Single(jour.getListActivitePratiquee())
		Assert.Equal({"Marche rapide", "30"}, {a.Nom, a.Quantite.ToString()})
		Assert.Equal(150, jour.getTotalCalorie())
		Assert.Equal({7.5F, 18.75F, 3.5F}, {jour.getTotalProtide(), jour.getTotalGlucide(), jour.getTotalLipide()})
		Assert.Equal(2150, DietXmlStore.xmlTraverser(Relu(MainForm2.CurrentUser.cheminBolXml), _jour).CaloriesLeft)
	End Sub

	''' <summary>As the Delete key on the activity grid removes it.</summary>
	<Fact>
	Public Sub RemovedActivityLeavesTheDay()
		Dim marche = AjouterMarche()
		ActivityXmlStorage.ApplyActivityTotalsAndSave(marche, _jour, Relu(MainForm2.CurrentUser.cheminBolXml), True)
		ActivityXmlStorage.RemoveActivityEntry(marche.GetLabel(), _jour, Relu(MainForm2.CurrentUser.cheminActiviteXml))
		Dim jour = ActivityXmlStorage.LoadDayActivities(Relu(MainForm2.CurrentUser.cheminActiviteXml), _jour)
		Assert.Empty(jour.getListActivitePratiquee())
		Assert.Equal(0, jour.getTotalCalorie())
		Assert.Equal(2000, DietXmlStore.xmlTraverser(Relu(MainForm2.CurrentUser.cheminBolXml), _jour).CaloriesLeft)
	End Sub
End Class
