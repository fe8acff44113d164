''' <summary>A new profile (MainWindowTest's files) on the food file as the program ships it.</summary>
Public Class NewFoodTests
	Inherits MainWindowTest

	<Fact>
	Public Sub AFoodCreatedFromTheSearchOnTheShippedFoodFileIsAddedToAMeal()
		Dim aliments = Path.Combine(Dossier, R(1875658445))
		File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, R(1875658445)), aliments, True)
		Ouvrir()
		Dim recherche = Champ(Of ChampRecherche)(Fenetre, "_searchField")
		recherche.TextValue = "Kiwi"
		Repondre(DialogResult.Yes)
		Ensuite(Of BudgetEntryForm)(Sub(f)
			BudgetEntryForm.AmountInput.Value = 61
			BudgetEntryForm.CategoryComboBox.SelectedItem = "Fruits"
			f.SaveEntry(f, EventArgs.Empty)
		End Sub)
		Repondre()
		recherche.PictureBoxRechercherClick(recherche, EventArgs.Empty)
		Assert.Equal({"Fruits Kiwi"}, Relu(aliments).GetElementsByTagName(R(1875658401)).Cast(Of Xml.XmlNode)().Select(Function(n) n.ParentNode.Attributes(R(1875658226)).Value & " " & n.InnerText).ToArray())

		' Found now, it goes into the first meal of the day.
		recherche.PictureBoxRechercherClick(recherche, EventArgs.Empty)
		MainForm2.ItemListBox.SelectedIndex = 0
		Ensuite(Of AllocationForm)(Sub(f)
			AllocationForm.PercentBox.Value = 200
			Champ(Of ComboBox)(f, "cbo_Recommander_Consommer").SelectedIndex = 0
			f.OnConfirmClick(f, EventArgs.Empty)
		End Sub)
		Fenetre.OnListMouseEnter(MainForm2.ItemListBox, Nothing)
		ToutFait()
		Dim repas = DietXmlStore.xmlObtenirNoeudActivites(DietXmlStore.xmlChercherElementJourParJour(Aujourdhui.ToShortDateString(), Relu(Utilisateur.cheminBolXml)))(0)
		Assert.Equal({"Kiwi 200"}, repas.Select(Function(t) EntryFactory.GetName(t) & " " & EntryFactory.GetQuantity(t)).ToArray())
	End Sub
End Class
