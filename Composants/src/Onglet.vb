''' <summary>
''' Tab header: Texte in myFont, in colorSelect with a HeightLine-pixel bar of the same colour along
''' the bottom while selected, in colorTexte otherwise. A click selects the clicked header; the
''' form's MouseClick handler unselects the others and switches the page.
''' </summary>
Public NotInheritable Class Onglet
    Inherits Control

    Private _isSelected As Boolean
    Private _texte As String = String.Empty

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Cursor = Cursors.Hand
    End Sub

    Public Property colorSelect As Color = Color.FromArgb(0, 172, 236)
    Public Property colorTexte As Color = Color.Gray
    Public Property HeightLine As Integer = 5
    Public Property myFont As Font = DefaultFont

    Public Property IsSelected() As Boolean
        Get
            Return _isSelected
        End Get
        Set(value As Boolean)
            _isSelected = value
            Invalidate()
        End Set
    End Property

    Public Property Texte() As String
        Get
            Return _texte
        End Get
        Set(value As String)
            _texte = value
            Invalidate()
        End Set
    End Property

    Public Sub unselected()
        IsSelected = False
    End Sub

    ''' <summary>
    ''' The header is selected before the MouseClick subscribers run.
    ''' </summary>
    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        IsSelected = True
        MyBase.OnMouseClick(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim couleur As Color = If(_isSelected, colorSelect, colorTexte)
        TextRenderer.DrawText(e.Graphics, _texte, myFont, New Rectangle(0, 0, Width, Height - HeightLine), couleur,
                              TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        If _isSelected Then
            Using pinceau As New SolidBrush(colorSelect)
                e.Graphics.FillRectangle(pinceau, 0, Height - HeightLine, Width, HeightLine)
            End Using
        End If
    End Sub

End Class
