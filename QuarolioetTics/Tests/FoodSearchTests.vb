Imports System.ComponentModel
Imports System.Xml

''' <summary>The food search and the recipe export, on a food catalog the test writes.</summary>
Public Class FoodSearchTests
	Inherits DataFileTest

	''' <summary>A catalog of one category and the recipes category, as MainForm2 loads it.</summary>
	Private Function Catalogue() As XmlDocument
		Dim doc As New XmlDocument
		doc.LoadXml("<Racine/>")
		Dim fruits As XmlElement = doc.CreateElement(R(1875658488))
		fruits.SetAttribute(R(1875658226), "Fruits")
		For Each nom As String In {"Pomme", "Ananas", "Pomelo"}
			Dim food As XmlElement = doc.CreateElement(R(1875658401))
			food.SetAttribute(R(1875658116), "52")
			food.SetAttribute(R(1875658735), "0,3")
			food.SetAttribute(R(1875658745), "12")
			food.SetAttribute(R(1875658635), "0,2")
			food.SetAttribute(R(1875658412), "150")
			food.InnerText = nom
			fruits.AppendChild(food)
		Next
		doc.DocumentElement.AppendChild(fruits)
		Dim recettes As XmlElement = doc.CreateElement(R(1875658488))
		recettes.SetAttribute(R(1875658226), R(1875664127))
		doc.DocumentElement.AppendChild(recettes)
		doc.Save(Path.Combine(Dossier, "catalogue.xml"))
		doc.Load(Path.Combine(Dossier, "catalogue.xml"))
		Return doc
	End Function

	<Fact>
	Public Sub SearchFindsFoodsContainingOrStartingWithTheText()
		Dim doc = Catalogue()
		Dim categories As New List(Of String) From {"Fruits", R(1875664127)}

		Dim contenant = ItemSearch.Search("ME", categories, doc, ChampRecherche.Parametres.CONTENANT)
		Assert.Equal({"Pomme", "Pomelo"}, contenant.Select(Function(f) f.Name).ToArray())
		Assert.Equal(52, contenant(0).Calories)
		Assert.Equal(0.3F, contenant(0).Proteins)
		Assert.Equal(150.0F, contenant(0).Weight)
		Assert.Equal("Fruits", contenant(0).Category)

		Dim commencant = ItemSearch.Search("an", categories, doc, ChampRecherche.Parametres.COMMENCANT)
		Assert.Equal({"Ananas"}, commencant.Select(Function(f) f.Name).ToArray())
	End Sub

	<Fact>
	Public Sub RecipeCsvHasOneLinePerIngredientThenTheTotals()
		Dim items As New BindingList(Of ActivityItem2) From {
			New ActivityItem2("Tomate", 100, 18, 0.9F, 3.9F, 0.2F),
			New ActivityItem2("Huile", 10, 90, 0, 0, 10)}
		Dim lignes = CsvSerializer.ToCsv(New Catalog("Salade", 110, items)).Split({Environment.NewLine}, StringSplitOptions.None)
		Assert.Equal({"Salade", "Tomate;100;18;0,9;3,9;0,2", "Huile;10;90;0;0;10", "Salade;110;108;0,9;3,9;10,2"}, lignes)
	End Sub
End Class
