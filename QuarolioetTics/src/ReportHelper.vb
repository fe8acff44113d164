Imports System.Xml

Public Module ReportHelper
    ''' <summary>
    ''' Adds one entry's quantity to the row with the same name, or claims the first empty row for
    ''' it. Only rows 0 to 199 are searched, so when all are held by other names the entry is
    ''' dropped.
    ''' </summary>
    Private Function ChargementDonneeMatin(ByRef e(,) As String, ByVal as1 As String) As Boolean
        Dim by As Integer
        Dim i As Integer = 0
        Dim string1 As String = EntryFactory.GetName(as1)
        by = EntryFactory.GetQuantity(as1)
        While Not e(i, 0).Equals(string1) AndAlso Not e(i, 0).Equals("") AndAlso i <> 199
            i += 1
        End While
        If e(i, 0).Equals("") Then
            e(i, 0) = string1
            e(i, 1) = by.ToString
        ElseIf e(i, 0).Equals(string1) Then
            ' The stored total is a string, so + turns it into a number, adds, and stores the sum
            ' back as text.
            e(i, 1) += by
        End If
        Return True
    End Function
    ''' <summary>
    ''' Uses the same row search as ChargementDonneeMatin, but adds up the entry's value instead of
    ''' its quantity.
    ''' </summary>
    Private Function ChargementDonneeSoir(ByRef e(,) As String, ByVal as1 As String) As Boolean
        Dim by As Integer = 0
        Dim var As String = EntryFactory.GetName(as1)
        Dim i As Integer = EntryFactory.GetCalorie(as1)
        While Not e(by, 0).Equals(var) AndAlso Not e(by, 0).Equals("") AndAlso by <> 199
            by = by + 1
        End While
        If e(by, 0).Equals("") Then
            e(by, 0) = var
            e(by, 1) = i.ToString
        ElseIf e(by, 0).Equals(var) Then
            e(by, 1) += i
        End If
        Return True
    End Function
    ''' <summary>
    ''' Sums quantities per name over the first 60 days of the list and returns the rows sorted by
    ''' total, highest first.
    ''' </summary>
    Function BuildRankedTable(ByVal e As List(Of String), ByVal as1 As XmlDocument) As String(,)
        Dim Elm1 As XmlElement
        Dim Elm As XmlElement
        Dim Elm2 As XmlElement
        For i As Integer = 0 To e.Count - 1
            ' Changes the caller's list in place so each entry matches a day element name. Passing
            ' the same list twice adds the prefix twice.
            e(i) = ResourceStrings.GetString(1875657767) & e(i).Replace(ResourceStrings.GetString(1875657775), Nothing)
        Next
        Dim var(,) As String
        ' Rows 0 to 199 start as empty strings, which the row search treats as free slots.
        ReDim var(200, 2)
        For n As Integer = 0 To 199
            var(n, 0) = ""
            var(n, 1) = ""
        Next
        Dim by As Integer = 0
        ' A day listed twice within the limit is counted twice.
        If e.Count > 60 Then by = 60 Else by = e.Count
        Dim value As String
        For Each XmlNode_Boissons As XmlNode In as1.DocumentElement.ChildNodes
            For i As Integer = 0 To by - 1
                ' Each matching day element must hold all six sections. The inner text of each
                ' child is one entry.
                If XmlNode_Boissons.Name.Equals(e(i)) Then
                    For Each Elm1 In XmlNode_Boissons(StringResources.MessageTitles.TitleOne).ChildNodes
                        value = Elm1.InnerText.ToString
                        ChargementDonneeMatin(var, value)
                    Next
                    For Each Elm In XmlNode_Boissons(StringResources.MessageTitles.TitleTwo).ChildNodes
                        value = Elm.InnerText.ToString
                        ChargementDonneeMatin(var, value)
                    Next
                    For Each Elm In XmlNode_Boissons(StringResources.MessageTitles.TitleThree).ChildNodes
                        value = Elm.InnerText.ToString
                        ChargementDonneeMatin(var, value)
                    Next
                    For Each Elm In XmlNode_Boissons(StringResources.MessageTitles.TitleFour).ChildNodes
                        value = Elm.InnerText.ToString
                        ChargementDonneeMatin(var, value)
                    Next
                    For Each Elm In XmlNode_Boissons(StringResources.MessageTitles.TitleFive).ChildNodes
                        value = Elm.InnerText.ToString
                        ChargementDonneeMatin(var, value)
                    Next
                    For Each Elm2 In XmlNode_Boissons(StringResources.MessageTitles.TitleSix).ChildNodes
                        value = Elm2.InnerText.ToString
                        ChargementDonneeMatin(var, value)
                    Next
                End If
            Next
        Next

        ' Trier
        Dim sorted As Boolean
        ' Bubble sort on the total column, highest first, moving the name with its total. Passes
        ' repeat until one makes no swap.
        Do
            sorted = True

            For i As Integer = 0 To 198
                If Val(var(i, 1)) < Val(var(i + 1, 1)) Then

                    Dim temp As String = var(i, 1)
                    var(i, 1) = var(i + 1, 1)
                    var(i + 1, 1) = temp

                    temp = var(i, 0)
                    var(i, 0) = var(i + 1, 0)
                    var(i + 1, 0) = temp

                    sorted = False
                End If
            Next
        Loop Until sorted

        Return var

    End Function
    ''' <summary>
    ''' Works like BuildRankedTable, but covers at most 30 days, sums values, and leaves the rows in
    ''' the order names were first found.
    ''' </summary>
    Function BuildTopTable(ByVal e As List(Of String), ByVal as1 As XmlDocument) As String(,)
        Dim Elm1 As XmlElement
        Dim Elm As XmlElement
        Dim Elm2 As XmlElement
        For i As Integer = 0 To e.Count - 1
            e(i) = ResourceStrings.GetString(1875657767) & e(i).Replace(ResourceStrings.GetString(1875657775), Nothing)
        Next
        Dim var(,) As String
        ReDim var(200, 2)
        For n As Integer = 0 To 199
            var(n, 0) = ""
            var(n, 1) = ""
        Next
        Dim by As Integer = 0
        If e.Count > 30 Then by = 30 Else by = e.Count
        Dim value As String
        For Each XmlNode_Boissons As XmlNode In as1.DocumentElement.ChildNodes
            For i As Integer = 0 To by - 1
                If XmlNode_Boissons.Name.Equals(e(i)) Then
                    For Each Elm1 In XmlNode_Boissons(StringResources.MessageTitles.TitleOne).ChildNodes
                        value = Elm1.InnerText.ToString
                        ChargementDonneeSoir(var, value)
                    Next
                    For Each Elm In XmlNode_Boissons(StringResources.MessageTitles.TitleTwo).ChildNodes
                        value = Elm.InnerText.ToString
                        ChargementDonneeSoir(var, value)
                    Next
                    For Each Elm In XmlNode_Boissons(StringResources.MessageTitles.TitleThree).ChildNodes
                        value = Elm.InnerText.ToString
                        ChargementDonneeSoir(var, value)
                    Next
                    For Each Elm In XmlNode_Boissons(StringResources.MessageTitles.TitleFour).ChildNodes
                        value = Elm.InnerText.ToString
                        ChargementDonneeSoir(var, value)
                    Next
                    For Each Elm In XmlNode_Boissons(StringResources.MessageTitles.TitleFive).ChildNodes
                        value = Elm.InnerText.ToString
                        ChargementDonneeSoir(var, value)
                    Next
                    For Each Elm2 In XmlNode_Boissons(StringResources.MessageTitles.TitleSix).ChildNodes
                        value = Elm2.InnerText.ToString
                        ChargementDonneeSoir(var, value)
                    Next
                End If
            Next
        Next
        Return var
    End Function

    Function LastDays(ByVal nbjour As Integer) As List(Of String)
        Dim datelist As List(Of String) = New List(Of String)()
        ' Starts at 1, so today is left out. An nbjour of zero or less gives an empty list. Dates
        ' are stored as text in the current culture format.
        For i As Integer = 1 To nbjour
            datelist.Add(Date.Today.Subtract(New TimeSpan(i, 0, 0, 0)))
        Next
        Return datelist
    End Function
    Function NextDays(ByVal nbjour As Integer) As List(Of String)
        Dim dateList As List(Of String) = New List(Of String)()
        For i As Integer = 1 To nbjour
            dateList.Add(Date.Today.Add(New TimeSpan(i, 0, 0, 0)))
        Next
        Return dateList
    End Function
    ''' <summary>
    ''' Both ends are included: a d2 three days after d1 gives four entries, and a d2 before d1
    ''' gives none.
    ''' </summary>
    Function DatesBetween(ByVal d1 As Date, ByVal d2 As Date) As List(Of String)
        Dim data As List(Of String) = New List(Of String)()
        Dim nbjour As Long
        Dim count As Long = 0
        nbjour = DateDiff(DateInterval.Day, d1, d2)
        While count <= nbjour
            data.Add(d1.Add(New TimeSpan(count, 0, 0, 0)))
            count = count + 1
        End While
        Return data
    End Function

End Module
