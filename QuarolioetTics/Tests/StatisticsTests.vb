''' <summary>The statistics page of the main window, computed when its tab is picked, on weighings and days the test writes.</summary>
Public Class StatisticsTests
	Inherits HistoryWindowTest

	''' <summary>
	''' Four weighings losing a kilo every three days; past days of 1500, 1800 and 2100 kcal for 2000 allowed,
	''' and the diary's first day with nothing eaten.
	''' </summary>
	Private Sub OuvrirStatistiques()
		Pese(-12, 85) : Pese(-9, 84) : Pese(-6, 83) : Pese(-3, 82)
		Mange(-3, "Pâtes", 500, 300) : Mange(-2, "Pâtes", 600, 300) : Mange(-1, "Pâtes", 700, 300)
		Ouvrir()
		Form.SelectExportsTab(Nothing, Nothing)
	End Sub

	Private Function Carre(ByVal nom As String) As CarreInfo
		Return Ctl(Of CarreInfo)(nom)
	End Function

	Private Function Fleche(ByVal nom As String) As Image
		Return Ctl(Of PictureBox)("cProduitPrix", Ctl(Of CarreTendance)(nom)).Image
	End Function

	Private Shared Function FlecheDe(ByVal tendance As CarreTendance.Tendance) As Image
		Dim carre As New CarreTendance With {.Image = tendance}
		Return carre.Controls.Find("cProduitPrix", True).OfType(Of PictureBox)().Single().Image
	End Function

	<Fact>
	Public Sub PageShowsWeightBmiLossAndTrendsWithFixedTextsInLimitedMode()
		OuvrirStatistiques()

		Assert.Equal("82", Carre("InfoBox").InfoText)
		Assert.Equal("28,37", Ctl(Of Label)("_label20").Text)
		Assert.Equal(R(1875698345), Ctl(Of Label)("_labelMonth").Text)
		Assert.Equal("3", Carre("_infoSquareFiber").InfoText)
		Assert.Same(FlecheDe(CarreTendance.Tendance.Baisse), Fleche("_trendSquareCalorie"))
		Assert.Same(FlecheDe(CarreTendance.Tendance.Hausse), Fleche("_trendSquareWeight"))
		Assert.Equal("1350", Carre("_infoSquareProtein").InfoText)
		' Without a licence the days to the target and the days over the allowance give way to a fixed text.
		For Each nom In {"_infoSquareWater", "_infoSquareEnergy"}
			Assert.Equal({R(1875701001), R(1875701019)}, {Carre(nom).InfoText, Carre(nom).UniteText})
		Next
	End Sub

	<Fact>
	Public Sub LicensedPageCountsTheDaysToTheTargetAndTheDaysOverTheAllowance()
		Licence()
		OuvrirStatistiques()

		' A kilo every three days from 82 kg three days ago reaches 75 kg in 18 days.
		Assert.Equal("18", Carre("_infoSquareWater").InfoText)
		Assert.Equal("1" & R(1875657775) & "4", Carre("_infoSquareEnergy").InfoText)
	End Sub

	''' <summary>Three weighings of one day fit no line; fifty past days of 2100 kcal add up past an Integer.</summary>
	<Fact>
	Public Sub SameDayWeighingsAndAHistoryOfFiftyDaysKeepThePage()
		Licence()
		Pese(-3, 82) : Pese(-3, 82) : Pese(-3, 82)
		For jour As Integer = 1 To 50
			Mange(-jour, "Pâtes", 700, 300)
		Next
		Ouvrir()
		Form.SelectExportsTab(Nothing, Nothing)

		Assert.Equal(R(1875701119), Carre("_infoSquareWater").InfoText)
		Assert.Equal("50" & R(1875657775) & "50", Carre("_infoSquareEnergy").InfoText)
	End Sub
End Class
