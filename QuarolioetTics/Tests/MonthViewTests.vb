''' <summary>The month view CalendarForm, opened as MainForm2.OnStatisticsClick opens it, on files the test writes.</summary>
Public Class MonthViewTests
	Inherits StoreTest

	Private Shared Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
		For Each child As Control In parent.Controls
			Yield child
			For Each grandChild In Descendants(child)
				Yield grandChild
			Next
		Next
	End Function

	''' <summary>Today: 150 g of apple, a walk of 150 kcal, a weighing and the day note, in the order the form reads them.</summary>
	<Fact>
	Public Sub TodaysBlocksComeFromTheDiaryActivityAndWeightFiles()
		Dim jour As String = Date.Today.ToShortDateString()
		Dim user = MainForm2.CurrentUser
		user.comptabiliseActivites = 1
		Dim journal = NouveauJournal(jour)
		DietXmlStore.xmlAjouterAliment(New Food With {.Name = "Pomme", .Calories = 52, .Proteins = 0.3F, .Carbohydrates = 12, .Lipids = 0.2F}, Labels(0), jour, 150, 1, journal)
		XmlStorage.WriteXmlField(user.cheminBolXml, jour, "Reste : une pomme", True, journal)
		ActivityXmlStorage.CreateXmlFile(user.cheminActiviteXml, True)
		ActivityXmlStorage.EnsureDayNodeInFile(jour, user.cheminActiviteXml)
		Dim activites = Relu(user.cheminActiviteXml)
		ActivityXmlStorage.AddActivityEntry(New ActivityRecord("Marche rapide", 30, 150, 7.5F, 18.75F, 3.5F, Date.Today), jour, activites)
		activites.Save(user.cheminActiviteXml)
		MeasurementFile.SaveRecords(New List(Of WeightEntry) From {New WeightEntry(Date.Today, 61.5F)}, user.cheminPoids)

		Using form As New CalendarForm(Relu(user.cheminBolXml), Relu(user.cheminActiviteXml))
			form.Show()
			Application.DoEvents()
			Dim blocks = Descendants(form).OfType(Of Calendar)().Single().CalendarEvents.Cast(Of Composants.Information)().
				Where(Function(b) b.StartTime = Date.Today).ToList()

			Assert.Equal({NiceColors.Color1, NiceColors.Color0, NiceColors.Color0, NiceColors.Color2, Color.FromArgb(255, 69, 56)}, blocks.Select(Function(b) b.BackColor))
			Assert.Equal({"Activités réalisées :150 kcal", "Repas vécu : 78 kcal", " P : 0 G : 18 L : 0",
			              "Poids 61,5" & R(1875668626) & user.unitePoids, "Reliquats Reste : une pomme"}, blocks.Select(Function(b) b.Text))
		End Using
	End Sub
End Class
