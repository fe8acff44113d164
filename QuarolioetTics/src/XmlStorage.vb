Imports System.Xml

Public Module XmlStorage
    ''' <summary>
    ''' Writes the note of the key's day: the encoded text goes into the day node's note child,
    ''' which DietXmlStore and ActivityXmlStorage read to show the note indicators. The child is
    ''' created when the day has none, and replaced otherwise.
    ''' </summary>
    Public Function WriteXmlField(ByVal path As String, ByVal key As String, ByVal value As String, ByVal create As Boolean, ByVal doc As XmlDocument) As Boolean
        Dim jour As XmlNode = doc.DocumentElement.Item(ResourceStrings.GetString(1875657767) & key.Replace(ResourceStrings.GetString(1875657775), Nothing))
        If jour.Item(ResourceStrings.GetString(1875658644)) Is Nothing Then
            jour.AppendChild(doc.CreateElement(ResourceStrings.GetString(1875658644)))
        End If
        jour.Item(ResourceStrings.GetString(1875658644)).InnerText = XmlTextCodec.fl(value)

        ' The whole document is saved on every write; errors throw, so True is the only return
        ' value.
        doc.Save(path)

        Return True
    End Function

    ''' <summary>
    ''' Reads the note of the key's day; a day without a note gives String.Empty.
    ''' </summary>
    Public Function ReadXmlField(ByVal key As String, doc As XmlDocument) As String
        Dim jour As XmlNode = doc.DocumentElement.Item(ResourceStrings.GetString(1875657767) & key.Replace(ResourceStrings.GetString(1875657775), Nothing))
        If jour Is Nothing OrElse jour.Item(ResourceStrings.GetString(1875658644)) Is Nothing Then Return String.Empty
        Return XmlTextCodec.fm(jour.Item(ResourceStrings.GetString(1875658644)).InnerText)
    End Function

    ''' <summary>
    ''' The earlier layout, a "Values." root child per key, which no day reader looks at. The
    ''' notes of both files go through WriteXmlField and ReadXmlField.
    ''' </summary>
    Public Function WriteXmlEntry(ByVal path As String, ByVal key As String, ByVal value As String, ByVal create As Boolean, ByVal doc As XmlDocument) As Boolean

        Dim node As String = "Values." & key.Replace(" ", Nothing)

        If create = True Then
            For Each xmlnode As XmlNode In doc.DocumentElement.Item(node).ChildNodes.Cast(Of XmlNode)().ToList()
                If xmlnode.Name.Equals("Value") Then
                    xmlnode.ParentNode.RemoveChild(xmlnode)
                End If
            Next
        End If

        Dim XmlEnfant As XmlElement = doc.CreateElement("Value")
        XmlEnfant.InnerText = XmlTextCodec.fl(value)
        doc.DocumentElement.Item(node).AppendChild(XmlEnfant)

        doc.Save(path)

        Return True
    End Function

    Public Function ReadXmlEntry(ByVal key As String, doc As XmlDocument) As String
        Dim node As String = "Values." & key.Replace(" ", Nothing)

        For Each xmlnode As XmlNode In doc.DocumentElement.ChildNodes
            If xmlnode.Name.Equals(node) Then
                If Not xmlnode.Item("Value") Is Nothing Then
                    For Each xmlNodeValue As XmlText In xmlnode.Item("Value").ChildNodes
                        Return XmlTextCodec.fm(xmlNodeValue.InnerText)
                    Next
                End If
            End If
        Next
        Return String.Empty
    End Function

End Module
