''' <summary>
''' Sorts weighings newest first, so the first one is the current weight.
''' </summary>
Public Class EntryComparer
    Implements IComparer(Of WeightEntry)

    Public Function Compare(ByVal x As WeightEntry, ByVal y As WeightEntry) As Integer Implements IComparer(Of WeightEntry).Compare
        Return y.DateP.CompareTo(x.DateP)
    End Function

End Class
