''' <summary>
''' Energy balance of the day for the toolbar's drop-down: a bar for the expenditure and one for the
''' intake (what was eaten, then the activities in a lighter shade), green when the intake suits the
''' goal and orange-red when it does not; under them, the projected weight change over a month.
''' Sizes follow the screen's DPI (96 is 100 %), because the ToolStripControlHost that holds it
''' takes its size from it.
''' </summary>
Public NotInheritable Class BalanceToopStrip
    Inherits Control

    ''' <summary>
    ''' Perdre comes first: it is the value of a goal that matches none.
    ''' </summary>
    Public Enum Objectif
        Perdre
        Maintenir
        Prendre
    End Enum

    ''' <summary>
    ''' Share of the expenditure by which the intake may differ while maintaining.
    ''' </summary>
    Private Const Tolerance As Single = 0.05F

    Private ReadOnly _echelle As Single
    Private _depense As Single
    Private _apport As Single
    Private _activites As Single
    Private _objectif As Objectif
    Private _estimation As String = String.Empty

    Public Sub New(ByVal dpi As Integer)
        MyBase.New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        _echelle = dpi / 96.0F
        Size = New Size(CInt(240 * _echelle), CInt(80 * _echelle))
    End Sub

    ''' <summary>
    ''' apport is what was eaten plus the activities; activites is the activities' part of it.
    ''' </summary>
    Public Sub Dessine(ByVal depenseEnergetique As Integer, ByVal apport As Single, ByVal activites As Single, ByVal objectif As Objectif)
        _depense = depenseEnergetique
        _apport = apport
        _activites = activites
        _objectif = objectif
        Invalidate()
    End Sub

    Public Sub ChangeEstimation(ByVal estimation As Single, ByVal unite As String)
        _estimation = estimation.ToString() & " " & unite
        Invalidate()
    End Sub

    Private Function ConvientAuObjectif() As Boolean
        Select Case _objectif
            Case Objectif.Perdre
                Return _apport <= _depense
            Case Objectif.Prendre
                Return _apport >= _depense
            Case Else
                Return Math.Abs(_apport - _depense) <= Tolerance * _depense
        End Select
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        Dim x As Single = 6 * _echelle
        Dim hauteur As Single = 16 * _echelle
        Dim largeur As Single = Width - 70 * _echelle
        Dim echelle As Single = largeur / Math.Max(1, Math.Max(_depense, _apport))
        Dim mange As Single = Math.Max(0, _apport - Math.Max(0, _activites))
        Dim couleur As Color = If(ConvientAuObjectif(), Color.MediumSeaGreen, Color.OrangeRed)

        g.FillRectangle(Brushes.SlateGray, x, 6 * _echelle, Math.Max(0, _depense) * echelle, hauteur)
        g.DrawString(_depense.ToString(), Font, Brushes.Black, x + largeur + 4, 6 * _echelle)
        Using plein As New SolidBrush(couleur), clair As New SolidBrush(Color.FromArgb(110, couleur))
            g.FillRectangle(plein, x, 28 * _echelle, mange * echelle, hauteur)
            g.FillRectangle(clair, x + mange * echelle, 28 * _echelle, Math.Max(0, _apport - mange) * echelle, hauteur)
        End Using
        g.DrawString(_apport.ToString(), Font, Brushes.Black, x + largeur + 4, 28 * _echelle)
        g.DrawString(_estimation, Font, Brushes.Black, x, 52 * _echelle)
    End Sub

End Class
