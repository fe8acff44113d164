''' <summary>The profile dialog of the main window's menu, on the files written by MainWindowTest.</summary>
Public Class DietTests
	Inherits MainWindowTest

	''' <summary>The food choice is saved in the profile as the list's index, which the next opening selects again.</summary>
	<Fact>
	Public Sub TheFoodChoiceSavedIsSelectedAtTheNextOpening()
		VersionComplete()
		Ouvrir()
		Ensuite(Of DietForm)(Sub(f)
			Champ(Of ComboBox)(f, "cbb_Aliment").SelectedIndex = 3
			f.SaveFoodChoice(Nothing, EventArgs.Empty)
			f.Close()
		End Sub)
		Repondre()
		Fenetre.OpenSummaryDialog(Nothing, EventArgs.Empty)
		Dim choix As Integer = -1
		Ensuite(Of DietForm)(Sub(f)
			choix = Champ(Of ComboBox)(f, "cbb_Aliment").SelectedIndex
			f.Close()
		End Sub)
		Fenetre.OpenSummaryDialog(Nothing, EventArgs.Empty)

		ToutFait()
		Assert.Equal("3", LireProfil(StringResources.MessageStrings.Message11))
		Assert.Equal(3, choix)
	End Sub
End Class
