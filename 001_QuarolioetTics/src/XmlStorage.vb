Imports System.Xml

Public Module XmlStorage
    Public Function WriteXmlField(ByVal path As String, ByVal key As String, ByVal value As String, ByVal create As Boolean, ByVal doc As XmlDocument) As Boolean

        ' Spaces are removed because an XML element name cannot contain them; "Daily Goal" maps to
        ' "Values.DailyGoal".
        Dim node As String = "Values." & key.Replace(" ", Nothing)


        ' The Values.* element must already exist under the root, or Item returns Nothing and the
        ' write throws.
        If create = True Then
            For Each xmlnode As XmlNode In doc.DocumentElement.Item(node).ChildNodes
                If xmlnode.Name.Equals("Value") Then
                    xmlnode.ParentNode.RemoveChild(xmlnode)
                End If
            Next
        End If

        Dim XmlEnfant As XmlElement = doc.CreateElement("Value")
        XmlEnfant.InnerText = XmlTextCodec.fl(value)
        doc.DocumentElement.Item(node).AppendChild(XmlEnfant)

        ' The whole document is saved on every write; errors throw, so True is the only return
        ' value.
        doc.Save(path)

        Return True
    End Function

    Public Function ReadXmlField(ByVal key As String, doc As XmlDocument) As String
        Dim node As String = "Values." & key.Replace(" ", Nothing)

        ' Only direct children of the root are searched, with a case-sensitive name match.
        For Each xmlnode As XmlNode In doc.DocumentElement.ChildNodes
            If xmlnode.Name.Equals(node) Then
                If Not xmlnode.Item("Value") Is Nothing Then
                    ' Only the first Value element's first child is read, and it must be a text
                    ' node or the cast fails.
                    For Each xmlNodeValue As XmlText In xmlnode.Item("Value").ChildNodes
                        Return XmlTextCodec.fm(xmlNodeValue.InnerText)
                    Next
                End If
            End If
        Next
        ' A missing key, Value element or text node all give String.Empty.
        Return String.Empty
    End Function

    ''' <summary>
    ''' Same steps as WriteXmlField.
    ''' </summary>
    Public Function WriteXmlEntry(ByVal path As String, ByVal key As String, ByVal value As String, ByVal create As Boolean, ByVal doc As XmlDocument) As Boolean

        Dim node As String = "Values." & key.Replace(" ", Nothing)

        If create = True Then
            For Each xmlnode As XmlNode In doc.DocumentElement.Item(node).ChildNodes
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
