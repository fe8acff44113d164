''' <summary>
''' One weighing: its date, the weight and the five body measurements taken with it.
''' </summary>
Public Class WeightEntry

    Public ReadOnly DateP As Date
    Public Poids As Single
    Public ReadOnly Mensurations As New MeasurementSet

    Public Sub New(ByVal dateP As Date, ByVal poids As Single)
        Me.DateP = dateP
        Me.Poids = poids
    End Sub

    ''' <summary>
    ''' The line of the weights list.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return DateP.ToShortDateString() & " " & Poids
    End Function

End Class
