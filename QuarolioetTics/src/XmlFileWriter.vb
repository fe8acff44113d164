Imports System.Xml

''' <summary>
''' Small additions to a loaded document, each saved back to the file the document was loaded
''' from.
''' </summary>
Public Module XmlFileWriter

    ''' <summary>
    ''' Adds an empty food category under the root of the food catalog.
    ''' </summary>
    Public Function AddCategory(ByVal document As XmlDocument, ByVal nom As String) As Boolean
        Dim categorie As XmlElement = document.CreateElement(ResourceStrings.GetString(1875658488))
        categorie.SetAttribute(ResourceStrings.GetString(1875658226), nom)
        document.DocumentElement.AppendChild(categorie)
        document.Save(New Uri(document.BaseURI).LocalPath)
        Return True
    End Function

    ''' <summary>
    ''' Keeps a suggestion as an XML comment under the root.
    ''' </summary>
    Public Function AjoutPropCommentaireXML(ByVal document As XmlDocument, ByVal texte As String) As Boolean
        document.DocumentElement.AppendChild(document.CreateComment(texte))
        document.Save(New Uri(document.BaseURI).LocalPath)
        Return True
    End Function

End Module
