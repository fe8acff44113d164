Imports System.ComponentModel

''' <summary>
''' The activities of one day. The list is created once and changed in place, so a grid bound to
''' getListActivitePratiquee follows every add, remove and clear.
''' </summary>
Public Class ActiviteControleur

    Private ReadOnly _activites As New BindingList(Of ActivityRecord)

    Public Function getListActivitePratiquee() As BindingList(Of ActivityRecord)
        Return _activites
    End Function

    Public Sub addActivitePratiquee(ByVal activite As ActivityRecord)
        _activites.Add(activite)
    End Sub

    Public Sub removeActivitePratiquee(ByVal activite As ActivityRecord)
        _activites.Remove(activite)
    End Sub

    Public Sub clearActivitePratiquee()
        _activites.Clear()
    End Sub

    Public Function getTotalCalorie() As Integer
        Return _activites.Sum(Function(a) a.Calorie)
    End Function

    Public Function getTotalProtide() As Single
        Return _activites.Sum(Function(a) a.GetMet())
    End Function

    Public Function getTotalGlucide() As Single
        Return _activites.Sum(Function(a) a.GetDistance())
    End Function

    Public Function getTotalLipide() As Single
        Return _activites.Sum(Function(a) a.GetDuration())
    End Function

End Class
