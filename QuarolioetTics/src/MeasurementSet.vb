''' <summary>
''' The five body measurements of a weighing, in the order MeasurementFile saves them. The fifth
''' is kept as a whole number.
''' </summary>
Public Class MeasurementSet

    Public Poitrine As Single
    Public Ventre As Single
    Public Cuisse As Single
    Public Bras As Single
    Public TourTaille As Integer

End Class
