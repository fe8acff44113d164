''' <summary>
''' One slice of a Pie: its label, its value and the brush it is filled with. The brush belongs to
''' the caller (often a shared one), so the pie never disposes it.
''' </summary>
Public NotInheritable Class PieData

    Public ReadOnly Label As String
    Public ReadOnly Value As Single
    Public ReadOnly Brush As Brush

    Public Sub New(ByVal label As String, ByVal value As Single, ByVal brush As Brush)
        Me.Label = label
        Me.Value = value
        Me.Brush = brush
    End Sub

End Class
