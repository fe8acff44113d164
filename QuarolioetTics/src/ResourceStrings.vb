''' <summary>
''' Stand-in for the program's hidden string table. Every id gives the same neutral placeholder,
''' the letter R followed by the id's digits. Only the ids whose value a file format, a protocol or
''' a .NET API needs, or that the code cuts, splits or compares with a literal, get a definite value
''' in the table below; each entry names the line that needs it.
''' </summary>
Friend NotInheritable Class ResourceStrings

	' The maker's web site and licence server: the .config setting ServerAddress, which points at this machine.
	Private Shared ReadOnly ServerAddress As String = Configuration.ConfigurationManager.AppSettings("ServerAddress")

	Private Shared ReadOnly Values As New Dictionary(Of Integer, String) From {
		{1875657783, "="},             ' IniFile.vb:121, the INI key/value separator
		{1875667406, ""},              ' CultureSetup.vb:12-13, the invariant culture
		{1875661902, "dd/MM/yyyy"},    ' CultureSetup.vb:16-18, day-node names are read back as dd MM yyyy
		{1875657775, "/"},             ' CultureSetup.vb:19, the date separator
		{1875657148, ","},             ' CultureSetup.vb:21, the decimal separator (also the size and position separator, MainForm2.Handlers.vb:574,588 and MainForm2.Load.vb:124-138)
		{1875658226, "Nom"},           ' MainForm2.Load.vb:153,174, DataPropertyName: ActivityRecord.Nom, ActivityItem2.Nom
		{1875658281, "Poids"},         ' MainForm2.Load.vb:179, DataPropertyName: ActivityItem2.Poids
		{1875658116, "Calorie"},       ' MainForm2.Load.vb:163,184, DataPropertyName: ActivityRecord.Calorie, ActivityItem2.Calorie
		{1875658232, "Quantite"},      ' MainForm2.Load.vb:158, DataPropertyName: ActivityRecord.Quantite
		{1875658483, "']"},            ' ItemSearch.vb:16, FoodDataStore.vb:36: XPath suffix closing 1875658463
		{1875657791, "1.0"},           ' DietXmlStore.vb:24, ActivityXmlStorage.vb:20: the XML declaration's version
		{1875658693, "utf-8"},         ' DietXmlStore.vb:25, ActivityXmlStorage.vb:20: the XML declaration's encoding
		{1875657767, "R"},             ' DietXmlStore.vb:1418 cuts day names as one prefix character, then dd MM yyyy
		{1875643225, OnServer(1875643225)},    ' AppPaths.vb:107 (the web-site link) and RemoteClient.vb:9, the web site
		{1875660194, OnServer(1875660194)},    ' Utilities.vb:249, the web site opened after a profile is saved (MainForm.vb:400)
		{1875682907, OnServer(1875682907)},    ' RemoteClient.vb:55, the licence server's activation address
		{1875682867, OnServer(1875682867)},    ' RemoteClient.vb:100,138, its registration and verification address
		{1875651691, "POST"},          ' RemoteClient.vb:61,104,142, the HTTP method of the licence requests
		{1875671087, "R71087.xml"},    ' AppPaths.vb:43-45, the weights-file suffix: 6 characters cut from the name, then an extension
		{1875659703, "xdg-open"},      ' AppPaths.vb:109, the program that opens an address when the shell cannot (Mono cannot)
		{1875644181, "22"},           ' HardwareIdentity.vb:74,86, the licence key length read with CInt (line 56 ensures 22 characters)
		{1875657140, "0"},             ' MainForm.vb:287,370 write it as the Message33 flag that MainForm2.Load.vb:69 reads with CByte
		{1875671044, "1"},             ' MainForm.vb:289,372 write it as the Message33 flag that MainForm2.Load.vb:69 reads with CByte
		{1875700906, "2"},             ' MainForm2.Load.vb:272 writes it as the Message11 default that the next opening reads with CDbl (line 275)
		{1875700914, "G"},             ' MainForm2.Load.vb:295, the weight chart's Y-axis LabelStyle.Format, a .NET numeric format string
		{1875683045, OnServer(1875683045)},    ' RemoteClient.vb:30, the version text the update checks compare (MainForm2.Load.vb:507,561)
		{1875701558, OnServer(1875701558)},    ' MainForm2.Load.vb:517,564, the download page opened for a new version (address prefix)
		{1875701381, OnServer(1875701381)},    ' MainForm2.Load.vb:575, the version page opened when up to date (address prefix)
		{1875659654, OnServer(1875659654)},    ' MainForm2.Handlers.vb:281,283, the online help page
		{1875704226, OnServer(1875704226)},    ' MainForm2.Handlers.vb:848,850, the web-site page of the main window's menu
		{1875651775, OnServer(1875651775)},    ' WeightListForm.vb:30, the activity list to download
		{1875700647, "|"}              ' MainForm2.Commands.vb:392 ends a printed page at this line, which MainForm2.DateRangePrint.vb:30 writes as "|" between days
	}

	' MainForm.vb:262,346 write a new profile INI's first lines in one text: its section header and the keys Message15
	' (read at MainForm2.Load.vb:61) and Message12 (MainForm2.Load.vb:358), through the other ids' values.
	Shared Sub New()
		Values.Add(1875671137, "[" & GetString(1875662820) & "]" & vbCrLf & GetString(1875657658) & "=")
		Values.Add(1875671162, vbCrLf & GetString(1875658134) & "=")
		' ItemSearch.vb:16 and FoodDataStore.vb:36 select a category by its name attribute between this prefix and the
		' suffix 1875658483; FoodDataStore.vb:15,238 select the recipes category 1875664127 the same way, and
		' FoodDataStore.vb:259,277 one recipe of it by its name.
		Values.Add(1875658463, GetString(1875658488) & "[@" & GetString(1875658226) & "='")
		Values.Add(1875658375, GetString(1875658463) & GetString(1875664127) & GetString(1875658483))
		Values.Add(1875658243, GetString(1875658375) & "/" & GetString(1875658401) & "[@" & GetString(1875658226) & "='")
		' MealOrderForm.vb:92 loads it as the empty food file whose root the categories are appended to: the root element
		' the data files are made with (DietXmlStore.vb:30).
		Values.Add(1875680840, "<" & GetString(1875658705) & "/>")
		' MainForm2.Handlers.vb:461,480 give it to SaveFileDialog.Filter, which needs a description and a pattern: the CSV files
		' CsvSerializer writes, the description being the id's placeholder.
		Values.Add(1875703678, "R1875703678|*.csv")
	End Sub

	Private Sub New()
	End Sub

	''' <summary>An address on the server of the setting, named by the id's placeholder.</summary>
	Private Shared Function OnServer(ByVal id As Integer) As String
		Return ServerAddress & "R" & id.ToString(Globalization.CultureInfo.InvariantCulture)
	End Function

	Friend Shared Function GetString(ByVal id As Integer) As String
		Dim value As String = Nothing
		If Values.TryGetValue(id, value) Then Return value
		Return "R" & id.ToString(Globalization.CultureInfo.InvariantCulture)
	End Function
End Class
