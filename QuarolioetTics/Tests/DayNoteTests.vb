Imports System.Xml

''' <summary>The day note, written where the diary's note indicator reads it.</summary>
Public Class DayNoteTests
	Inherits DataFileTest

	Private ReadOnly _file As String = Path.Combine(Dossier, "journal.xml")

	<Fact>
	Public Sub NoteIsWrittenUnderTheDayAndReadBack()
		Dim jour As String = New Date(2024, 3, 9).ToShortDateString()
		Dim nomJour As String = R(1875657767) & jour.Replace(R(1875657775), "")
		Dim doc As New XmlDocument
		doc.LoadXml("<Racine><" & nomJour & "/></Racine>")

		XmlStorage.WriteXmlField(_file, jour, "Reste : ½ baguette", True, doc)
		XmlStorage.WriteXmlField(_file, jour, "Reste : une pomme", True, doc)

		Dim relu As New XmlDocument
		relu.Load(_file)
		Assert.Equal(1, relu.DocumentElement(nomJour).ChildNodes.Count)
		Assert.NotEqual("", relu.DocumentElement(nomJour)(R(1875658644)).InnerText)
		Assert.Equal("Reste : une pomme", XmlStorage.ReadXmlField(jour, relu))
		Assert.Equal("", XmlStorage.ReadXmlField(New Date(2024, 3, 10).ToShortDateString(), relu))
	End Sub

	''' <summary>The earlier layout's entry: writing with create replaces all the old values of the key.</summary>
	<Fact>
	Public Sub AnEntryOfTheEarlierLayoutKeepsOnlyTheValueWritten()
		Dim doc As New XmlDocument
		doc.LoadXml("<Racine><Values.Note><Value>a</Value><Value>b</Value></Values.Note></Racine>")
		XmlStorage.WriteXmlEntry(_file, "Note", "c", True, doc)
		Assert.Equal(1, doc.DocumentElement("Values.Note").ChildNodes.Count)
		Assert.Equal("c", XmlStorage.ReadXmlEntry("Note", doc))
	End Sub
End Class
