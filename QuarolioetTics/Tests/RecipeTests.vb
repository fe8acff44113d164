Imports System.Xml

''' <summary>The recipes ("repas types") of the main window, through its handlers and dialogs, on a food file written here.</summary>
Public Class RecipeTests
	Inherits FoodWindowTest

	''' <summary>PieSplitForm's answer: the quantity in grams, confirmed.</summary>
	Private Shared Function Portion(ByVal grammes As Decimal) As Action(Of Form)
		Return Sub(f)
			Champ(Of NumericUpDownBorder)(f, "labelServingSizeGf").Value = grammes
			CType(f, PieSplitForm).ConfirmClick(f, EventArgs.Empty)
		End Sub
	End Function

	Private Shared Function Lignes(ByVal grille As DataGridView) As String()
		Return grille.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join(";", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.FormattedValue)))).ToArray()
	End Function

	Private Function Recette(ByVal nom As String) As Catalog
		Return FoodDataStore.LoadRecipes(Relu()).Single(Function(c) c.Name = nom)
	End Function

	<Fact>
	Public Sub ARecipeIsBuiltSavedRenamedReloadedAndExportedOnTheRecipeTab()
		Ouvrir(avecRecette:=False)
		Dim boutons = Champ(Of ToolStrip)(Fenetre, "_toolStrip1").Items
		Champ(Of TextBoxBorder)(Fenetre, "_textBoxNomRecette").Text = "Salade de fruits"
		Dim recherche = Champ(Of ChampRecherche)(Fenetre, "_searchFieldFood")
		recherche.PictureBoxRechercherClick(recherche, EventArgs.Empty)
		For Each ingredient In {"Pomme;200", "Fraise;100", "Carotte;50"}
			MainForm2.CategoryListBox.SelectedIndex = MainForm2.CategoryListBox.FindStringExact(ingredient.Split(";"c)(0))
			Repondre(Sub() Fenetre.AddButton.PerformClick(), Portion(CDec(ingredient.Split(";"c)(1))))
		Next
		Fenetre.FoodGrid.CurrentCell = Fenetre.FoodGrid.Rows(2).Cells(0)
		Fenetre.DeleteButton.PerformClick()
		Assert.Equal({"Pomme;200;104", "Fraise;100;30"}, Lignes(Fenetre.FoodGrid))
		Repondre(Sub() Fenetre.EditButton.PerformClick(),
			Sub(f)
				Assert.Equal("134", CType(f, StatisticsForm)._headlineValue.Text)
				f.Close()
			End Sub)

		' Saving asks the recipe's quantity.
		Repondre(Sub() boutons("_toolStripButton3").PerformClick(),
			Sub(f)
				Dim quantite = Champ(Of NumericUpDownBorder)(f, "NumericUpDownBorder1")
				quantite.Value = 300
				CType(f, DecimalValueForm).OnOkClicked(f, EventArgs.Empty)
			End Sub)
		Dim salade = Recette("Salade de fruits")
		Assert.Equal(300.0F, salade.Weight)
		Assert.Equal({"Pomme", "Fraise"}, salade.Items.Select(Function(i) i.Nom).ToArray())
		Assert.Equal({"Salade de fruits"}, Champ(Of ComboBoxBorder)(Fenetre, "_comboBoxSearch").Items.Cast(Of Catalog)().Select(Function(c) c.Name).ToArray())
		' Without a licence a second recipe is refused.
		Assert.Equal({R(1875660896)}, Repondre(Sub() boutons("_toolStripButton3").PerformClick(), Ok))

		' The existing recipe, chosen in the combo, is renamed, then reloaded from the file after an unsaved addition.
		Dim existante = Champ(Of ToggleButton)(Fenetre, "_filterToggle")
		Dim choix = Champ(Of ComboBoxBorder)(Fenetre, "_comboBoxSearch")
		existante.Checked = True
		choix.SelectedIndex = 0
		Fenetre.OnFilterToggleChanged(existante, EventArgs.Empty)
		Assert.Equal(2, Fenetre.FoodGrid.Rows.Count)
		Assert.False(Fenetre.AddButton.Available)
		Repondre(Sub() Fenetre.OnMealEditorClick(Fenetre, EventArgs.Empty),
			Sub(f)
				Champ(Of TextBoxBorder)(f, "nouveauLibelle").Text = "Salade ete"
				CType(f, EditValueDialog).OnConfirmClick(f, EventArgs.Empty)
			End Sub)
		Assert.Equal(300.0F, Recette("Salade ete").Weight)
		choix.SelectedIndex = 0
		Fenetre.OnFilterToggleChanged(choix, EventArgs.Empty)
		MainForm2.CategoryListBox.SelectedIndex = MainForm2.CategoryListBox.FindStringExact("Carotte")
		Repondre(Sub() Fenetre.OnEditClicked(Fenetre, EventArgs.Empty), Portion(50))
		Assert.Equal(3, Fenetre.FoodGrid.Rows.Count)
		boutons("_toolStripButton1").PerformClick()
		Assert.Equal({"Pomme;200;104", "Fraise;100;30"}, Lignes(Fenetre.FoodGrid))

		Dim csv = Path.Combine(Dossier, "salade.csv")
		Repondre(Sub() boutons("_toolStripButton2").PerformClick(),
			Sub(f)
				Dim nom = f.Controls.Cast(Of Control)().OfType(Of ComboBox)().Single(Function(c) c.Text = R(1875705791) & "Salade ete")
				nom.Text = csv
				CType(f.AcceptButton, Button).PerformClick()
			End Sub)
		Assert.Equal({"Salade ete", "Pomme;200;104;0,6;24;0,4", "Fraise;100;30;1;8;0,3", "Salade ete;300;134;1,6;32;0,7"}, File.ReadAllLines(csv))

		' Back to a new recipe: the tab is empty again.
		Dim nouvelle = Champ(Of ToggleButton)(Fenetre, "_filterToggleAll")
		nouvelle.Checked = True
		Fenetre.OnFilterToggleChanged(nouvelle, EventArgs.Empty)
		Assert.Equal(0, Fenetre.FoodGrid.Rows.Count)
		Assert.True(Fenetre.AddButton.Available)
	End Sub

	<Fact>
	Public Sub TheFoodDatabaseWindowBuildsARecipeFromTheFoodFileAndSavesIt()
		Ouvrir(avecRecette:=False)
		Dim ajouter150g As Action(Of Form) =
			Sub(f)
				Champ(Of NumericUpDownBorder)(f, "NumericUpDownBorder1").Value = 150
				CType(f, AddFoodForm).AddEntry(f, EventArgs.Empty)
			End Sub
		Repondre(Sub() Champ(Of ToolStripMenuItem)(Fenetre, "_menuItemFavorites").PerformClick(),
			Sub(f)
				Dim fenetre = CType(f, CatalogForm)
				CatalogForm.ListBox6.SelectedItem = "Fruits"
				Assert.Equal({"Fraise", "Pomme"}, CatalogForm.ListBox6.Items.Cast(Of Food)().Select(Function(a) a.Name).ToArray())
				CatalogForm.ListBox6.SelectedIndex = 1
				fenetre.OnItemDoubleClicked(f, EventArgs.Empty)
				Assert.Equal({"Pomme;150;78"}, Lignes(fenetre.ItemGrid))
				' The picture whose tooltip says delete removes the row clicked; the food is then added again.
				fenetre.ItemGrid.CurrentCell = fenetre.ItemGrid.Rows(0).Cells(0)
				Cliquer(Champ(Of PictureBox)(f, "deletePic"))
				Assert.Empty(Lignes(fenetre.ItemGrid))
				fenetre.OnItemDoubleClicked(f, EventArgs.Empty)
				Champ(Of TextBox)(f, "TextBox1").Text = "Compote"
				fenetre.OnSave(f, EventArgs.Empty)
			End Sub,
			ajouter150g, ajouter150g, Ok)

		Dim compote = Recette("Compote")
		Assert.Equal({"Pomme;150;78"}, compote.Items.Select(Function(i) i.Nom & ";" & i.Poids & ";" & i.Calorie).ToArray())
		Assert.Equal({"Compote"}, Champ(Of ComboBoxBorder)(Fenetre, "_comboBoxSearch").Items.Cast(Of Catalog)().Select(Function(c) c.Name).ToArray())
	End Sub

	<Fact>
	Public Sub ARecipeAddedToADayIsComposedFromTheCatalogue()
		Ouvrir()
		Choisir(R(1875664127))
		Choisir("Salade")
		Dim page As Action(Of Form) =
			Sub(f)
				Dim composition = CType(f, PageCatalogForm)
				PageCatalogForm.listBox6.SelectedItem = "Fruits"
				PageCatalogForm.listBox6.SelectedIndex = PageCatalogForm.listBox6.FindStringExact("Fraise")
				composition.EditSelected(f, EventArgs.Empty)
				Assert.Equal({"Pomme;200;104", "Carotte;50;20", "Fraise;100;30"}, Lignes(composition.PageGrid))
				composition.ShowInfo(f, EventArgs.Empty)
				f.Close()
			End Sub
		Dim statistiques As Action(Of Form) =
			Sub(f)
				Assert.Equal("154", CType(f, StatisticsForm)._headlineValue.Text)
				f.Close()
			End Sub
		' The recipe of 250 g gives 124 kcal, 50 for 100 g; composed to 154 kcal, 62 for 100 g.
		Repondre(Sub() Fenetre.OnListMouseEnter(MainForm2.ItemListBox, Nothing),
			Sub(f)
				Dim kcal = Champ(Of TextBoxBorder)(f, "ptxtAliment")
				Assert.Equal("50", kcal.Text)
				CType(f, AllocationForm).OnEditClick(f, EventArgs.Empty)
				Assert.Equal("62", kcal.Text)
				f.Close()
			End Sub, page, Portion(100), statistiques)
	End Sub

	<Fact>
	Public Sub TheCatalogueWindowsFindAFoodByPartOfItsNameInTheModeTheyStartIn()
		Ouvrir()
		Dim trouves As New List(Of String)
		Dim chercher = Sub(c As ChampRecherche, liste As ListBox)
			c.TextValue = "rot"
			c.PictureBoxRechercherClick(c, EventArgs.Empty)
			trouves.AddRange(liste.Items.Cast(Of Food)().Select(Function(a) a.Name))
		End Sub
		Repondre(Sub() Champ(Of ToolStripMenuItem)(Fenetre, "_menuItemFavorites").PerformClick(),
			Sub(f)
				chercher(Champ(Of ChampRecherche)(f, "SearchChamp"), CatalogForm.ListBox6)
				f.Close()
			End Sub)
		Choisir(R(1875664127))
		Choisir("Salade")
		Repondre(Sub() Fenetre.OnListMouseEnter(MainForm2.ItemListBox, Nothing),
			Sub(f)
				CType(f, AllocationForm).OnEditClick(f, EventArgs.Empty)
				f.Close()
			End Sub,
			Sub(f)
				chercher(Champ(Of ChampRecherche)(f, "Champ_Recherche1"), PageCatalogForm.listBox6)
				f.Close()
			End Sub)
		Assert.Equal({"Carotte", "Carotte"}, trouves)
	End Sub

	<Fact>
	Public Sub DeletingARepasTypeRemovesItFromTheFileAndTheRecipeTab()
		Ouvrir()
		Repondre(Sub() Fenetre.OnDeleteRepasTypeClick(Fenetre, EventArgs.Empty),
			Sub(f)
				Dim liste = f.Controls.OfType(Of ListBox)().Single()
				Assert.Equal({"Salade"}, liste.Items.Cast(Of Catalog)().Select(Function(c) c.Name).ToArray())
				liste.SelectedIndex = 0
				f.Controls.OfType(Of Button)().Single().PerformClick()
				Assert.Empty(liste.Items)
				f.Close()
			End Sub)
		Assert.Empty(FoodDataStore.LoadRecipes(Relu()))
		Assert.Empty(Champ(Of ComboBoxBorder)(Fenetre, "_comboBoxSearch").Items)
		Assert.Equal({"Pomme", "Fraise"}, AlimentsDe("Fruits"))
	End Sub

	<Fact>
	Public Sub ARecipeDeletedFromTheNewFoodWindowLeavesTheRecipeTab()
		Ouvrir()
		Dim existante = Champ(Of ToggleButton)(Fenetre, "_filterToggle")
		Dim choix = Champ(Of ComboBoxBorder)(Fenetre, "_comboBoxSearch")
		existante.Checked = True
		choix.SelectedIndex = 0
		Fenetre.OnFilterToggleChanged(existante, EventArgs.Empty)
		Dim recherche = Champ(Of ChampRecherche)(Fenetre, "_searchField")
		recherche.TextValue = "Kiwi"
		Repondre(Sub() recherche.PictureBoxRechercherClick(recherche, EventArgs.Empty), Oui,
			Sub(f)
				CType(f, BudgetEntryForm).OpenHistory(f, Nothing)
				f.Close()
			End Sub,
			Sub(f)
				f.Controls.OfType(Of ListBox)().Single().SelectedIndex = 0
				f.Controls.OfType(Of Button)().Single().PerformClick()
				f.Close()
			End Sub)
		Assert.Empty(choix.Items)
		Champ(Of ToolStrip)(Fenetre, "_toolStrip1").Items("_toolStripButton1").PerformClick()
		Assert.Equal(0, Fenetre.FoodGrid.Rows.Count)
	End Sub
End Class
