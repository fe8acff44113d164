''' <summary>The two meal reports, on the diary the test writes.</summary>
Public Class ReportTests
	Inherits HistoryWindowTest

	''' <summary>Opens the main window and clicks its report item; the report it opens goes to lire.</summary>
	Private Sub ParLeMenu(ByVal item As String, ByVal lire As Action(Of Form))
		Ouvrir()
		Dim menu = CType(GetType(MainForm2).GetField(item, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Form), ToolStripMenuItem)
		Assert.Single(Modaux(Sub() menu.PerformClick(), lire))
	End Sub

	Private Shared Function Lignes(ByVal fenetre As Form) As String()
		Return CType(fenetre.Controls.Find("ListBox1", True).Single(), ListBox).Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
	End Function

	''' <summary>The meals planned for the next week, with the calories of each food over the week.</summary>
	<Fact>
	Public Sub PlannedMealsListTheNextWeeksFoodsWithTheirCalories()
		Mange(1, "Soupe", 300, 50) : Mange(2, "Soupe", 200, 50) : Mange(3, "Poulet", 150, 200) : Mange(9, "Gâteau", 100, 400) : Mange(-1, "Riz", 100, 130)
		ParLeMenu("_menuItemExportText", Sub(rapport)
			CType(rapport, ReportForm)._periodBox.SelectedIndex = 0
			Assert.Equal({"1: Soupe   [250]", "2: Poulet   [300]"}, Lignes(rapport))
		End Sub)
	End Sub

	''' <summary>The foods of the past week, ranked by the quantity eaten.</summary>
	<Fact>
	Public Sub MealRankingListsThePastWeeksFoodsByQuantity()
		Mange(-1, "Riz", 100, 130) : Mange(-2, "Riz", 120, 130) : Mange(-1, "Pomme", 150, 52) : Mange(-20, "Pomme", 500, 52) : Mange(0, "Pain", 500, 250)
		ParLeMenu("_menuItemExportExcel", Sub(rapport)
			ReportForm2._periodComboBox.SelectedIndex = 0
			Assert.Equal({"1 - Riz - 220 repas", "2 - Pomme - 150 repas"}, Lignes(rapport))
		End Sub)
	End Sub
End Class
