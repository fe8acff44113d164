''' <summary>
''' Holds layout values in public fields with no logic. Numeric fields start at zero.
''' </summary>
Public NotInheritable Class DisplayMetrics
    Public _column As Integer
    Public _row As Integer
    Public _weight As Single
    Public _count As Integer
    Public _ratio As Single
    Public _span As Integer
    Public _margin As Single
    Public _offset As Integer
End Class
