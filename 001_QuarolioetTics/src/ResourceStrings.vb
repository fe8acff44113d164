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
		{1875657148, ","},             ' CultureSetup.vb:21, the decimal separator (MainForm2.3.vb:120 splits with ","c)
		{1875658226, "Nom"},           ' MainForm2.3.vb:153,174, DataPropertyName: ActivityRecord.Nom, ActivityItem2.Nom
		{1875658281, "Poids"},         ' MainForm2.3.vb:179, DataPropertyName: ActivityItem2.Poids
		{1875658116, "Calorie"},       ' MainForm2.3.vb:163,184, DataPropertyName: ActivityRecord.Calorie, ActivityItem2.Calorie
		{1875658232, "Quantite"},      ' MainForm2.3.vb:158, DataPropertyName: ActivityRecord.Quantite
		{1875658463, "R1875658488[@Nom='"},  ' ItemSearch.vb:16, FoodDataStore.vb:36: XPath prefix of a category, 1875658488[@1875658226='
		{1875658483, "']"},            ' ItemSearch.vb:16, FoodDataStore.vb:36: XPath suffix closing 1875658463
		{1875658375, "R1875658488[@Nom='R1875664127']"},  ' FoodDataStore.vb:15,238: XPath of the recipes category 1875664127
		{1875658243, "R1875658488[@Nom='R1875664127']/R1875658401[@Nom='"},  ' FoodDataStore.vb:259,277: XPath prefix of a recipe
		{1875657791, "1.0"},           ' DietXmlStore.vb:24, ActivityXmlStorage.vb:20: the XML declaration's version
		{1875658693, "utf-8"},         ' DietXmlStore.vb:25, ActivityXmlStorage.vb:20: the XML declaration's encoding
		{1875657767, "R"}              ' DietXmlStore.vb:1418 cuts day names as one prefix character, then dd MM yyyy
	}

	Private Sub New()
	End Sub

	Friend Shared Function GetString(ByVal id As Integer) As String
		Dim value As String = Nothing
		If Values.TryGetValue(id, value) Then Return value
		Return "R" & id.ToString(Globalization.CultureInfo.InvariantCulture)
	End Function
End Class
