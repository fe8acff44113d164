''' <summary>A past day's details, opened from the history list of the main window.</summary>
Public Class DayHistoryTests
	Inherits HistoryWindowTest

	<Fact>
	Public Sub DoubleClickingAPastDayShowsWhatWasEatenAgainstWhatWasAllowed()
		Mange(-2, "Pâtes", 700, 300, 12, 70, 1.5F)
		Ouvrir()
		MainForm2.HistoryListBox.SelectedIndex = 0
		Dim valeurs As String() = Nothing
		Dim icones As Image() = Nothing

		Dim fenetre = Assert.Single(Modaux(Sub() Form.OnActivityDetailClick(Nothing, Nothing), Sub(f)
			valeurs = {1875679595, 1875679576, 1875679678, 1875679561}.Select(Function(id) f.Controls.Find(R(id), True).Single().Text).ToArray()
			icones = {1875679502, 1875679522, 1875679434, 1875679542}.Select(Function(id) CType(f.Controls.Find(R(id), True).Single(), PictureBox).Image).ToArray()
		End Sub))

		Assert.IsType(Of NutritionSummaryForm)(fenetre)
		Dim sur As String = R(1875679664)
		Assert.Equal({"2100" & sur & "2000" & R(1875660083), "84" & sur & "100" & R(1875659979),
		              "490" & sur & "250" & R(1875659979), "10,5" & sur & "70" & R(1875659979)}, valeurs)
		' Calories and carbohydrates went over their allowance, proteins and lipids did not.
		Assert.Same(icones(0), icones(2))
		Assert.Same(icones(1), icones(3))
		Assert.NotSame(icones(0), icones(1))
	End Sub
End Class
