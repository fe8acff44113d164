''' <summary>
''' Classe permettant de personnaliser la bordure d'un composant ComboBox
''' </summary>
Public NotInheritable Class ComboBoxBorder
    Inherits ComboBox

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' _borderColor is the colour used without focus. innerBorderColor is the colour actually
    ''' drawn.
    ''' </summary>
    Private _borderColor As Color = Color.Gainsboro 'Ou la couleure que vous voulez pour le bordure de ComboBox
    Private innerBorderColor As Color = _borderColor
    Private focusBorderColor As Color = Color.FromArgb(1, 137, 228)
    Private _borderStyle As ButtonBorderStyle = ButtonBorderStyle.Solid

    ''' <summary>
    ''' Windows message number for WM_PAINT.
    ''' </summary>
    Private Const WM_PAINT = 15

    ''' <summary>
    ''' A appeler dans le constructeur du composant
    ''' </summary>
    Public Sub InitializeComboBoxBorder()
        ' Me.BorderStyle is this class's own property, so this sets the drawn style to None. No
        ' border is drawn until BorderStyle is set again.
        Me.BorderStyle = ButtonBorderStyle.None 'Actuellement il n'ets pas possible de personalise le bordure
        Me.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    End Sub

    ''' <summary>
    ''' Existant juste parce qu'on souhaite avoir une coleure de bordure propore pour le comboBox au focus et en perdre focus
    ''' </summary>
    Private Sub _comboBoxBorder_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        ' Only the colour changes here, with no Invalidate, so the new colour shows at the next
        ' repaint.
        innerBorderColor = focusBorderColor
    End Sub

    ''' <summary>
    ''' Rétablit la couleur de la bordure à la perte du focus
    ''' </summary>
    Private Sub _comboBoxBorder_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        innerBorderColor = _borderColor
    End Sub

    ''' <summary>
    ''' Methode qui va permettre de dessiner la bordure
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' The base painting must run first. The border is then drawn over it, or the default
        ' painting would cover it.
        MyBase.WndProc(m)
        If m.Msg = WM_PAINT Then

            Dim g = System.Drawing.Graphics.FromHwnd(Me.Handle)
            Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)
            'La couleure de bordure et le style de bordure sont modifiable. 
            ControlPaint.DrawBorder(g, rect, innerBorderColor, _borderStyle)
            ' A new Graphics is created on every WM_PAINT, so it must be released each time.
            g.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Cette propriété permettre de changer la couleur du bordure
    ''' </summary>
    Public Property BorderColor() As Color
        Set(value As Color)
            ' While the control has focus, only the resting colour is stored. The focus colour
            ' stays until focus is lost.
            _borderColor = value
            If Not Me.Focused Then
                innerBorderColor = value
            End If
            Me.Invalidate() 'on met à jour pour la modification soit visible
        End Set
        Get
            Return _borderColor
        End Get
    End Property

    ''' <summary>
    ''' Modifier le style de bordure pur le composant ComboBox
    ''' </summary>
    Public Property BorderStyle() As ButtonBorderStyle
        Set(value As ButtonBorderStyle)
            _borderStyle = value
            Me.Invalidate() 'et on met à jour
        End Set
        Get
            Return _borderStyle
        End Get
    End Property

End Class
