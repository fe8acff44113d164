Imports System.Xml

''' <summary>
''' Keeps the main window's history in step with the diary. The history lists one ActivityItem
''' per recorded day before today, newest first, at most the page size.
''' </summary>
Public Module DataSync

    Private _taillePage As Integer = 30

    ''' <summary>
    ''' The number of days the history keeps.
    ''' </summary>
    Public Function SetPageSize(ByVal nb As Integer) As Boolean
        _taillePage = nb
        Return True
    End Function

    ''' <summary>
    ''' Refills HistoryListBox from the diary and the activity file.
    ''' </summary>
    Public Sub Synchronize(ByVal journal As XmlDocument, ByVal activites As XmlDocument)
        MainForm2.HistoryListBox.Items.Clear()
        MainForm2.HistoryListBox.Items.AddRange(Historique(journal, activites).ToArray())
    End Sub

    ''' <summary>
    ''' Eaten is goal minus balance, allowed is the goal. When the user counts the activities
    ''' (comptabiliseActivites = 0), both include the day's activities, as the day's report does.
    ''' </summary>
    Public Function Historique(ByVal journal As XmlDocument, ByVal activites As XmlDocument) As List(Of ActivityItem)
        Dim jours As New List(Of ActivityItem)
        For Each noeud As XmlNode In journal.DocumentElement.ChildNodes
            Dim jour As Date = DietXmlStore.convertirNomEnDate(noeud.Name)
            If jour < Date.Today Then
                Dim bilan As DisplayMetrics = DietXmlStore.xmlTraverser(journal, jour.ToShortDateString())
                Dim a As ActiviteControleur = If(MainForm2.CurrentUser.comptabiliseActivites = 0, ActivityXmlStorage.LoadDayActivities(activites, jour.ToShortDateString()), New ActiviteControleur)
                jours.Add(New ActivityItem With {
                    .DateC = jour,
                    .CalorieConso = bilan.CalorieGoal - bilan.CaloriesLeft + a.getTotalCalorie(), .CalorieAuto = bilan.CalorieGoal + a.getTotalCalorie(),
                    .ProtideConso = bilan.ProteinGoal - bilan.ProteinsLeft + a.getTotalProtide(), .ProtideAuto = bilan.ProteinGoal + a.getTotalProtide(),
                    .GlucideConso = bilan.CarbohydrateGoal - bilan.CarbohydratesLeft + a.getTotalGlucide(), .GlucideAuto = bilan.CarbohydrateGoal + a.getTotalGlucide(),
                    .LipideConso = bilan.LipidGoal - bilan.LipidsLeft + a.getTotalLipide(), .LipideAuto = bilan.LipidGoal + a.getTotalLipide()})
            End If
        Next
        Return jours.OrderByDescending(Function(j) j.DateC).Take(_taillePage).ToList()
    End Function

End Module
