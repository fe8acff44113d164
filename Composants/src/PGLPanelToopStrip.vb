''' <summary>
''' Three gauges for the toolbar's drop-down: proteins (P), carbohydrates (G) and lipids (L). Each
''' fills with the share of its goal already eaten and shows the amount still remaining in its
''' brush (ColorProtide, ColorGlucide, ColorLipide). The size is fixed, because the
''' ToolStripControlHost that holds it takes its size from it.
''' </summary>
Public NotInheritable Class PGLPanelToopStrip
    Inherits Control

    Private Shared ReadOnly Noms() As String = {"P", "G", "L"}
    Private ReadOnly _restes(2) As Single
    Private ReadOnly _objectifs(2) As Single
    Private ReadOnly _couleurs() As Brush = {Brushes.Black, Brushes.Black, Brushes.Black}
    Private ReadOnly _jauge As New SolidBrush(Color.FromArgb(0, 172, 236))

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Size = New Size(220, 78)
    End Sub

    Public Sub ProtideProgressBar(ByVal remaining As Single, ByVal goal As Single)
        Jauge(0, remaining, goal)
    End Sub

    Public Sub GlucideProgressBar(ByVal remaining As Single, ByVal goal As Single)
        Jauge(1, remaining, goal)
    End Sub

    Public Sub LipideProgressBar(ByVal remaining As Single, ByVal goal As Single)
        Jauge(2, remaining, goal)
    End Sub

    Public WriteOnly Property ColorProtide() As Brush
        Set(value As Brush)
            Couleur(0, value)
        End Set
    End Property

    Public WriteOnly Property ColorGlucide() As Brush
        Set(value As Brush)
            Couleur(1, value)
        End Set
    End Property

    Public WriteOnly Property ColorLipide() As Brush
        Set(value As Brush)
            Couleur(2, value)
        End Set
    End Property

    Private Sub Jauge(ByVal i As Integer, ByVal reste As Single, ByVal objectif As Single)
        _restes(i) = reste
        _objectifs(i) = objectif
        Invalidate()
    End Sub

    Private Sub Couleur(ByVal i As Integer, ByVal pinceau As Brush)
        _couleurs(i) = pinceau
        Invalidate()
    End Sub

    ''' <summary>
    ''' A remaining amount below 0 fills the gauge, and a goal of 0 or less leaves it empty.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        For i As Integer = 0 To 2
            Dim barre As New Rectangle(22, 6 + i * 24, Width - 90, 16)
            e.Graphics.DrawString(Noms(i), Font, Brushes.Black, 4, barre.Y)
            e.Graphics.FillRectangle(Brushes.Gainsboro, barre)
            If _objectifs(i) > 0 Then
                Dim part As Single = Math.Max(0, Math.Min(1, (_objectifs(i) - _restes(i)) / _objectifs(i)))
                e.Graphics.FillRectangle(_jauge, barre.X, barre.Y, barre.Width * part, barre.Height)
            End If
            e.Graphics.DrawString(Math.Round(_restes(i), 1).ToString(), Font, _couleurs(i), barre.Right + 6, barre.Y)
        Next
    End Sub

End Class
