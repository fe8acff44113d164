''' <summary>
''' The main window's update check (its menu item) against the stand-in of the maker's server, which publishes the
''' version text. The page the check opens tells its answer; it is opened through xdg-open, whose BROWSER here only
''' notes the address.
''' </summary>
<Collection("MainForm2")>
Public Class UpdateCheckTests
	Inherits DataFileTest

	Private ReadOnly _dataFolder As String = MainForm2.DataFolder
	Private ReadOnly _applicationFolder As String = AppPaths.ApplicationFolder
	Private ReadOnly _browser As String = Environment.GetEnvironmentVariable("BROWSER")
	Private _form As MainForm2

	Public Sub New()
		MainForm2.DataFolder = Dossier
		AppPaths.ApplicationFolder = Dossier
		For Each fichier In {R(1875658445), R(1875658333)}
			File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fichier), Path.Combine(Dossier, fichier))
		Next
		File.WriteAllText(Path.Combine(Dossier, "browser.sh"), "echo ""$1"" >> """ & Path.Combine(Dossier, "opened") & """" & vbLf)
		Environment.SetEnvironmentVariable("BROWSER", "sh " & Path.Combine(Dossier, "browser.sh"))
	End Sub

	Public Overrides Sub Dispose()
		If _form IsNot Nothing Then _form.Dispose()
		Environment.SetEnvironmentVariable("BROWSER", _browser)
		MainForm2.DataFolder = _dataFolder
		AppPaths.ApplicationFolder = _applicationFolder
		MyBase.Dispose()
	End Sub

	''' <summary>Opens the window for the profile the wizard made, as the chooser does.</summary>
	Private Sub OpenForm()
		Dim user As New Utilisateur("Lea") With {.nom = "Lea", .cheminBolXml = Path.Combine(Dossier, "Lea" & R(1875671072)),
			.cheminPoids = Path.Combine(Dossier, "Lea" & R(1875671087)), .cheminActiviteXml = Path.Combine(Dossier, "Lea" & R(1875671052))}
		_form = New MainForm2(user)
		_form.Show()
		Application.DoEvents()
	End Sub

	''' <summary>Clicks the update item and returns the address the check opened.</summary>
	Private Function CheckForUpdates() As String
		Dim opened = Path.Combine(Dossier, "opened")
		File.Delete(opened)
		_form.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.OfType(Of ToolStripMenuItem)()) _
			.SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)()).Single(Function(i) i.Name = "_menuItemUpdate").PerformClick()
		Assert.True(StandInServer.Until(Function() File.Exists(opened) AndAlso File.ReadAllText(opened).EndsWith(vbLf)), "no page opened")
		Return File.ReadAllText(opened).TrimEnd()
	End Function

	''' <summary>
	''' The server's text equal to the version that ends the title: the version page (up to date). Another text: the
	''' download page of a new version. On the check's days, the prompt of the check at load is answered No.
	''' </summary>
	<Fact>
	Public Sub TheCheckOpensTheVersionPageWhenUpToDateAndTheDownloadPageForANewVersion()
		ProfileTests.CreateProfile("Lea")
		Dim site = Path.Combine(Dossier, "site")
		Directory.CreateDirectory(site)
		Dim versionText = Path.Combine(site, New Uri(R(1875683045)).Segments.Last())
		Using server As New StandInServer(site), clock = ProfileTests.Answer(DialogResult.No, DialogResult.No, DialogResult.No)
			OpenForm()
			Dim version = Right(_form.Text, 5)
			File.WriteAllText(versionText, version)
			Assert.Equal(R(1875701381) & version, CheckForUpdates())

			File.WriteAllText(versionText, "9.9.9")
			Assert.Equal(R(1875701558) & version, CheckForUpdates())
		End Using
	End Sub
End Class
