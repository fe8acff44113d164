''' <summary>The nutrition of the day shown (NutritionForm, and SelectionForm for its display mode), from the main window's menu.</summary>
Public Class NutritionTests
	Inherits HistoryWindowTest

	''' <summary>Today: 100 g of bread at breakfast, 200 g of rice in the fourth meal.</summary>
	Private Sub OuvrirJournee()
		Mange(0, "Pain", 100, 250, 9, 50, 3, repas:=0)
		Mange(0, "Riz", 200, 130, 2.7F, 28, 0.3F, repas:=3)
		Ouvrir()
	End Sub

	<Fact>
	Public Sub LicensedNutritionSumsTheMealsAndComparesWithTheDaysGoalsInTheChosenMode()
		OuvrirJournee()
		Licence()
		Dim calories As String() = Nothing, proteines As String = Nothing, pourcents As String() = Nothing, grammes As String() = Nothing, objectif As String = Nothing
		Dim pages As Integer() = Nothing, camembert As Bitmap = Nothing

		Dim fenetres = Modaux(Sub() Form.OnNutritionClick(Nothing, Nothing), Sub(f)
			Dim n = TryCast(f, NutritionForm)
			If n IsNot Nothing Then
				calories = {n.Label39.Text, n.Label43.Text}
				proteines = n.Label18.Text
				pourcents = {n.Label_F2.Text, n.Label_F3.Text, n.Label_F4.Text}
				objectif = n.Label_F6.Text
				camembert = New Bitmap(n.PieData13.Width, n.PieData13.Height)
				n.PieData13.DrawToBitmap(camembert, New Rectangle(Point.Empty, camembert.Size))
				pages = {Sub() n.SelectOverviewTab(Nothing, Nothing), Sub() n.SelectSecondTab(Nothing, Nothing), Sub() n.SelectSummaryTab(Nothing, Nothing),
				         Sub() n.SelectGoalsTab(Nothing, Nothing), Sub() n.SelectHistoryTab(Nothing, Nothing)}.Select(Function(onglet As Action)
					onglet()
					Return n.TabControl2.SelectedIndex
				End Function).ToArray()
				n.EditProfile(Nothing, Nothing)
				grammes = {n.Label_F2.Text, n.Label_F3.Text, n.Label_F4.Text}
			ElseIf TypeOf f Is SelectionForm Then
				CType(f.Controls.Find("ComboBoxBorder1", True).Single(), ComboBox).SelectedIndex = 2
				CType(f, SelectionForm).OnConfirmClick(Nothing, Nothing)
			End If
		End Sub)

		Assert.IsType(Of NutritionForm)(fenetres(0))
		Assert.IsType(Of SelectionForm)(fenetres(1))
		Assert.Equal({"250 g (49,02 %)", "260 g (50,98 %)"}, calories)
		Assert.Equal("9 g (62,5 %)", proteines)
		' The meals' pie has the slices of the first and the fourth meal only.
		Assert.True(Contient(camembert, Color.FromArgb(0, 149, 212)))
		Assert.True(Contient(camembert, Color.FromArgb(235, 110, 110)))
		Assert.False(Contient(camembert, Color.FromArgb(255, 255, 157)))
		Assert.Equal({0, 1, 2, 3, 4}, pages)
		Assert.Equal({"11,21 %", "82,49 %", "6,3 %"}, pourcents)
		' The day's goal of 100 g of proteins is 20 % of its 2000 kcal.
		Assert.Equal("20 %", objectif)
		Assert.Equal({"14 g", "106 g", "4 g"}, grammes)
	End Sub

	<Fact>
	Public Sub WithoutALicenceNutritionRefusesWithItsMessage()
		OuvrirJournee()
		Dim calories As String = Nothing

		Dim fenetres = Modaux(Sub() Form.OnNutritionClick(Nothing, Nothing), Sub(f)
			If TypeOf f Is NutritionForm Then calories = CType(f, NutritionForm).Label39.Text
		End Sub)

		Assert.Equal("Anomalie", fenetres(0).Text)
		Assert.IsType(Of NutritionForm)(fenetres(1))
		Assert.DoesNotContain("250", calories)
	End Sub
End Class
