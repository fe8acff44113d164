''' <summary>The licence gate: limited mode unless a line of the licence file equals y.mp of the machine key.</summary>
Public Class LicenceTests
	Implements IDisposable

	Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
	Private ReadOnly _dataFolder As String = MainForm2.DataFolder

	Public Sub New()
		Directory.CreateDirectory(_folder)
		MainForm2.DataFolder = _folder
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		MainForm2.DataFolder = _dataFolder
		Directory.Delete(_folder, True)
	End Sub

	''' <summary>
	''' Lines that are not the key's digest (an empty line, the key itself, another machine's digest) are
	''' refused: the check has run and the program stays in limited mode.
	''' </summary>
	<Fact>
	Public Sub RefusesALicenceFileWhoseLinesDoNotMatch()
		Dim ids = HardwareIdentity.ReadHardwareIds()
		Dim key = Left(ids(0) & ids(1), CInt(ResourceStrings.GetString(1875644181)))
		File.WriteAllLines(Path.Combine(_folder, ResourceStrings.GetString(1875644194)), {"", key, y.mp(key & "x")})
		Assert.Null(HardwareIdentity.VerifyLicense())
		Assert.True(HardwareIdentity._licenseChecked)
		Assert.False(HardwareIdentity.IsLicenseValid())
	End Sub
End Class
