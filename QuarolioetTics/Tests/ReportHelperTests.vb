Imports System.Xml

''' <summary>The ranking of the foods eaten over the last days, on a diary the test writes.</summary>
Public Class ReportHelperTests
	Inherits DataFileTest

	''' <summary>A diary entry's text, laid out as DietXmlStore.xmlAjouterAliment writes it.</summary>
	Private Shared Function Entree(ByVal nom As String, ByVal grammes As Single) As String
		Return nom & R(1875658674) & grammes & R(1875658683) & 50 & R(1875658567) & 1 & R(1875658577) & 2 & R(1875658594) & 3 & R(1875658607)
	End Function

	''' <summary>A diary day node with its six meals; the entries go to the first and the last.</summary>
	Private Shared Sub AjouterJour(ByVal doc As XmlDocument, ByVal jour As Date, ByVal matin As String(), ByVal soir As String())
		Dim noeud As XmlElement = doc.CreateElement(R(1875657767) & jour.ToShortDateString().Replace(R(1875657775), ""))
		For Each titre In {StringResources.MessageTitles.TitleOne, StringResources.MessageTitles.TitleTwo, StringResources.MessageTitles.TitleThree,
		                   StringResources.MessageTitles.TitleFour, StringResources.MessageTitles.TitleFive, StringResources.MessageTitles.TitleSix}
			noeud.AppendChild(doc.CreateElement(titre))
		Next
		For Each texte In matin
			noeud(StringResources.MessageTitles.TitleOne).AppendChild(doc.CreateElement(R(1875658226))).InnerText = texte
		Next
		For Each texte In soir
			noeud(StringResources.MessageTitles.TitleSix).AppendChild(doc.CreateElement(R(1875658226))).InnerText = texte
		Next
		doc.DocumentElement.AppendChild(noeud)
	End Sub

	<Fact>
	Public Sub RanksTheFoodsOfThePastDaysByTotalQuantity()
		Dim doc As New XmlDocument
		doc.LoadXml("<Racine/>")
		AjouterJour(doc, Date.Today.AddDays(-1), {Entree("Pain", 50), Entree("Pomme", 150)}, {Entree("Riz", 100)})
		AjouterJour(doc, Date.Today.AddDays(-2), {Entree("Pain", 60)}, {Entree("Riz", 120)})
		AjouterJour(doc, Date.Today, {Entree("Pain", 500)}, {})

		Dim table = ReportHelper.BuildRankedTable(ReportHelper.LastDays(3), doc)

		Assert.Equal({"Riz", "220"}, {table(0, 0), table(0, 1)})
		Assert.Equal({"Pomme", "150"}, {table(1, 0), table(1, 1)})
		Assert.Equal({"Pain", "110"}, {table(2, 0), table(2, 1)})
		Assert.Equal("", table(3, 0))
	End Sub
End Class
