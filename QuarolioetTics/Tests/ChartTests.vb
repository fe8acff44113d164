Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' The main window's charts drawn by their handlers through ChartBuilder, on weighings, days and
''' activities the test writes: each plotted series holds the points that data gives.
''' </summary>
Public Class ChartTests
	Inherits HistoryWindowTest

	Private Shared Function Points(ByVal chart As Chart, ByVal nom As Integer) As Tuple(Of Date, Double)()
		Return chart.Series.Single(Function(s) s.Name = R(nom)).Points.Select(Function(p) Tuple.Create(Date.FromOADate(p.XValue), p.YValues(0))).ToArray()
	End Function

	Private Shared Function Le(ByVal ecart As Integer, ByVal valeur As Double) As Tuple(Of Date, Double)
		Return Tuple.Create(Date.Today.AddDays(ecart), valeur)
	End Function

	Private Sub Choisir(ByVal combo As String, ByVal index As Integer)
		Ctl(Of ComboBox)(combo).SelectedIndex = index
	End Sub

	<Fact>
	Public Sub WeightChartPlotsTheWeekWithTheGoalAndStartLinesAndTheTrend()
		Pese(-20, 86) : Pese(-6, 84) : Pese(-3, 83.5F) : Pese(-1, 82.5F)
		Ouvrir(lignesObjectif:=True, tendance:=True)

		Form.RedrawChart(Nothing, EventArgs.Empty)

		Assert.Equal({Le(-1, 82.5), Le(-3, 83.5), Le(-6, 84)}, Points(Form.CalorieChart, 1875644898))
		Assert.Equal({75.0, 85.0}, Form.CalorieChart.Annotations.Select(Function(a) a.AnchorY).ToArray())
		' The least-squares line over the three weighings, from the newest to the oldest.
		Dim tendance = Points(Form.CalorieChart, 1875679847)
		Assert.Equal({Date.Today.AddDays(-1), Date.Today.AddDays(-6)}, tendance.Select(Function(p) p.Item1).ToArray())
		Assert.Equal(82.66, tendance(0).Item2, 2)
		Assert.Equal(84.11, tendance(1).Item2, 2)
	End Sub

	<Fact>
	Public Sub MeasurementChartsPlotEachOfTheFiveMeasurements()
		Pese(-5, 84, 100, 90, 60, 33, 88) : Pese(-4, 83.5F) : Pese(-2, 83, 99, 89.5F, 59.5F, 32.5F, 87)
		Ouvrir()
		Dim series = {1875693918, 1875693932, 1875693831, 1875693848, 1875693869}
		Dim attendus = {({100.0, 99.0}), ({90.0, 89.5}), ({60.0, 59.5}), ({33.0, 32.5}), ({88.0, 87.0})}

		For type = 1 To 5
			Choisir("_chartTypeBox", type)
			Form.RedrawChart(Nothing, EventArgs.Empty)
			' The weighing without measurements gives no point.
			Assert.Equal({Le(-2, attendus(type - 1)(1)), Le(-5, attendus(type - 1)(0))}, Points(Form.CalorieChart, series(type - 1)))
		Next
	End Sub

	<Fact>
	Public Sub ActivityChartPlotsTheCaloriesOfEachDayAndTheQuantitiesOnlyWithALicence()
		Bouge(-2, "Marche", 30, 150) : Bouge(-2, "Vélo", 20, 200) : Bouge(-5, "Marche", 40, 200) : Bouge(-10, "Marche", 30, 150)
		Ouvrir()
		Dim graphique = Ctl(Of Chart)("_chart")

		Form.OnChartRefreshClick(Nothing, EventArgs.Empty)
		Assert.Equal({Le(-2, 350), Le(-5, 200)}, Points(graphique, 1875680019))

		Choisir("_comboBoxUser", 1)
		Dim refus = Modaux(Sub() Form.OnChartRefreshClick(Nothing, EventArgs.Empty))
		Assert.Equal(R(1875662761), Assert.Single(refus).Text)
		Assert.Equal(0, Ctl(Of ComboBox)("_comboBoxUser").SelectedIndex)

		Licence()
		Choisir("_comboBoxUser", 1)
		Form.OnChartRefreshClick(Nothing, EventArgs.Empty)
		Assert.Equal({Le(-2, 50), Le(-5, 40)}, Points(graphique, 1875679965))
	End Sub

	<Fact>
	Public Sub NutrientChartPlotsWhatWasEatenAndAllowedEachDayOfTheHistory()
		Mange(-1, "Lentilles", 200, 300, 10, 40, 12) : Mange(-2, "Lentilles", 100, 300, 10, 40, 12) : Mange(-10, "Lentilles", 100, 300, 10, 40, 12)
		Ouvrir()
		Dim series = {({1875644966, 1875679423}), ({1875699722, 1875680214}), ({1875699748, 1875680064}), ({1875700678, 1875680104})}
		Dim manges = {({600.0, 300.0}), ({20.0, 10.0}), ({80.0, 40.0}), ({24.0, 12.0})}
		Dim permis = {2000.0, 100.0, 250.0, 70.0}

		For nutriment = 0 To 3
			Choisir("_calorieCombo", nutriment)
			Form.RedrawNutrientChart(Nothing, EventArgs.Empty)
			Assert.Equal({Le(-1, manges(nutriment)(0)), Le(-2, manges(nutriment)(1))}, Points(Form.WeightChart, series(nutriment)(0)))
			Assert.Equal({Le(-1, permis(nutriment)), Le(-2, permis(nutriment))}, Points(Form.WeightChart, series(nutriment)(1)))
		Next
	End Sub

	''' <summary>Nothing in the week: each chart plots no point and says so in a message, which the test closes.</summary>
	<Fact>
	Public Sub AnEmptyWeekPlotsNoPointAndSaysSo()
		Pese(-30, 85) : Mange(-30, "Riz", 100, 130) : Bouge(-30, "Marche", 30, 150)
		Ouvrir()

		Dim messages = Modaux(Sub()
			Form.RedrawChart(Nothing, EventArgs.Empty)
			Form.RedrawNutrientChart(Nothing, EventArgs.Empty)
			Form.OnChartRefreshClick(Nothing, EventArgs.Empty)
		End Sub)

		Assert.Equal({R(1875651262), R(1875651262), R(1875651262)}, messages.Select(Function(m) m.Text).ToArray())
		Assert.Empty(Points(Form.CalorieChart, 1875644898))
		Assert.Empty(Points(Form.WeightChart, 1875644966))
		Assert.Empty(Points(Ctl(Of Chart)("_chart"), 1875680019))
	End Sub

	''' <summary>
	''' The page the print document gives for a chart: its print handler picks the page, then the page
	''' handler draws on a bitmap as a printer's page (Mono prints only to an installed printer).
	''' </summary>
	Private Function Page(ByVal imprimer As EventHandler) As Bitmap
		Modaux(Sub() imprimer(Nothing, EventArgs.Empty))
		Dim feuille As New Bitmap(850, 1100)
		Using g = Graphics.FromImage(feuille)
			g.Clear(Color.White)
			Form.PrintPage(Form._printDocument, New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), New PageSettings()))
		End Using
		Return feuille
	End Function

	<Fact>
	Public Sub PrintingTheWeightChartAndTheActivityChartDrawsEachOnThePage()
		Pese(-6, 84) : Pese(-3, 83.5F) : Bouge(-2, "Marche", 30, 150)
		Ouvrir()
		Form.RedrawChart(Nothing, EventArgs.Empty)
		Form.OnChartRefreshClick(Nothing, EventArgs.Empty)

		' Neither chart's page has been shown.
		Dim poids = Page(AddressOf Form.PrintCalorieReport)
		Assert.True(Contient(poids, Color.FromArgb(31, 180, 228)))
		Dim activites = Page(AddressOf Form.OnPrintClick)
		Assert.True(Contient(activites, Color.FromArgb(65, 140, 240)))
		Assert.False(Contient(activites, Color.FromArgb(31, 180, 228)))
	End Sub

	''' <summary>
	''' The reports menu's nutrient chart item, for calories then proteins: the page shows the chart (its
	''' goldenrod allowance line) under a title that reads as the nutrient chosen, drawn in the page's title font.
	''' </summary>
	<Fact>
	Public Sub PrintingTheNutrientChartDrawsItUnderItsNutrientsTitle()
		Mange(-1, "Lentilles", 200, 300, 10, 40, 12) : Mange(-2, "Lentilles", 100, 300, 10, 40, 12)
		Ouvrir()
		Dim item = WizardTests.Field(Of ToolStripMenuItem)(Form, "_menuItemReports").DropDownItems("_menuItemChart")

		For nutriment = 0 To 1
			Choisir("_calorieCombo", nutriment)
			Form.RedrawNutrientChart(Nothing, EventArgs.Empty)
			Dim feuille = Page(Sub(s, e) item.PerformClick())
			Assert.True(Contient(feuille, Color.Goldenrod))
			Using titre As New Bitmap(850, 140), g = Graphics.FromImage(titre)
				g.Clear(Color.White)
				g.DrawString(Ctl(Of ComboBox)("_calorieCombo").Text, New Font(R(1875667487), 12, FontStyle.Bold), Brushes.Black, 425, 100, New StringFormat With {.Alignment = StringAlignment.Center})
				Assert.True(Enumerable.Range(0, 850 * 140).All(Function(i) titre.GetPixel(i Mod 850, i \ 850) = feuille.GetPixel(i Mod 850, i \ 850)))
			End Using
		Next
	End Sub
End Class
