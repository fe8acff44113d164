''' <summary>The chart options and the comparison help, from the main window's menus.</summary>
Public Class ChartHelpTests
	Inherits HistoryWindowTest

	''' <summary>
	''' The options dialog saves the goal lines to the profile and the next weight chart draws them; the
	''' trend line is refused without a licence.
	''' </summary>
	<Fact>
	Public Sub ChartOptionsSaveTheGoalLinesAndRefuseTheTrendWithoutALicence()
		Pese(-5, 84) : Pese(-2, 83)
		Ouvrir()
		Dim coches As Boolean() = Nothing

		Dim fenetres = Modaux(Sub() Form.OnSettingsClick(Nothing, Nothing), Sub(f)
			If TypeOf f Is StartupOptionsForm Then
				Dim lignes = CType(f.Controls.Find("Chk1", True).Single(), CheckBox), tendance = CType(f.Controls.Find("Chk2", True).Single(), CheckBox)
				lignes.Checked = True
				tendance.Checked = True
				coches = {lignes.Checked, tendance.Checked}
				CType(f, StartupOptionsForm).OnOkClicked(Nothing, Nothing)
			End If
		End Sub)

		Assert.Equal(3, fenetres.Count)
		Assert.Equal({True, False}, coches)
		Dim profil = IniFile.ReadIniSection(Path.Combine(Dossier, MainForm2.CurrentUser.nom & R(1875662838)), R(1875662820))
		Assert.Equal({R(1875671044), R(1875657140)}, {profil(StringResources.MessageStrings.Message09), profil(StringResources.MessageStrings.Message10)})
		Form.RedrawChart(Nothing, EventArgs.Empty)
		Assert.Equal(2, Form.CalorieChart.Annotations.Count)
	End Sub

	<Fact>
	Public Sub EachComparisonHelpItemOpensItsHelpWindow()
		Ouvrir()
		Dim textes As New List(Of String)

		Dim fenetres = Modaux(Sub()
			Form.ShowChartOne(Nothing, Nothing)
			Form.ShowChartThree(Nothing, Nothing)
			Form.ShowChartFive(Nothing, Nothing)
		End Sub, Sub(f) textes.Add(f.Text & "|" & CType(f, MessageDialog)._messageLabel.Text))

		Assert.Equal(3, fenetres.Count)
		Assert.All(textes, Sub(t) Assert.Equal(R(1875647003) & "|" & R(1875647035), t))
	End Sub
End Class
