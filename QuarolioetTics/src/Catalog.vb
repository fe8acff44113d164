Imports System.ComponentModel

''' <summary>
''' A recipe ("repas type"): a name, a weight and its ingredients. The totals are summed from the
''' ingredients each time they are read, so they follow the list the grids edit.
''' </summary>
Public Class Catalog

    Public Property Name As String
    Public Property Weight As Single
    Public Property Items As BindingList(Of ActivityItem2)

    Public Sub New()
        Me.New(Nothing, 0, New BindingList(Of ActivityItem2))
    End Sub

    Public Sub New(ByVal name As String, ByVal weight As Single, ByVal items As BindingList(Of ActivityItem2))
        Me.Name = name
        Me.Weight = weight
        Me.Items = items
    End Sub

    Public ReadOnly Property Calories As Integer
        Get
            Return Items.Sum(Function(i) i.Calorie)
        End Get
    End Property

    Public ReadOnly Property Proteins As Single
        Get
            Return Items.Sum(Function(i) i.Protide)
        End Get
    End Property

    Public ReadOnly Property Carbohydrates As Single
        Get
            Return Items.Sum(Function(i) i.Glucide)
        End Get
    End Property

    Public ReadOnly Property Lipids As Single
        Get
            Return Items.Sum(Function(i) i.Lipide)
        End Get
    End Property

    ''' <summary>
    ''' The recipe list shows recipes by name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Name
    End Function

End Class
