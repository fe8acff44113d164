Imports System.Xml

''' <summary>
''' Shows an XML document (the diary) as indented text, read only.
''' </summary>
Friend NotInheritable Class XmlViewerForm
    Inherits Form

    Public Sub New(ByVal document As XmlDocument)
        Text = "XML"
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(600, 500)
        Dim texte As New IO.StringWriter()
        Using ecrivain As XmlWriter = XmlWriter.Create(texte, New XmlWriterSettings With {.Indent = True})
            document.Save(ecrivain)
        End Using
        Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill, .Text = texte.ToString()})
    End Sub

End Class
