''' <summary>
''' The weighings and the BMI table, through the weights page's handlers and the dialogs they open,
''' on the files written by MainWindowTest.
''' </summary>
Public Class WeightTests
	Inherits MainWindowTest

	''' <summary>Two weighings in the file before the window opens: 81,5 ten days ago and 82 twenty days ago, with measurements.</summary>
	Private Sub DeuxPesees()
		Dim recente As New WeightEntry(Aujourdhui.AddDays(-10), 81.5F)
		With recente.Mensurations
			.Poitrine = 100 : .Ventre = 90 : .Cuisse = 55 : .Bras = 0 : .TourTaille = 0
		End With
		MeasurementFile.SaveRecords(New List(Of WeightEntry) From {recente, New WeightEntry(Aujourdhui.AddDays(-20), 82)}, Utilisateur.cheminPoids)
		Profil(R(1875665817), R(1875665630), "170", "81,5")
	End Sub

	Private Function Pesees() As String()
		Return MeasurementFile.LoadRecords(Utilisateur.cheminPoids).Select(Function(p) p.DateP.ToShortDateString() & " " & p.Poids & " " &
			String.Join("/", p.Mensurations.Poitrine, p.Mensurations.Ventre, p.Mensurations.Cuisse, p.Mensurations.Bras, p.Mensurations.TourTaille)).ToArray()
	End Function

	Private Function Menu(ByVal nom As String) As ToolStripMenuItem
		Return Champ(Of ToolStripMenuItem)(Fenetre, nom)
	End Function

	''' <summary>A date after today and a date already weighed are refused; today's weighing sorts first and becomes the current weight.</summary>
	<Fact>
	Public Sub AddedWeighingIsSavedWithItsMeasurementsAndBecomesTheCurrentWeight()
		DeuxPesees()
		Ouvrir()
		Ensuite(Of WeightEntryForm)(Sub(f)
			Dim jour = Champ(Of DateTimePicker)(f, "dateTimePicker1")
			jour.Value = Aujourdhui.AddDays(1)
			f.SaveEntry(Nothing, EventArgs.Empty)
			jour.Value = Aujourdhui.AddDays(-10)
			f.SaveEntry(Nothing, EventArgs.Empty)
			jour.Value = Aujourdhui
			Champ(Of NumericUpDown)(f, "numTaille").Value = 80.5D
			Champ(Of NumericUpDown)(f, "numPoids").Value = 99
			Champ(Of NumericUpDown)(f, "numEpaule").Value = 89.5D
			Champ(Of NumericUpDown)(f, "numBras").Value = 54
			f.SaveEntry(Nothing, EventArgs.Empty)
		End Sub)
		Repondre()
		Repondre()
		Repondre()
		Menu("_menuItemCalendar").PerformClick()

		ToutFait()
		Dim j = Aujourdhui.ToShortDateString()
		Assert.Equal({j & " 80,5 99/89,5/54/0/0", Aujourdhui.AddDays(-10).ToShortDateString() & " 81,5 100/90/55/0/0", Aujourdhui.AddDays(-20).ToShortDateString() & " 82 0/0/0/0/0"}, Pesees())
		Assert.Equal("80,5", LireProfil(StringResources.MessageStrings.Message02))
		Assert.Equal(3, MainForm2.SummaryListBox.Items.Count)
	End Sub

	''' <summary>Editing the first weighing rewrites the file and the profile's current weight.</summary>
	<Fact>
	Public Sub EditedWeighingIsSavedAndTheFirstOneIsTheCurrentWeight()
		DeuxPesees()
		Ouvrir()
		MainForm2.SummaryListBox.SelectedIndex = 0
		Ensuite(Of WeightForm2)(Sub(f)
			Champ(Of NumericUpDown)(f, "PoidsMensurationPoids").Value = 81
			Champ(Of NumericUpDown)(f, "PoidsMensurationPoitrine").Value = 98
			f.OnSaveClicked(Nothing, EventArgs.Empty)
		End Sub)
		Repondre()
		Menu("_menuItemOpen").PerformClick()

		ToutFait()
		Assert.Equal(Aujourdhui.AddDays(-10).ToShortDateString() & " 81 98/90/55/0/0", Pesees()(0))
		Assert.Equal("81", LireProfil(StringResources.MessageStrings.Message02))
	End Sub

	''' <summary>Deleting the first weighing, once confirmed, leaves the other one, which becomes the current weight.</summary>
	<Fact>
	Public Sub DeletedWeighingLeavesTheFileAndTheNextOneBecomesCurrent()
		DeuxPesees()
		Ouvrir()
		MainForm2.SummaryListBox.SelectedIndex = 0
		Repondre(DialogResult.Yes)
		Repondre()
		Menu("_menuItemRemove").PerformClick()

		ToutFait()
		Assert.Equal({Aujourdhui.AddDays(-20).ToShortDateString() & " 82 0/0/0/0/0"}, Pesees())
		Assert.Equal("82", LireProfil(StringResources.MessageStrings.Message02))
		Assert.Equal(1, MainForm2.SummaryListBox.Items.Count)
	End Sub

	''' <summary>The new weighing window, closed after it showed a message, is disposed: left to Mono's finalizer it brought the program down as it ended.</summary>
	<Fact>
	Public Sub NewWeighingWindowIsDisposedOnceClosed()
		Ouvrir()
		Dim fenetre As WeightEntryForm = Nothing
		Ensuite(Of WeightEntryForm)(Sub(f)
			fenetre = f
			Champ(Of DateTimePicker)(f, "dateTimePicker1").Value = Aujourdhui.AddDays(1)
			f.SaveEntry(Nothing, EventArgs.Empty)
			f.Close()
		End Sub)
		Repondre()
		Menu("_menuItemCalendar").PerformClick()

		ToutFait()
		Assert.True(fenetre.IsDisposed)
	End Sub

	''' <summary>A double-click on a weighing shows its five measurements; a zero shows the not-entered text.</summary>
	<Fact>
	Public Sub MeasurementsOfAWeighingAreShown()
		DeuxPesees()
		Ouvrir()
		MainForm2.SummaryListBox.SelectedIndex = 0
		Dim textes As String() = Nothing
		Ensuite(Of ReadingsForm)(Sub(f)
			textes = {"LP", "CP", "TP", "FP", "FT"}.Select(Function(n) Champ(Of Label)(f, n).Text).ToArray()
			f.Close()
		End Sub)
		Declencher(MainForm2.SummaryListBox, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))

		ToutFait()
		Dim cm = R(1875679398)
		Assert.Equal({"100" & cm, "90" & cm, "55" & cm, R(1875679369) & cm, R(1875679369) & R(1875679411)}, textes)
	End Sub

	''' <summary>The BMI table drawn for the profile, as its click on the BMI value opens it; returns the colour of a cell.</summary>
	Private Function TableImc() As Func(Of Integer, Integer, Color)
		Dim image As New Bitmap(715, 325)
		Ensuite(Of BmiChartForm)(Sub(f)
			f.Location = Point.Empty
			f.DrawToBitmap(image, New Rectangle(0, 0, 715, 325))
			f.Close()
		End Sub)
		Cliquer(Champ(Of Label)(Fenetre, "_label20"))
		ToutFait()
		Return Function(colonne, ligne) Color.FromArgb(image.GetPixel(colonne * 55 + 3, ligne * 25 + 3).ToArgb())
	End Function

	''' <summary>179,7 lb and 5 ft 7 in are 81,5 kg and 170 cm: the user's cell is in the middle, and 79 kg at 173 cm is overweight, not obese.</summary>
	<Fact>
	Public Sub BmiTableConvertsPoundsAndFeet()
		Profil(R(1875658525), R(1875657040), "5,07", "179,7")
		Ouvrir()
		Dim cellule = TableImc()

		Assert.Equal(Color.FromArgb(0, 172, 236), cellule(6, 6))
		Assert.Equal(Color.FromArgb(235, 211, 51), cellule(1, 12))
		Assert.Equal(Color.FromArgb(255, 105, 47), cellule(12, 1))
	End Sub

	''' <summary>118,5 kg at 200 cm: three columns on, 120 kg at 200 cm is a BMI of exactly 30, coloured as obese.</summary>
	<Fact>
	Public Sub BmiOfExactlyThirtyIsColouredAsObese()
		Profil(R(1875665817), R(1875665630), "200", "118,5")
		Ouvrir()

		Assert.Equal(Color.FromArgb(255, 105, 47), TableImc()(9, 6))
	End Sub
End Class
