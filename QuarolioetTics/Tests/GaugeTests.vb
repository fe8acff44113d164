''' <summary>The P/G/L gauges and the energy balance of the toolbar's drop-downs, as the day shown changes.</summary>
Public Class GaugeTests
	Inherits HistoryWindowTest

	''' <summary>The painted length of a run of one colour along a line of a control's picture.</summary>
	Private Shared Function Longueur(ByVal controle As Control, ByVal y As Integer, ByVal couleur As Color) As Integer
		Using image As New Bitmap(controle.Width, controle.Height)
			controle.DrawToBitmap(image, New Rectangle(0, 0, controle.Width, controle.Height))
			Return Enumerable.Range(0, image.Width).Count(Function(x) image.GetPixel(x, y).ToArgb() = couleur.ToArgb())
		End Using
	End Function

	''' <summary>The three gauges' filled lengths, proteins, carbohydrates and lipids.</summary>
	Private Shared Function Jauges() As Integer()
		Return Enumerable.Range(0, 3).Select(Function(i) Longueur(MainForm2.PglPanelToolbar, 14 + i * 24, Color.FromArgb(0, 172, 236))).ToArray()
	End Function

	Private Shared Function Apport() As Integer
		Dim balance = MainForm2.BalanceToolbar
		Return Longueur(balance, CInt(28 * balance.Height / 80) + 4, Color.MediumSeaGreen)
	End Function

	<Fact>
	Public Sub GaugesAndBalanceFollowTheDayShownAndWhatIsEaten()
		Mange(0, "Pain", 100, 250, 10, 50, 7)
		Mange(-1, "Riz", 500, 130, 6, 28, 3.6F)
		Ouvrir()
		' The gauges are 130 pixels long: 10 % of the proteins, 20 % of the carbohydrates and 10 % of the lipids eaten today.
		Assert.Equal({13, 26, 13}, Jauges())
		Dim aujourdhui = Apport()

		Dim calendrier = Form.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.OfType(Of CalendarToolStrip)()).Single()
		calendrier.DateTimePickerControl.Value = Date.Today.AddDays(-1)
		' Yesterday: 30 %, 56 % and 26 %, and 650 kcal against 250.
		Assert.Equal({39, 73, 33}, Jauges())
		Assert.InRange(Apport() / aujourdhui, 2.55, 2.65)

		DietXmlStore.xmlAjouterAliment(New Food With {.Name = "Pomme", .Calories = 50, .Proteins = 0, .Carbohydrates = 10, .Lipids = 0}, Labels(1), Jour(-1), 250, 0, Relu(MainForm2.CurrentUser.cheminBolXml))
		Assert.Equal({39, 86, 33}, Jauges())
	End Sub
End Class
