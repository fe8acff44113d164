Imports System.Text

''' <summary>
''' Encodes a free text so it can be kept in an XML value or sent in a query: fl gives the
''' Base64 of its UTF-8 bytes and fm gives the text back.
''' </summary>
Public Module XmlTextCodec

    Public Function fl(ByVal texte As String) As String
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(texte))
    End Function

    Public Function fm(ByVal code As String) As String
        Return Encoding.UTF8.GetString(Convert.FromBase64String(code))
    End Function

End Module
