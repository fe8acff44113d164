''' <summary>
''' The profile jobs of the chooser AppPaths: a profile made by the wizard is listed, and deleting it removes its
''' files. The start reads the registry key the installer leaves, which the build puts beside the tests.
''' </summary>
Public Class ProfileTests
	Implements IDisposable

	Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
	Private ReadOnly _dataFolder As String = MainForm2.DataFolder

	Shared Sub New()
		If Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH") Is Nothing Then
			Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "registry"))
		End If
	End Sub

	Public Sub New()
		Directory.CreateDirectory(_folder)
		MainForm2.DataFolder = _folder
		AppPaths.ApplicationFolder = _folder
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		MainForm2.DataFolder = _dataFolder
		Directory.Delete(_folder, True)
	End Sub

	''' <summary>Answers the next message boxes, in order, as the user would click.</summary>
	Friend Shared Function Answer(ByVal ParamArray answers As DialogResult()) As Timer
		Dim pending As New Queue(Of DialogResult)(answers)
		Dim clock As New Timer With {.Interval = 50}
		AddHandler clock.Tick, Sub()
			For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
				If pending.Count > 0 Then box.DialogResult = pending.Dequeue()
			Next
		End Sub
		clock.Start()
		Return clock
	End Function

	Private Function Files(ByVal name As String) As String()
		Return {name & ResourceStrings.GetString(1875662838), name & ResourceStrings.GetString(1875671052),
		        name & ResourceStrings.GetString(1875671072), name & ResourceStrings.GetString(1875671087)}.
		        Select(Function(f) Path.Combine(_folder, f)).ToArray()
	End Function

	''' <summary>Saves a profile through the wizard; the success box is closed without OK, so the program stays.</summary>
	Friend Shared Sub CreateProfile(ByVal name As String)
		Using wizard As New MainForm(), clock = Answer(DialogResult.Cancel)
			wizard.OnFormLoad(Nothing, EventArgs.Empty)
			WizardTests.Field(Of Control)(wizard, "txtName").Text = name
			WizardTests.Calculate(wizard, 1, 30, 60, 160, 0, 1, 60, 1)
			wizard.OnSaveReportClick(Nothing, EventArgs.Empty)
		End Using
	End Sub

	Private Function Chooser() As AppPaths
		Dim form As New AppPaths()
		AppPaths.ApplicationFolder = _folder
		form.AppPaths_Load(Nothing, EventArgs.Empty)
		Return form
	End Function

	<Fact>
	Public Sub ANewProfileGetsItsFourFilesAndIsListed()
		CreateProfile("Marie")
		Assert.All(Files("Marie"), Sub(f) Assert.True(File.Exists(f), f))
		Dim details = IniFile.ReadIniSection(Files("Marie")(0), ResourceStrings.GetString(1875662820))
		Assert.Equal("1629", details(StringResources.MessageStrings.Message15))
		Assert.Equal(Date.Now.ToShortDateString(), details(StringResources.MessageStrings.Message12))
		Using form = Chooser()
			Assert.Equal({"Marie"}, form.Controls.OfType(Of ComboBoxBorder)().Single().Items.Cast(Of String)())
		End Using
	End Sub

	<Fact>
	Public Sub DeletingAProfileRemovesItsFilesAndItsItem()
		CreateProfile("Marie")
		CreateProfile("Paul")
		Using form = Chooser(), clock = Answer(DialogResult.Yes, DialogResult.OK)
			Dim list = form.Controls.OfType(Of ComboBoxBorder)().Single()
			list.SelectedItem = "Marie"
			form.button3_Click(Nothing, EventArgs.Empty)
			Assert.Equal({"Paul"}, list.Items.Cast(Of String)())
		End Using
		Assert.All(Files("Marie"), Sub(f) Assert.False(File.Exists(f), f))
		Assert.All(Files("Paul"), Sub(f) Assert.True(File.Exists(f), f))
	End Sub

	''' <summary>The installer's registry value is looked at on every start; a fresh install without it still opens the chooser.</summary>
	<Fact>
	Public Sub TheChooserOpensWithoutTheInstallersRegistryValue()
		Dim cle = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegItemSystem.SubKeyValeur, True)
		cle.DeleteValue(RegItemSystem.SubKeyVerifCreerIcone)
		Try
			Using form = Chooser()
				Assert.Empty(form.Controls.OfType(Of ComboBoxBorder)().Single().Items)
			End Using
		Finally
			cle.SetValue(RegItemSystem.SubKeyVerifCreerIcone, 0, Microsoft.Win32.RegistryValueKind.DWord)
		End Try
	End Sub
End Class
