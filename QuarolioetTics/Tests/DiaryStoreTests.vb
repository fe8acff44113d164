Imports System.Xml

''' <summary>The diary jobs through DietXmlStore, on a diary the test writes.</summary>
Public Class DiaryStoreTests
	Inherits StoreTest

	Private ReadOnly _jour As String = Date.Today.AddDays(-3).ToShortDateString()
	Private ReadOnly _pomme As New Food With {.Name = "Pomme", .Calories = 52, .Proteins = 0.3F, .Carbohydrates = 12, .Lipids = 0.2F}

	Private Function Bilan(ByVal jour As String) As DisplayMetrics
		Return DietXmlStore.xmlTraverser(Relu(MainForm2.CurrentUser.cheminBolXml), jour)
	End Function

	Private Shared Sub Solde(ByVal b As DisplayMetrics, ByVal calorie As Integer, ByVal protide As Single, ByVal glucide As Single, ByVal lipide As Single)
		Assert.Equal(calorie, b.CaloriesLeft)
		Assert.Equal(protide, b.ProteinsLeft, 2)
		Assert.Equal(glucide, b.CarbohydratesLeft, 2)
		Assert.Equal(lipide, b.LipidsLeft, 2)
	End Sub

	''' <summary>Adds 150 g of apple to the first meal, and shows the entry in the journal tree.</summary>
	Private Function AjouterPomme(ByVal doc As XmlDocument) As TreeNode
		Dim texte = DietXmlStore.xmlAjouterAliment(_pomme, Labels(0), _jour, 150, 0, doc)
		Return MainForm2.NoteTree.Nodes(0).Nodes.Add(texte)
	End Function

	Private Function Entrees(ByVal doc As XmlDocument, ByVal jour As String, ByVal repas As Integer) As String()
		Return DietXmlStore.xmlObtenirNoeudActivites(DietXmlStore.xmlChercherElementJourParJour(jour, doc))(repas).ToArray()
	End Function

	<Fact>
	Public Sub AddedEntryLowersTheDayBalances()
		Dim noeud = AjouterPomme(NouveauJournal(_jour))
		Solde(Bilan(_jour), 2000 - 78, 100 - 0.45F, 250 - 18, 70 - 0.3F)
		Assert.Equal({noeud.Text}, Entrees(Relu(MainForm2.CurrentUser.cheminBolXml), _jour, 0))
		Assert.Equal("Pomme", EntryFactory.GetName(noeud.Text))
		Assert.Equal(150.0F, EntryFactory.GetQuantity(noeud.Text))
	End Sub

	<Fact>
	Public Sub RemovedEntryGivesItsValuesBack()
		Dim doc = NouveauJournal(_jour)
		Dim noeud = AjouterPomme(doc)
		DietXmlStore.xmlRetirerElementDuJour(noeud, _jour, doc)
		doc.Save(MainForm2.CurrentUser.cheminBolXml)
		Solde(Bilan(_jour), 2000, 100, 250, 70)
		Assert.Empty(Entrees(doc, _jour, 0))
		Assert.Empty(MainForm2.NoteTree.Nodes(0).Nodes)
	End Sub

	<Fact>
	Public Sub EntryMovesToAnotherMeal()
		Dim doc = NouveauJournal(_jour)
		Dim noeud = AjouterPomme(doc)
		Assert.True(DietXmlStore.xmlSupprimerElement(noeud, Labels(2), _jour, doc))
		Dim fichier = Relu(MainForm2.CurrentUser.cheminBolXml)
		Assert.Empty(Entrees(fichier, _jour, 0))
		Assert.Equal({noeud.Text}, Entrees(fichier, _jour, 2))
		Assert.Equal(noeud.Text, MainForm2.NoteTree.Nodes(2).Nodes(0).Text)
		Solde(Bilan(_jour), 2000 - 78, 100 - 0.45F, 250 - 18, 70 - 0.3F)
	End Sub

	''' <summary>As MainForm2.ShiftDatesForward copies a meal to the next day.</summary>
	<Fact>
	Public Sub MealIsCopiedToTheNextDay()
		Dim doc = NouveauJournal(_jour)
		AjouterPomme(doc)
		Dim lendemain As String = CDate(_jour).AddDays(1).ToShortDateString()
		DietXmlStore.xmlMettreValeurParDefaut(lendemain, doc)
		For Each entree As TreeNode In MainForm2.NoteTree.Nodes(0).Nodes
			DietXmlStore.xmlAjouterAlimentSansSauvegarde(EntryFactory.FromText(entree.Text), Labels(0), lendemain, 1, doc)
		Next
		doc.Save(MainForm2.CurrentUser.cheminBolXml)
		Assert.Equal(Entrees(doc, _jour, 0), Entrees(Relu(MainForm2.CurrentUser.cheminBolXml), lendemain, 0))
		Solde(Bilan(lendemain), 2000 - 78, 100 - 0.45F, 250 - 18, 70 - 0.3F)
	End Sub

	<Fact>
	Public Sub ResetDayEmptiesTheMealsAndRestoresTheBalances()
		Dim doc = NouveauJournal(_jour)
		AjouterPomme(doc)
		DietXmlStore.xmlAjouterAliment(_pomme, Labels(5), _jour, 100, 0, doc)
		DietXmlStore.xmlReinitialiserJour(_jour, New ActiviteControleur, doc)
		Dim fichier = Relu(MainForm2.CurrentUser.cheminBolXml)
		Assert.Empty(Entrees(fichier, _jour, 0))
		Assert.Empty(Entrees(fichier, _jour, 5))
		Solde(Bilan(_jour), 2000, 100, 250, 70)
		Assert.Empty(MainForm2.NoteTree.Nodes(0).Nodes)
	End Sub
End Class
