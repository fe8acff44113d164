Imports System.Drawing.Drawing2D

''' <summary>
''' Pie chart: a disc inscribed in the control, one slice per item in list order, each in its item's
''' brush and sized by its share of the total. An item of value 0 or less gets no slice, and with
''' nothing above 0 no disc is drawn.
''' </summary>
Public NotInheritable Class Pie
    Inherits Control

    Private _parts As New List(Of PieData)

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    ''' <summary>
    ''' Callers clear and refill one list and pass it again, so the items are copied and the pie
    ''' repainted on every call.
    ''' </summary>
    Public Sub SetList(ByVal list As List(Of PieData))
        _parts = New List(Of PieData)(list)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim parts = _parts.Where(Function(p) p.Value > 0).ToList()
        Dim total As Single = parts.Sum(Function(p) p.Value)
        Dim cote As Integer = Math.Min(ClientSize.Width, ClientSize.Height) - 1
        If total <= 0 OrElse cote <= 0 Then Return

        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Dim disque As New Rectangle((ClientSize.Width - cote) \ 2, (ClientSize.Height - cote) \ 2, cote, cote)
        ' The first slice starts at the top and the slices follow clockwise.
        Dim debut As Single = -90
        For Each p In parts
            Dim angle As Single = 360 * p.Value / total
            e.Graphics.FillPie(p.Brush, disque, debut, angle)
            debut += angle
        Next
    End Sub

End Class
