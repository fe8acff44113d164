''' <summary>The backups of the food file (BackupForm): one made, then restored over a food file that no longer parses.</summary>
<Collection("MainForm2")>
Public Class BackupTests
	Inherits DataFileTest

	Private ReadOnly _dataFolder As String = MainForm2.DataFolder

	Public Sub New()
		MainForm2.DataFolder = Dossier
	End Sub

	Public Overrides Sub Dispose()
		MainForm2.DataFolder = _dataFolder
		MyBase.Dispose()
	End Sub

	''' <summary>Raised while the restore's message shows: after it the program ends (through the web site).</summary>
	Private NotInheritable Class RestoreMessageShown
		Inherits Exception
	End Class

	''' <summary>
	''' The first button copies the food file into Backup/ and lists it. When the food file no longer parses, the
	''' window opened then lists that backup, and its second button copies it back over the food file. The restore
	''' then shows its message and ends the program: the test runs it on a thread of its own and stops it at that
	''' message, so that neither the process nor the test thread's windows are left to it.
	''' </summary>
	<Fact>
	Public Sub ABackupRestoresTheFoodFile()
		Dim aliments = Path.Combine(Dossier, R(1875658445))
		File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, R(1875658445)), aliments)
		Dim contenu = File.ReadAllBytes(aliments)

		Dim sauvegarde As String
		Using form As New BackupForm(), clock = ProfileTests.Answer(DialogResult.OK)
			form.Show()
			WizardTests.Field(Of Button)(form, "Btn_Save").PerformClick()
			sauvegarde = Path.GetFileNameWithoutExtension(Directory.GetFiles(Path.Combine(Dossier, "Backup")).Single())
			Assert.Equal({sauvegarde}, WizardTests.Field(Of ListBox)(form, "ListeBackup").Items.Cast(Of String)())
		End Using
		Assert.Equal(contenu, File.ReadAllBytes(Path.Combine(Dossier, "Backup", sauvegarde & ".bac")))

		File.WriteAllText(aliments, "<" & R(1875658705) & "><")
		Dim listee As Object() = Nothing, restaure As Byte() = Nothing, erreur As Exception = Nothing
		Dim fil As New Threading.Thread(Sub()
			Try
				Using form As New BackupForm(), clock As New Timer With {.Interval = 50}
					form.Show()
					Dim liste = WizardTests.Field(Of ListBox)(form, "ListeBackup")
					listee = liste.Items.Cast(Of Object)().ToArray()
					liste.SelectedIndex = 0
					AddHandler clock.Tick, Sub()
						If Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = "MessageBoxForm") Then
							clock.Stop()
							restaure = File.ReadAllBytes(aliments)
							Throw New RestoreMessageShown()
						End If
					End Sub
					clock.Start()
					Try
						WizardTests.Field(Of Button)(form, "Btn_Delete").PerformClick()
					Finally
						For Each message In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
							message.Dispose()
						Next
					End Try
				End Using
			Catch ex As Exception
				erreur = ex
			End Try
		End Sub)
		fil.SetApartmentState(Threading.ApartmentState.STA)
		fil.Start()
		Assert.True(fil.Join(20000), "the restore did not reach its message")
		Assert.IsType(Of RestoreMessageShown)(erreur)
		Assert.Equal({CObj(sauvegarde)}, listee)
		Assert.Equal(contenu, restaure)
	End Sub
End Class
