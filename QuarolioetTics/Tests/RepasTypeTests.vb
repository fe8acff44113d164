Imports System.ComponentModel
Imports System.Xml

''' <summary>Deleting a "repas type" through its dialog, on a food catalog the test writes.</summary>
Public Class RepasTypeTests
	Inherits StoreTest

	<Fact>
	Public Sub DeletingTheSelectedRecipeRemovesItFromTheFile()
		Dim fichier = Path.Combine(Dossier, R(1875658445))
		Dim doc As New XmlDocument
		doc.LoadXml("<Racine/>")
		doc.DocumentElement.AppendChild(doc.CreateElement(R(1875658488))).Attributes.Append(doc.CreateAttribute(R(1875658226))).Value = R(1875664127)
		doc.Save(fichier)
		For Each nom In {"Salade", "Soupe"}
			FoodDataStore.AddRecipe(New Catalog(nom, 100, New BindingList(Of ActivityItem2) From {New ActivityItem2("Tomate", 100, 18, 0.9F, 3.9F, 0.2F)}), Relu(fichier))
		Next

		Using dialogue As New FormSupprimerRepasType(Relu(fichier))
			dialogue.Show()
			Dim liste = dialogue.Controls.OfType(Of ListBox)().Single()
			liste.SelectedIndex = 0
			dialogue.Controls.OfType(Of Button)().Single().PerformClick()
			Assert.Equal({"Soupe"}, liste.Items.Cast(Of Catalog)().Select(Function(c) c.Name).ToArray())
		End Using
		Assert.Equal({"Soupe"}, FoodDataStore.LoadRecipes(Relu(fichier)).Select(Function(c) c.Name).ToArray())
	End Sub
End Class
