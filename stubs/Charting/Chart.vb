' Stand-in for Microsoft's chart library, System.Windows.Forms.DataVisualization.Charting, whose
' Mono copy is hollow (ChartAreas.Add, Series.Add and RecalculateAxesScale throw
' NotImplementedException, Points.AddXY throws NullReferenceException). It holds only the types and
' members that Quarolio et Tics calls. A Chart control keeps the areas, series, legends, titles and
' line annotations it is given, and each series keeps its points. On Paint each area draws its
' series plainly, as lines or columns as the series type says, scaled to the points' range or to
' the axis Minimum/Maximum when they are set, with the horizontal lines anchored on its Y axis.
' DrawToBitmap shows the same picture, because printing uses it.
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartValueType
        Auto
        DateTime
    End Enum

    Public Enum SeriesChartType
        Column
        Line
        FastLine
    End Enum

    Public Enum MarkerStyle
        None
        Circle
    End Enum

    Public Enum ChartDashStyle
        Solid
        Dot
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
        Friend Chart As Chart
    End Class

    ''' <summary>
    ''' Elements kept in order and by name: one added without a name gets its kind's name and the
    ''' first free number ("ChartArea1"), and a second element of the same name is refused, as in
    ''' the real library. Every change repaints the chart.
    ''' </summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Private ReadOnly _owner As Chart
        Private ReadOnly _kind As String

        Friend Sub New(ByVal owner As Chart, ByVal kind As String)
            _owner = owner
            _kind = kind
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            If String.IsNullOrEmpty(item.Name) Then
                Dim number As Integer = 1
                While Me.Any(Function(e) e.Name = _kind & number)
                    number += 1
                End While
                item.Name = _kind & number
            ElseIf Me.Any(Function(e) e.Name = item.Name) Then
                Throw New ArgumentException(_kind & " '" & item.Name & "' already exists.")
            End If
            item.Chart = _owner
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            _owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.Invalidate()
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>
        ''' Adds a point and returns its index. A date X is kept as its OLE Automation day number,
        ''' as the real library keeps it.
        ''' </summary>
        Public Function AddXY(ByVal xValue As Object, ByVal ParamArray yValue As Object()) As Integer
            Dim x As Double = If(TypeOf xValue Is Date, CDate(xValue).ToOADate(), CDbl(xValue))
            Add(New DataPoint With {.XValue = x, .YValues = yValue.Select(Function(y) CDbl(y)).ToArray()})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Points As New DataPointCollection
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        ''' <summary>Name of the area that draws the series; empty means the first area.</summary>
        Public Property ChartArea As String = ""
        Public Property XValueType As ChartValueType
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerSize As Integer = 5
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerBorderWidth As Integer = 1
        Public Property ToolTip As String = ""
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class LabelStyle
        ''' <summary>A .NET numeric format string for the axis labels; empty for plain numbers.</summary>
        Public Property Format As String = ""

        Friend Function Text(ByVal value As Double) As String
            Return If(Format = "", Math.Round(value, 2).ToString(), value.ToString(Format))
        End Function
    End Class

    Public Class Axis
        Public Property LineColor As Color = Color.Black
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property LabelStyle As New LabelStyle
        ''' <summary>NaN (the default) lets the points' range decide.</summary>
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property IsStartedFromZero As Boolean = True

        Friend ActualMinimum As Double
        Friend ActualMaximum As Double
        ''' <summary>Distance between two marks of the axis.</summary>
        Friend Interval As Double

        ''' <summary>
        ''' The range from the lowest to the highest value, widened by pad on both sides and to 0
        ''' when asked; Minimum and Maximum replace either end when set. An empty or flat range
        ''' is opened to one unit around its value. The marks fall about five to the range: whole
        ''' days for dates, else 1, 2 or 5 times a power of ten, and when rounded the ends that are
        ''' not set move out to the next mark.
        ''' </summary>
        Friend Sub Scale(ByVal values As List(Of Double), ByVal pad As Double, ByVal fromZero As Boolean, ByVal rounded As Boolean, ByVal days As Boolean)
            Dim low As Double = If(values.Count > 0, values.Min() - pad, 0)
            Dim high As Double = If(values.Count > 0, values.Max() + pad, 0)
            If fromZero Then
                low = Math.Min(low, 0)
                high = Math.Max(high, 0)
            End If
            If Not Double.IsNaN(Minimum) Then low = Minimum
            If Not Double.IsNaN(Maximum) Then high = Maximum
            If high <= low Then
                low -= 0.5
                high = low + 1
            End If
            Dim rough As Double = (high - low) / 5
            Dim power As Double = Math.Pow(10, Math.Floor(Math.Log10(rough)))
            Interval = If(days, Math.Ceiling(rough), {1, 2, 5, 10}.Select(Function(m) m * power).First(Function(i) i >= rough))
            If rounded AndAlso Double.IsNaN(Minimum) Then low = Math.Floor(low / Interval) * Interval
            If rounded AndAlso Double.IsNaN(Maximum) Then high = Math.Ceiling(high / Interval) * Interval
            ActualMinimum = low
            ActualMaximum = high
        End Sub

        Friend Function Marks() As List(Of Double)
            Dim first As Double = Math.Ceiling(ActualMinimum / Interval - 0.000001)
            Dim last As Double = Math.Floor(ActualMaximum / Interval + 0.000001)
            Return Enumerable.Range(0, CInt(last - first) + 1).Select(Function(k) (first + k) * Interval).ToList()
        End Function
    End Class

    Public Class ElementPosition
        Private _width As Single = 100
        Private _height As Single = 100
        ''' <summary>True until a size is set: such areas share the chart's height.</summary>
        Friend Auto As Boolean = True

        ''' <summary>Width in percent of the chart.</summary>
        Public Property Width As Single
            Get
                Return _width
            End Get
            Set(ByVal value As Single)
                _width = value
                Auto = False
            End Set
        End Property

        ''' <summary>Height in percent of the chart.</summary>
        Public Property Height As Single
            Get
                Return _height
            End Get
            Set(ByVal value As Single)
                _height = value
                Auto = False
            End Set
        End Property
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property Position As New ElementPosition

        ''' <summary>Smallest gap between two X values, the room one column may take.</summary>
        Private _columnStep As Double = 1

        Private Function OwnSeries() As List(Of Series)
            If Chart Is Nothing Then Return New List(Of Series)
            Return Chart.Series.Where(Function(s) s.ChartArea = Name OrElse
                                          (s.ChartArea = "" AndAlso Chart.ChartAreas.IndexOf(Me) = 0)).ToList()
        End Function

        ''' <summary>
        ''' Works out both axes' ranges from the points of this area's series. Columns get half a
        ''' step of room beside the first and last X.
        ''' </summary>
        Public Sub RecalculateAxesScale()
            Dim series As List(Of Series) = OwnSeries()
            Dim points As List(Of DataPoint) = series.SelectMany(Function(s) s.Points).ToList()
            Dim xs As List(Of Double) = points.Select(Function(p) p.XValue).Distinct().OrderBy(Function(x) x).ToList()
            Dim steps As List(Of Double) = xs.Skip(1).Select(Function(x, i) x - xs(i)).ToList()
            _columnStep = If(steps.Count > 0, steps.Min(), 1)
            Dim pad As Double = If(series.Any(Function(s) s.ChartType = SeriesChartType.Column), _columnStep / 2, 0)
            AxisX.Scale(xs, pad, False, False, series.Any(Function(s) s.XValueType = ChartValueType.DateTime))
            AxisY.Scale(points.Select(Function(p) p.YValues(0)).ToList(), 0, AxisY.IsStartedFromZero, True, False)
        End Sub

        ''' <summary>
        ''' Paints the area into bounds: grid, labels and axes, then its series clipped to the plot,
        ''' then the chart's infinite horizontal lines anchored on its Y axis.
        ''' </summary>
        Friend Sub Draw(ByVal g As Graphics, ByVal bounds As RectangleF, ByVal font As Font)
            RecalculateAxesScale()
            g.FillRectangle(New SolidBrush(Chart.BackColor), bounds)
            Dim series As List(Of Series) = OwnSeries()
            Dim isDate As Boolean = series.Any(Function(s) s.XValueType = ChartValueType.DateTime)
            Dim xRange As Double = AxisX.ActualMaximum - AxisX.ActualMinimum
            Dim yRange As Double = AxisY.ActualMaximum - AxisY.ActualMinimum
            Dim yMarks As List(Of Double) = AxisY.Marks()
            Dim left As Single = yMarks.Select(Function(v) g.MeasureString(AxisY.LabelStyle.Text(v), font).Width).DefaultIfEmpty(0).Max() + 6
            Dim plot As New RectangleF(bounds.X + left, bounds.Y + 8, bounds.Width - left - 24, bounds.Height - font.Height - 20)
            If plot.Width < 1 OrElse plot.Height < 1 Then Return
            ' Values map into the plot less a margin, so markers on the edges show whole.
            Dim inner As RectangleF = RectangleF.Inflate(plot, -6, -6)
            Dim px As Func(Of Double, Single) = Function(x) CSng(inner.X + (x - AxisX.ActualMinimum) / xRange * inner.Width)
            Dim py As Func(Of Double, Single) = Function(y) CSng(inner.Bottom - (y - AxisY.ActualMinimum) / yRange * inner.Height)

            For Each yValue As Double In yMarks
                Dim y As Single = py(yValue)
                g.DrawLine(New Pen(AxisY.MajorGrid.LineColor), plot.X, y, plot.Right, y)
                g.DrawString(AxisY.LabelStyle.Text(yValue), font, Brushes.Black, bounds.X + 2, y - font.Height / 2.0F)
            Next
            For Each xValue As Double In AxisX.Marks()
                Dim x As Single = px(xValue)
                g.DrawLine(New Pen(AxisX.MajorGrid.LineColor), x, plot.Y, x, plot.Bottom)
                Dim xText As String = If(isDate, Date.FromOADate(xValue).ToShortDateString(), AxisX.LabelStyle.Text(xValue))
                Dim textWidth As Single = g.MeasureString(xText, font).Width
                g.DrawString(xText, font, Brushes.Black, Math.Max(bounds.X, Math.Min(x - textWidth / 2, bounds.Right - textWidth)), plot.Bottom + 3)
            Next
            g.DrawLine(New Pen(AxisX.LineColor), plot.X, plot.Bottom, plot.Right, plot.Bottom)
            g.DrawLine(New Pen(AxisY.LineColor), plot.X, plot.Y, plot.X, plot.Bottom)

            Dim saved As GraphicsState = g.Save()
            g.IntersectClip(plot)
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' Columns of several series stand side by side within 80 % of one X step, from 0 (or
            ' the nearest end of the Y range) to their value.
            Dim columns As List(Of Series) = series.Where(Function(s) s.ChartType = SeriesChartType.Column).ToList()
            Dim slot As Single = CSng(_columnStep / xRange * inner.Width * 0.8)
            Dim baseY As Single = py(Math.Max(AxisY.ActualMinimum, Math.Min(0, AxisY.ActualMaximum)))
            For Each s As Series In series
                Dim color As Color = Chart.ColorOf(s)
                Dim points As PointF() = s.Points.Select(Function(p) New PointF(px(p.XValue), py(p.YValues(0)))).ToArray()
                If s.ChartType = SeriesChartType.Column Then
                    Dim width As Single = slot / columns.Count
                    Dim offset As Single = -slot / 2 + columns.IndexOf(s) * width
                    For Each p As PointF In points
                        g.FillRectangle(New SolidBrush(color), p.X + offset, Math.Min(p.Y, baseY), width, Math.Abs(baseY - p.Y))
                    Next
                Else
                    If points.Length > 1 Then g.DrawLines(New Pen(color, s.BorderWidth), points)
                    If s.MarkerStyle = MarkerStyle.Circle Then
                        For Each p As PointF In points
                            Dim mark As New RectangleF(p.X - s.MarkerSize / 2.0F, p.Y - s.MarkerSize / 2.0F, s.MarkerSize, s.MarkerSize)
                            g.FillEllipse(New SolidBrush(If(s.MarkerColor.IsEmpty, color, s.MarkerColor)), mark)
                            g.DrawEllipse(New Pen(If(s.MarkerBorderColor.IsEmpty, color, s.MarkerBorderColor), s.MarkerBorderWidth), mark)
                        Next
                    End If
                End If
            Next
            For Each line As HorizontalLineAnnotation In Chart.Annotations.Where(Function(a) a.AxisY Is AxisY AndAlso a.IsInfinitive)
                Dim pen As New Pen(line.LineColor, line.LineWidth)
                If line.LineDashStyle = ChartDashStyle.Dot Then pen.DashStyle = DashStyle.Dot
                g.DrawLine(pen, plot.X, py(line.AnchorY), plot.Right, py(line.AnchorY))
            Next
            g.Restore(saved)
        End Sub
    End Class

    ''' <summary>A horizontal line at AnchorY on the area of AxisY; drawn across it when infinite.</summary>
    Public Class HorizontalLineAnnotation
        Public Property AxisX As Axis
        Public Property AxisY As Axis
        Public Property AnchorY As Double = Double.NaN
        Public Property IsInfinitive As Boolean
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property ToolTip As String = ""
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
    End Class

    Public Class Chart
        Inherits Control

        ''' <summary>Colours of series that set none, by their place in Series.</summary>
        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65),
            Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191)}

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            ChartAreas = New NamedCollection(Of ChartArea)(Me, "ChartArea")
            Series = New NamedCollection(Of Series)(Me, "Series")
            Legends = New NamedCollection(Of Legend)(Me, "Legend")
            Titles = New NamedCollection(Of Title)(Me, "Title")
        End Sub

        ''' <summary>The real library's size for a chart that has not been laid out.</summary>
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(300, 300)
            End Get
        End Property

        Public ReadOnly Property ChartAreas As NamedCollection(Of ChartArea)
        Public ReadOnly Property Series As NamedCollection(Of Series)
        Public ReadOnly Property Legends As NamedCollection(Of Legend)
        Public ReadOnly Property Titles As NamedCollection(Of Title)
        Public ReadOnly Property Annotations As New Collection(Of HorizontalLineAnnotation)

        Friend Function ColorOf(ByVal s As Series) As Color
            Return If(s.Color.IsEmpty, Palette(Math.Max(0, Series.IndexOf(s)) Mod Palette.Length), s.Color)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            DrawChart(e.Graphics)
        End Sub

        ''' <summary>
        ''' Titles in lines at the top, the legend (series names and colours) in a line at the
        ''' bottom when the chart has one, and the areas between: an area whose position was set
        ''' takes that share of the width and height, the others share the height equally.
        ''' </summary>
        Private Sub DrawChart(ByVal g As Graphics)
            Dim body As New RectangleF(0, 0, Width, Height)
            For Each t As Title In Titles
                Dim size As SizeF = g.MeasureString(t.Text, Font)
                g.DrawString(t.Text, Font, Brushes.Black, (Width - size.Width) / 2, body.Y + 2)
                body.Y += size.Height + 4
                body.Height -= size.Height + 4
            Next
            If Legends.Count > 0 Then
                body.Height -= Font.Height + 8
                Dim x As Single = 8
                For Each s As Series In Series
                    g.FillRectangle(New SolidBrush(ColorOf(s)), x, body.Bottom + 4 + Font.Height / 4.0F, 12, Font.Height / 2.0F)
                    g.DrawString(s.Name, Font, Brushes.Black, x + 16, body.Bottom + 4)
                    x += 28 + g.MeasureString(s.Name, Font).Width
                Next
            End If
            Dim sharing As List(Of ChartArea) = ChartAreas.Where(Function(a) a.Position.Auto).ToList()
            For Each area As ChartArea In ChartAreas
                If area.Position.Auto Then
                    Dim h As Single = body.Height / sharing.Count
                    area.Draw(g, New RectangleF(body.X, body.Y + sharing.IndexOf(area) * h, body.Width, h), Font)
                Else
                    area.Draw(g, New RectangleF(body.X, body.Y, body.Width * area.Position.Width / 100, body.Height * area.Position.Height / 100), Font)
                End If
            Next
        End Sub
    End Class

End Namespace
