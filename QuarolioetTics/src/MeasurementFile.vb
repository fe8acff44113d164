' Reads and writes a user's weight and body-measurement history as an XML file. CreateXmlDocument
' builds an empty document with a declaration and a "Result" root, and can save it to disk.
' CreateDefaultFile writes that empty file at the current user's path. SaveRecords fills a fresh
' empty document with one "Poids" element per entry and then overwrites the file. LoadRecords
' reverses this and rebuilds a WeightEntry from each child of the root, so both directions must
' use the same StringResources.PathStrings attribute names.
Imports System.Xml

Public Module MeasurementFile

    ''' <summary>
    ''' Permet de créer un XmlDoucment 
    ''' </summary>
    ''' <param name="fileXml">chemin du fichier </param>
    ''' <param name="shouldSave"> doit être sauvegarder  : True</param>
    ''' <returns>Un XmlDocument</returns>
    Function CreateXmlDocument(ByVal fileXml As String, ByVal shouldSave As Boolean) As XmlDocument
        Dim newXmlDoc As New XmlDocument()
        Dim tableNode As XmlElement

        'Paramétre du Xml
        Dim xmlDeclaration As XmlDeclaration = newXmlDoc.CreateXmlDeclaration("1.0", "utf-8", Nothing)
        ' The declaration is appended before the root element so that it is the document's first
        ' node.
        newXmlDoc.AppendChild(xmlDeclaration)

        tableNode = newXmlDoc.CreateElement("Result")
        newXmlDoc.AppendChild(tableNode)

        ' With False the document stays in memory only, which lets SaveRecords fill it before
        ' making a single save.
        If shouldSave = True Then
            newXmlDoc.Save(fileXml)
        End If

        Return newXmlDoc
    End Function

    ''' <summary>
    ''' Permes de créer un fichier XML
    ''' </summary>
    ''' <returns>Return true</returns>
    Function CreateDefaultFile() As Boolean
        ' Overwrites any existing file at the user's path with an empty root, so entries already
        ' in it are lost; the result is always True, and save errors surface as exceptions.
        CreateXmlDocument(MainForm2.CurrentUser.cheminPoids.ToString, True)
        Return True
    End Function

    ''' <summary>
    ''' Load le fichier XmlDocument
    ''' </summary>
    ''' <returns>Retourne une liste list(of WeightEntry)</returns>
    Function LoadRecords(ByVal chemin As String) As List(Of WeightEntry)
        Dim xmlListPoids As New List(Of WeightEntry)
        Dim doc As New XmlDocument()
        ' With no resolver, Load does not fetch external DTDs or entities referenced by the file.
        doc.XmlResolver = Nothing
        doc.Load(chemin)

        ' Every child of the root is treated as an XmlElement, one per saved entry.
        For Each nodeTable As XmlElement In doc.DocumentElement.ChildNodes
            ' The date attribute and the element text (the weight) are required: CDate or CSng
            ' throwing on an empty or unparseable value stops the whole load.
            Dim xmlPoids As New WeightEntry(CDate(nodeTable.GetAttribute(StringResources.PathStrings.DateP)), CSng(nodeTable.InnerText))

            ' A missing or empty measurement attribute becomes 0 rather than failing.
            xmlPoids.Mensurations.Poitrine = If(String.IsNullOrEmpty(nodeTable.GetAttribute(StringResources.PathStrings.TextOne)), 0, CSng(nodeTable.GetAttribute(StringResources.PathStrings.TextOne)))
            xmlPoids.Mensurations.Ventre = If(String.IsNullOrEmpty(nodeTable.GetAttribute(StringResources.PathStrings.TextTwo)), 0, CSng(nodeTable.GetAttribute(StringResources.PathStrings.TextTwo)))
            xmlPoids.Mensurations.Cuisse = If(String.IsNullOrEmpty(nodeTable.GetAttribute(StringResources.PathStrings.TextThree)), 0, CSng(nodeTable.GetAttribute(StringResources.PathStrings.TextThree)))
            xmlPoids.Mensurations.Bras = If(String.IsNullOrEmpty(nodeTable.GetAttribute(StringResources.PathStrings.TextFour)), 0, CSng(nodeTable.GetAttribute(StringResources.PathStrings.TextFour)))
            ' The waist value is read with CInt, so a stored "80.6" becomes 81, while the other
            ' measurements keep their decimals.
            xmlPoids.Mensurations.TourTaille = If(String.IsNullOrEmpty(nodeTable.GetAttribute(StringResources.PathStrings.TextFive)), 0, CInt(nodeTable.GetAttribute(StringResources.PathStrings.TextFive)))
            xmlListPoids.Add(xmlPoids)
        Next nodeTable

        Return xmlListPoids
    End Function

    ''' <summary>
    ''' Sauvegarde d'un fichier XML
    ''' </summary>
    ''' <param name="xmlList">Une List(of WeightEntry)</param>
    ''' <param name="xmlPath">Fichier xmlPath</param>
    Function SaveRecords(ByRef xmlList As List(Of WeightEntry), ByVal xmlPath As String) As Boolean
        ' Starting from a fresh empty document means the file ends up holding exactly the list's
        ' entries; an empty list saves only the Result root.
        Dim xmlDoc As XmlDocument = CreateXmlDocument(xmlPath, False)

        For Each xmlPoids As WeightEntry In xmlList
            Dim xmlElt As XmlElement = xmlDoc.CreateElement("Poids")
            ' Only the short date is written, so any time part is dropped; LoadRecords reads it
            ' back with CDate.
            xmlElt.SetAttribute(StringResources.PathStrings.DateP, xmlPoids.DateP.ToShortDateString)
            xmlElt.SetAttribute(StringResources.PathStrings.TextOne, xmlPoids.Mensurations.Poitrine.ToString())
            xmlElt.SetAttribute(StringResources.PathStrings.TextTwo, xmlPoids.Mensurations.Ventre.ToString())
            xmlElt.SetAttribute(StringResources.PathStrings.TextThree, xmlPoids.Mensurations.Cuisse.ToString())
            xmlElt.SetAttribute(StringResources.PathStrings.TextFour, xmlPoids.Mensurations.Bras.ToString())
            xmlElt.SetAttribute(StringResources.PathStrings.TextFive, xmlPoids.Mensurations.TourTaille.ToString())

            ''fin Setatribute
            xmlDoc.DocumentElement.AppendChild(xmlElt).InnerText = xmlPoids.Poids.ToString()
        Next

        xmlDoc.Save(xmlPath)

        Return True
    End Function

End Module
