''' <summary>
''' Stand-in for the program's hidden string table. Every id gives the same neutral placeholder,
''' the letter R followed by the id's digits. Only the ids whose value a file format, a protocol or
''' a .NET API needs, or that the code cuts, splits or compares with a literal, get a definite value
''' in the table below; each entry names the line that needs it.
''' </summary>
Friend NotInheritable Class ResourceStrings

	Private Shared ReadOnly Values As New Dictionary(Of Integer, String) From {
		{1875657783, "="},             ' IniFile.vb:121, the INI key/value separator
		{1875667406, ""},              ' CultureSetup.vb:12-13, the invariant culture
		{1875661902, "dd/MM/yyyy"},    ' CultureSetup.vb:16-18, day-node names are read back as dd MM yyyy
		{1875657775, "/"},             ' CultureSetup.vb:19, the date separator
		{1875657148, ","}              ' CultureSetup.vb:21, the decimal separator (MainForm2.3.vb:120 splits with ","c)
	}

	Private Sub New()
	End Sub

	Friend Shared Function GetString(ByVal id As Integer) As String
		Dim value As String = Nothing
		If Values.TryGetValue(id, value) Then Return value
		Return "R" & id.ToString(Globalization.CultureInfo.InvariantCulture)
	End Function
End Class
