Imports System.ComponentModel
Imports System.Xml

''' <summary>The foods and recipes jobs through FoodDataStore, on a food catalog the test writes.</summary>
Public Class FoodStoreTests
	Inherits StoreTest

	Private ReadOnly _fichier As String = Path.Combine(Dossier, R(1875658445))

	''' <summary>A catalog with an empty "Fruits" category and the recipes category.</summary>
	Private Function Catalogue() As XmlDocument
		Dim doc As New XmlDocument
		doc.LoadXml("<Racine/>")
		For Each nom In {"Fruits", R(1875664127)}
			Dim categorie As XmlElement = doc.CreateElement(R(1875658488))
			categorie.SetAttribute(R(1875658226), nom)
			doc.DocumentElement.AppendChild(categorie)
		Next
		doc.Save(_fichier)
		Return Relu(_fichier)
	End Function

	Private Function Fruits() As List(Of Food)
		Return ItemSearch.Search("", New List(Of String) From {"Fruits"}, Relu(_fichier), ChampRecherche.Parametres.CONTENANT)
	End Function

	Private Shared Function Pomme() As Food
		Return New Food With {.Name = "Pomme", .Category = "Fruits", .Calories = 52, .Proteins = 0.3F, .Carbohydrates = 12, .Lipids = 0.2F, .Weight = 150}
	End Function

	<Fact>
	Public Sub AddedFoodLoadsBackWithItsValues()
		Assert.True(FoodDataStore.AddFood(Pomme(), Catalogue()))
		Dim f = Assert.Single(Fruits())
		Assert.Equal({"Pomme", "Fruits"}, {f.Name, f.Category})
		Assert.Equal(52, f.Calories)
		Assert.Equal({0.3F, 12.0F, 0.2F, 150.0F}, {f.Proteins, f.Carbohydrates, f.Lipids, f.Weight})
	End Sub

	<Fact>
	Public Sub UpdatedFoodKeepsItsNewValues()
		Dim doc = Catalogue()
		FoodDataStore.AddFood(Pomme(), doc)
		Assert.True(FoodDataStore.UpdateFood(Pomme(), "Pomme verte", 48, 0.4F, 11.123F, 0.1F, 120.04F, Relu(_fichier)))
		Dim f = Assert.Single(Fruits())
		Assert.Equal("Pomme verte", f.Name)
		Assert.Equal(48, f.Calories)
		Assert.Equal({0.4F, 11.12F, 0.1F, 120.0F}, {f.Proteins, f.Carbohydrates, f.Lipids, f.Weight})
	End Sub

	<Fact>
	Public Sub RemovedFoodIsGone()
		Dim doc = Catalogue()
		FoodDataStore.AddFood(Pomme(), doc)
		FoodDataStore.AddFood(New Food With {.Name = "Poire", .Category = "Fruits", .Calories = 57}, doc)
		Assert.True(FoodDataStore.RemoveFood(Pomme(), Dossier, Relu(_fichier)))
		Assert.Equal({"Poire"}, Fruits().Select(Function(f) f.Name).ToArray())
	End Sub

	<Fact>
	Public Sub SavedRecipeLoadsBackWithItsIngredientsAndTotals()
		Dim items As New BindingList(Of ActivityItem2) From {
			New ActivityItem2("Tomate", 100, 18, 0.9F, 3.9F, 0.2F),
			New ActivityItem2("Huile", 10, 90, 0, 0, 10)}
		Assert.True(FoodDataStore.AddRecipe(New Catalog("Salade", 110, items), Catalogue()))

		Dim doc = Relu(_fichier)
		Assert.True(FoodDataStore.RecipeExists("Salade", doc))
		Dim recette = Assert.Single(FoodDataStore.LoadRecipes(doc))
		Assert.Equal("Salade", recette.Name)
		Assert.Equal(110.0F, recette.Weight)
		Assert.Equal({"Tomate", "Huile"}, recette.Items.Select(Function(i) i.Nom).ToArray())
		Assert.Equal(108, recette.Calories)
		Assert.Equal({0.9F, 3.9F, 10.2F}, {recette.Proteins, recette.Carbohydrates, recette.Lipids})
		Assert.Equal("Salade", FoodDataStore.LoadRecipe("Salade", doc).Name)
	End Sub
End Class
