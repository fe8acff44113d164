Imports System.Xml

''' <summary>The food list and the search field of the main window, through its handlers and dialogs, on a food file written here.</summary>
Public Class FoodListTests
	Inherits FoodWindowTest

	Private Function Liste() As String()
		Return MainForm2.ItemListBox.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
	End Function

	Private Function Aliment(ByVal categorie As String, ByVal nom As String) As XmlElement
		Return Relu().DocumentElement.SelectSingleNode(R(1875658463) & categorie & R(1875658483)).ChildNodes.Cast(Of XmlElement)().Single(Function(e) e.InnerText = nom)
	End Function

	<Fact>
	Public Sub BrowsingShowsACategorysFoodsThenAFoodsValuesPieAndTooltip()
		Ouvrir()
		Choisir("Fruits")
		Assert.Equal({"Fraise", "Pomme"}, Liste())

		Choisir("Pomme")
		Assert.Equal("52", MainForm2.CalorieLabel.Text)
		Assert.Equal({"0,3", "12", "0,2"}, {"_firstValueLabel", "_labelSurplus", "_labelWeight"}.Select(Function(n) Champ(Of Label)(Fenetre, n).Text.Replace(R(1875659979), "")).ToArray())
		Dim camembert = Champ(Of Pie)(Fenetre, "_pieChart")
		Assert.Equal({0.3F, 12.0F, 0.2F}, Champ(Of List(Of PieData))(camembert, "_parts").Select(Function(p) p.Value).ToArray())
		Dim bulles = Champ(Of ToolTip)(Fenetre, "_toolTip")
		Assert.Equal(R(1875660143) & "0,3" & R(1875705289) & "12" & R(1875705314) & "0,2" & R(1875661390), bulles.GetToolTip(camembert))
		Assert.Equal("", bulles.GetToolTip(MainForm2.ItemListBox))

		' The cross beside the list brings the categories back.
		Fenetre.OnClearListClick(Fenetre, EventArgs.Empty)
		Assert.Equal({"Fruits", "Legumes", R(1875664127)}, Liste())
	End Sub

	<Fact>
	Public Sub SearchingInTheModeChosenFindsTheFoodsOrOffersToCreateOne()
		Ouvrir()
		Dim recherche = Champ(Of ChampRecherche)(Fenetre, "_searchField")
		Repondre(Sub() recherche.PictureBoxParametreClick(recherche, EventArgs.Empty),
			Sub(f)
				Champ(Of ComboBoxBorder)(f, "ComboBoxBorder1").SelectedIndex = 1
				CType(f, SearchModeForm).OnOkClicked(f, EventArgs.Empty)
			End Sub)
		Assert.Equal(ChampRecherche.Parametres.COMMENCANT, recherche.ParametreValue)

		' "ar" is inside Carotte, but no food starts with it: the window offers to create one, here declined.
		recherche.TextValue = "ar"
		Assert.Equal({R(1875700160)}, Repondre(Sub() recherche.PictureBoxRechercherClick(recherche, EventArgs.Empty), Non))
		Assert.Empty(Liste())

		recherche.TextValue = "car"
		recherche.PictureBoxRechercherClick(recherche, EventArgs.Empty)
		Assert.Equal({"Carotte"}, Liste())
		Choisir("Carotte")
		Assert.Equal(R(1875640671) & "Legumes", Champ(Of ToolTip)(Fenetre, "_toolTip").GetToolTip(MainForm2.ItemListBox))
		Assert.Equal({"Carotte"}, AlimentsDe("Legumes"))
	End Sub

	<Fact>
	Public Sub AFoodTheSearchDoesNotFindIsCreatedWithItsPieOnceItHasAName()
		Ouvrir()
		Dim recherche = Champ(Of ChampRecherche)(Fenetre, "_searchField")
		recherche.TextValue = "Kiwi"
		Dim saisie As Action(Of Form) =
			Sub(f)
				Dim fiche = CType(f, BudgetEntryForm)
				Assert.Equal("Kiwi", BudgetEntryForm.NameTextBox.Text)
				BudgetEntryForm.NameTextBox.Text = ""
				fiche.SaveEntry(f, EventArgs.Empty)
				BudgetEntryForm.NameTextBox.Text = "kiwi"
				BudgetEntryForm.AmountInput.Value = 61
				BudgetEntryForm.FirstShareInput.Value = 1.1D
				BudgetEntryForm.SecondShareInput.Value = 15
				BudgetEntryForm.ThirdShareInput.Value = 0.5D
				BudgetEntryForm.RateInput.Value = 75
				BudgetEntryForm.CategoryComboBox.SelectedItem = "Fruits"
				Assert.Equal({1.1F, 15.0F, 0.5F}, Champ(Of List(Of PieData))(Champ(Of Pie)(f, "pieCommon"), "_parts").Select(Function(p) p.Value).ToArray())
				fiche.SaveEntry(f, EventArgs.Empty)
			End Sub
		Dim messages = Repondre(Sub() recherche.PictureBoxRechercherClick(recherche, EventArgs.Empty), Oui, saisie, Ok, Ok)

		' The empty name gets the form's message and saves nothing; the named food is saved.
		Assert.Equal({R(1875700160), R(1875664201), R(1875664169)}, messages)
		Assert.Equal({"Pomme", "Fraise", "Kiwi"}, AlimentsDe("Fruits"))
		Dim kiwi = Aliment("Fruits", "Kiwi")
		Assert.Equal({"61", "1,1", "15", "0,5", "75"}, {1875658116, 1875658735, 1875658745, 1875658635, 1875658412}.Select(Function(id) kiwi.GetAttribute(R(id))).ToArray())
	End Sub

	<Fact>
	Public Sub EditingAFoodFromItsMenuRewritesItInTheFile()
		Ouvrir()
		Choisir("Fruits")
		Choisir("Pomme")
		Repondre(Sub() MainForm2.ItemListBox.ContextMenuStrip.Items("_editMenuItem").PerformClick(),
			Sub(f)
				Champ(Of TextBoxBorder)(f, "PartTextBoxBorder1").Text = "Pomme verte"
				Champ(Of NumericUpDownBorder)(f, "NumNBStockIngredient").Value = 48
				Champ(Of NumericUpDownBorder)(f, "NumNBMoyenneIngredient").Value = 11.5D
				CType(f, PieSettingsForm).SaveButtonClick(f, EventArgs.Empty)
			End Sub, Ok)

		Assert.Equal({"Fraise", "Pomme verte"}, Liste())
		Assert.Equal("48", MainForm2.CalorieLabel.Text)
		Dim pomme = Aliment("Fruits", "Pomme verte")
		Assert.Equal({"48", "0,3", "11,5", "0,2", "150"}, {1875658116, 1875658735, 1875658745, 1875658635, 1875658412}.Select(Function(id) pomme.GetAttribute(R(id))).ToArray())
	End Sub

	<Fact>
	Public Sub MovingAFoodPutsItInTheCategoryChosen()
		Ouvrir()
		Choisir("Fruits")
		Choisir("Fraise")
		Repondre(Sub() MainForm2.ItemListBox.ContextMenuStrip.Items("_menuItemTags").PerformClick(),
			Sub(f)
				' Neither the food's own category nor the recipes category is offered.
				Dim choix = Champ(Of ComboBoxBorder)(f, "cmbs")
				Assert.Equal({"Legumes"}, choix.Items.Cast(Of String)().ToArray())
				CType(f, DeleteProfileForm).DeleteProfile(f, EventArgs.Empty)
			End Sub, Ok)

		Assert.Equal({"Pomme"}, Liste())
		Assert.Equal({"Pomme"}, AlimentsDe("Fruits"))
		Assert.Equal({"Carotte", "Fraise"}, AlimentsDe("Legumes"))
		Assert.Equal("30", Aliment("Legumes", "Fraise").GetAttribute(R(1875658116)))
	End Sub

	<Fact>
	Public Sub DeletingFromTheListRemovesTheFoodOrTheRecipe()
		Ouvrir()
		Choisir("Fruits")
		Choisir("Pomme")
		Fenetre.OnItemListKeyDown(MainForm2.ItemListBox, New KeyEventArgs(Keys.Delete))
		Assert.Equal({"Fraise"}, Liste())
		Assert.Equal({"Fraise"}, AlimentsDe("Fruits"))

		' A recipe is listed as a food of the recipes category; it goes by its name.
		Fenetre.OnClearListClick(Fenetre, EventArgs.Empty)
		Choisir(R(1875664127))
		Choisir("Salade")
		MainForm2.ItemListBox.ContextMenuStrip.Items("_deleteEntryMenuItem").PerformClick()
		Assert.Empty(Liste())
		Assert.Empty(FoodDataStore.LoadRecipes(Relu()))
		Assert.Empty(Champ(Of ComboBoxBorder)(Fenetre, "_comboBoxSearch").Items)
	End Sub

	<Fact>
	Public Sub RenamingACategoryRenamesItInTheListsAndTheFile()
		Ouvrir()
		MainForm2.ItemListBox.SelectedItem = "Legumes"
		Dim messages = Repondre(Sub() MainForm2.ItemListBox.ContextMenuStrip.Items("_contextMenuItem").PerformClick(),
			Sub(f)
				Champ(Of TextBoxBorder)(f, "nouveauLibelle").Text = "Legumes verts"
				CType(f, EditNameDialog).OnConfirmClick(f, EventArgs.Empty)
			End Sub, Ok)

		Assert.Equal({"Fruits", "Legumes verts", R(1875664127)}, Liste())
		Assert.Contains("Legumes verts", MainForm2.CategoryListBox.Items.Cast(Of String)())
		Assert.Equal({"Fruits", "Legumes verts", R(1875664127)}, Relu().DocumentElement.ChildNodes.Cast(Of XmlElement)().Select(Function(e) e.GetAttribute(R(1875658226))).ToArray())
		Assert.Equal({"Carotte"}, AlimentsDe("Legumes verts"))

		' The recipes category keeps its name.
		MainForm2.ItemListBox.SelectedItem = R(1875664127)
		Assert.Equal({R(1875705742)}, Repondre(Sub() Fenetre.OnItemEditClick(Fenetre, EventArgs.Empty), Ok))
	End Sub

	''' <summary>The food search of the second list shows foods there, so that list has no category to rename.</summary>
	<Fact>
	Public Sub RenamingACategoryWhileTheSecondListShowsASearchRenamesTheOthers()
		Ouvrir()
		Dim recherche = Champ(Of ChampRecherche)(Fenetre, "_searchFieldFood")
		recherche.TextValue = "car"
		recherche.PictureBoxRechercherClick(recherche, EventArgs.Empty)
		MainForm2.ItemListBox.SelectedItem = "Legumes"
		Repondre(Sub() Fenetre.OnItemEditClick(Fenetre, EventArgs.Empty),
			Sub(f)
				Champ(Of TextBoxBorder)(f, "nouveauLibelle").Text = "Legumes verts"
				CType(f, EditNameDialog).OnConfirmClick(f, EventArgs.Empty)
			End Sub, Ok)

		Assert.Equal({"Fruits", "Legumes verts", R(1875664127)}, Liste())
		Assert.Equal({"Carotte"}, MainForm2.CategoryListBox.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
		Assert.Equal({"Carotte"}, AlimentsDe("Legumes verts"))
	End Sub

	''' <summary>Saving the order ends the program (OpenWebsiteAndExit), so the test stops before it.</summary>
	<Fact>
	Public Sub TheCategoryOrderDialogListsTheFilesCategoriesAndKeepsTheChoiceInTheProfile()
		Ouvrir()
		Repondre(Sub() MainForm2.ItemListBox.ContextMenuStrip.Items("_menuItemSort").PerformClick(),
			Sub(f)
				Dim liste = Champ(Of ListBox)(f, "lstCategories")
				Assert.Equal({"Fruits", "Legumes", R(1875664127)}, liste.Items.Cast(Of String)().ToArray())
				Champ(Of CheckBox)(f, "chkUseDefault").Checked = False
				liste.SelectedIndex = 1
				CType(f, MealOrderForm).MoveItemUp(f, EventArgs.Empty)
				Assert.Equal({"Legumes", "Fruits", R(1875664127)}, liste.Items.Cast(Of String)().ToArray())
				f.Close()
			End Sub)

		Dim valeur As String = Nothing
		IniFile.ReadIniValue(R(1875662820), StringResources.MessageStrings.Message06, String.Empty, valeur, Path.Combine(Dossier, "Test" & R(1875662838)))
		Assert.Equal(R(1875671044), valeur)
	End Sub
End Class
