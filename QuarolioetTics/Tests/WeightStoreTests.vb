''' <summary>The weighings through MeasurementFile, on a weights file the test writes.</summary>
Public Class WeightStoreTests
	Inherits StoreTest

	<Fact>
	Public Sub WeighingKeepsItsFiveMeasurementsInOrder()
		Dim pesee As New WeightEntry(New Date(2024, 3, 9), 81.5F)
		With pesee.Mensurations
			.Poitrine = 101.5F
			.Ventre = 92
			.Cuisse = 58.25F
			.Bras = 33
			.TourTaille = 88
		End With
		Dim liste As New List(Of WeightEntry) From {pesee, New WeightEntry(New Date(2024, 3, 2), 82)}
		MeasurementFile.SaveRecords(liste, MainForm2.CurrentUser.cheminPoids)

		Dim relues = MeasurementFile.LoadRecords(MainForm2.CurrentUser.cheminPoids)
		Assert.Equal({New Date(2024, 3, 9), New Date(2024, 3, 2)}, relues.Select(Function(p) p.DateP).ToArray())
		Assert.Equal(81.5F, relues(0).Poids)
		Dim m = relues(0).Mensurations
		Assert.Equal({101.5F, 92.0F, 58.25F, 33.0F}, {m.Poitrine, m.Ventre, m.Cuisse, m.Bras})
		Assert.Equal(88, m.TourTaille)
	End Sub
End Class
