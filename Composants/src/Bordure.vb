''' <summary>
''' Border drawn over a control after its own painting, the way ComboBoxBorder draws its own: the
''' resting colour, or the selected colour while the focus is inside the control. Used by
''' NumericUpDownBorder, TextBoxBorder and RichTextBoxBorder.
''' </summary>
Friend Module Bordure

    ''' <summary>
    ''' Windows message number for WM_PAINT.
    ''' </summary>
    Private Const WM_PAINT = 15

    ''' <summary>
    ''' The colour depends on the focus, so entering or leaving the control repaints it.
    ''' </summary>
    Public Sub Suivre(ByVal control As Control)
        AddHandler control.Enter, Sub() control.Invalidate()
        AddHandler control.Leave, Sub() control.Invalidate()
    End Sub

    ''' <summary>
    ''' To call after the base WndProc, or the default painting would cover the border.
    ''' </summary>
    Public Sub Dessiner(ByVal control As Control, ByVal m As Message, ByVal couleur As Color, ByVal couleurSelection As Color, ByVal style As ButtonBorderStyle)
        If m.Msg = WM_PAINT Then
            Using g = Graphics.FromHwnd(control.Handle)
                ControlPaint.DrawBorder(g, New Rectangle(0, 0, control.Width, control.Height), If(control.ContainsFocus, couleurSelection, couleur), style)
            End Using
        End If
    End Sub

End Module
