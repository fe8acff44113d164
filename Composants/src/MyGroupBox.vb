''' <summary>
''' Paints a group box as only its caption and an optional horizontal rule, replacing the base
''' drawing: OnPaint passes ForeColor and BorderColor to DrawCaption. DrawCaption clears the surface
''' to BackColor and draws Text at Padding.Left on the top edge. When EnableBorder is True, it then
''' draws one line across the client width about one text height down; for a 14-pixel caption the
''' line lands at client top + 7 + 7 = 14. The two fields are read only while painting, so a
''' property change shows on the next repaint. Both brushes and the pen are disposed at the end.
''' </summary>
Public NotInheritable Class MyGroupBox
    Inherits GroupBox

#Region "::Variables"

    Dim _BorderColor As Color = Color.Black

    Dim _EnableBorder As Boolean = True

#End Region ':: End Variables

#Region "::Propriétés"

    Public Property BorderColor() As Color
        Get
            Return _BorderColor
        End Get
        Set(ByVal value As Color)
            _BorderColor = value
        End Set
    End Property

    Public Property EnableBorder() As Boolean
        Get
            Return _EnableBorder
        End Get
        Set(ByVal value As Boolean)
            _EnableBorder = value
        End Set
    End Property

#End Region ':: End Propriétés

#Region "::Evenements"

    Private Sub DrawCaption(ByVal g As Graphics, ByVal TextColor As Color, ByVal LineColor As Color)
        Dim sz As SizeF
        Dim txtBrush As Brush = New SolidBrush(TextColor)
        Dim lineBrush As Brush = New SolidBrush(LineColor)
        Dim pen As New Pen(lineBrush)
        Dim rect As Rectangle

        If Not Me Is Nothing Then
            sz = g.MeasureString(Me.Text, Me.Font)
            rect = New Rectangle(Me.ClientRectangle.X, Me.ClientRectangle.Y + CInt(sz.Height / 2), Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - CInt(sz.Height / 2) - 1)

            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            g.Clear(Me.BackColor)

            g.DrawString(Me.Text, Me.Font, txtBrush, CSng(Padding.Left), 0)
            If _EnableBorder Then
                g.DrawLine(pen, New Point(rect.X, CInt(rect.Y + CLng(sz.Height) \ 2)), New Point(rect.X + rect.Width, CInt(rect.Y + CLng(sz.Height) \ 2)))
            End If

        End If
        pen.Dispose()
        lineBrush.Dispose()
        txtBrush.Dispose()
    End Sub '::End DrawCaption

#End Region ':: Evenements

#Region "::Overrides"

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        DrawCaption(e.Graphics, Me.ForeColor, _BorderColor)
    End Sub

#End Region ':: End Overrides

End Class
