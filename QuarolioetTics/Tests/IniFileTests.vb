''' <summary>The profile settings jobs through IniFile and the Kernel32 stand-in beside the executable.</summary>
Public Class IniFileTests
	Implements IDisposable

	Private ReadOnly _file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".ini")

	Public Sub Dispose() Implements IDisposable.Dispose
		If File.Exists(_file) Then File.Delete(_file)
	End Sub

	<Fact>
	Public Sub WritesAValueAndReadsItBack()
		Assert.True(IniFile.WriteIniValue("Profil", "Poids", "72,5", _file))
		Assert.True(IniFile.WriteIniValue("Profil", "Poids", "71", _file))
		Dim valeur As String = Nothing
		IniFile.ReadIniValue("Profil", "Poids", "0", valeur, _file)
		Assert.Equal("71", valeur)
	End Sub

	<Fact>
	Public Sub ReadsAWholeSectionAsNamesAndValues()
		IniFile.WriteIniValue("Autre", "x", "1", _file)
		IniFile.WriteIniValue("Profil", "Taille", "180", _file)
		IniFile.WriteIniValue("Profil", "Sexe", "F", _file)
		Dim section = IniFile.ReadIniSection(_file, "Profil")
		Assert.Equal(2, section.Count)
		Assert.Equal("180", section("Taille"))
		Assert.Equal("F", section("Sexe"))
	End Sub

	<Fact>
	Public Sub MissingSectionGivesNothingAndMissingKeyTheDefault()
		IniFile.WriteIniValue("Profil", "Taille", "180", _file)
		Assert.Null(IniFile.ReadIniSection(_file, "Absente"))
		Dim valeur As String = Nothing
		IniFile.ReadIniValue("Profil", "Absent", "defaut", valeur, _file)
		Assert.Equal("defaut", valeur)
	End Sub
End Class
