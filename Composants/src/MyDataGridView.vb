' Draws every grid cell itself with gradient fills and one-pixel border lines, then lets the base
' painter add content, focus and error icons on top. OnCellEnter records the row and column of the
' entered cell and repaints the whole grid. OnCellPainting reads those indices to give the
' matching column header and row header the selection gradient. Data cells get a flat selection
' color when selected and the background gradient otherwise, and PaintBackground fills the area
' around the cells with that same gradient.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Public NotInheritable Class MyDataGridView
    Inherits DataGridView

    ''' <summary>
    ''' Each Begin/End pair gives the two ends of a gradient; both background ends default to opaque
    ''' white, so the background looks flat until one is changed.
    ''' </summary>
    Dim m_BackgoundBegin As Color = Color.FromArgb(255, 255, 255, 255)
    Dim m_BackgoundEnd As Color = Color.FromArgb(255, 255, 255, 255)
    Dim m_BorderLine As Color = Color.Gainsboro

    Dim m_Selected As Color = Color.FromArgb(255, 51, 153, 255)

    Dim m_SelectBegin As Color = Color.FromArgb(255, 235, 166)
    Dim m_SelectEnd As Color = Color.FromArgb(255, 213, 103)

    Dim m_HeaderRowBegin As Color = Color.FromArgb(255, 146, 202, 230)
    Dim m_HeaderRowEnd As Color = Color.FromArgb(255, 186, 228, 246)

    Dim m_HeaderColumnBegin As Color = Color.FromArgb(255, 146, 202, 230)
    Dim m_HeaderColumnEnd As Color = Color.FromArgb(255, 186, 228, 246)

    ''' <summary>
    ''' Set by OnCellEnter; both start at 0, so the headers of column 0 and row 0 are highlighted
    ''' before any cell has been entered.
    ''' </summary>
    Dim columnSelect As Integer
    Dim rowSelect As Integer


    Public Property BackgoundBegin() As Color
        Get
            Return m_BackgoundBegin
        End Get


        Set
            m_BackgoundBegin = Value
        End Set
    End Property

    Public Property BackgoundEnd() As Color
        Get
            Return m_BackgoundEnd
        End Get

        Set
            m_BackgoundEnd = Value
        End Set
    End Property

    Public Property BorderLine() As Color
        Get
            Return m_BorderLine
        End Get
        Set
            m_BorderLine = Value
        End Set
    End Property

    Public Property Selected() As Color
        Get
            Return m_Selected
        End Get
        Set
            m_Selected = Value
        End Set
    End Property

    Public Property SelectBegin() As Color
        Get
            Return m_SelectBegin
        End Get
        Set
            m_SelectBegin = Value
        End Set
    End Property

    Public Property SelectEnd() As Color
        Get
            Return m_SelectEnd
        End Get
        Set
            m_SelectEnd = Value
        End Set
    End Property

    Public Property HeaderRowBegin() As Color
        Get
            Return m_HeaderRowBegin
        End Get
        Set
            m_HeaderRowBegin = Value
        End Set
    End Property

    Public Property HeaderRowEnd() As Color
        Get
            Return m_HeaderRowEnd
        End Get
        Set
            m_HeaderRowEnd = Value
        End Set
    End Property

    Public Property HeaderColumnBegin() As Color
        Get
            Return m_HeaderColumnBegin
        End Get
        Set
            m_HeaderColumnBegin = Value
        End Set
    End Property

    Public Property HeaderColumnEnd() As Color
        Get
            Return m_HeaderColumnEnd
        End Get
        Set
            m_HeaderColumnEnd = Value
        End Set
    End Property

    Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)

        'Row Header
        If e.RowIndex = -1 Then
            ' RowIndex -1 is the column-header band; ColumnIndex -1 within it is the top-left
            ' corner cell.
            Dim br As LinearGradientBrush

            br = New LinearGradientBrush(New Rectangle(0, 0,
              e.CellBounds.Width, e.CellBounds.Height), Me.HeaderColumnBegin,
                Me.HeaderColumnEnd, LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(br, e.CellBounds)
            br.Dispose()

            ' The corner cell is never overlaid; the header whose column matches the last entered
            ' cell gets the selection gradient over the header gradient.
            If e.ColumnIndex <> -1 Then
                If e.ColumnIndex = columnSelect Then
                    br = New LinearGradientBrush(New Rectangle(0, 0,
               e.CellBounds.Width, e.CellBounds.Height), Me.SelectBegin,
                  Me.SelectEnd, LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(br, e.CellBounds)          
                    br.Dispose()
                End If
            End If

            ' Background is left out so the base painter keeps the gradient just drawn and only
            ' adds borders, content, error icon, focus and selection background.
            Dim paintPart As DataGridViewPaintParts = DataGridViewPaintParts.Border Or DataGridViewPaintParts.ContentBackground Or DataGridViewPaintParts.ContentForeground Or DataGridViewPaintParts.ErrorIcon Or DataGridViewPaintParts.Focus Or DataGridViewPaintParts.SelectionBackground
            e.Paint(e.ClipBounds, paintPart)

            Using borderPen As New Pen(Me.BorderLine, 1)
            If e.ColumnIndex <> -1 Then
                ' CInt rounds halves to the nearest even integer, so a cell X of 11 gives 10 while
                ' 12 gives 12; the box starts one pixel below the band top and is 2 pixels shorter
                ' than ColumnHeadersHeight.
                e.Graphics.DrawRectangle(borderPen, New Rectangle(CInt(e.CellBounds.X - 0.5),
                   e.CellBounds.Top + 1, CInt(Me.Columns(e.ColumnIndex).Width - 0.5), Me.ColumnHeadersHeight - 2))
            Else
                e.Graphics.DrawRectangle(borderPen, New Rectangle(e.CellBounds.X - 1,
                  e.CellBounds.Top + 1, CInt(Me.RowHeadersWidth - 0.5), Me.ColumnHeadersHeight - 2))
            End If
            End Using

            ' Handled stops the base grid from painting this cell again; MyBase.OnCellPainting at
            ' the end still raises CellPainting, whose handlers see Handled already True.
            e.Handled = True
        Else
            Dim br As LinearGradientBrush

            If e.ColumnIndex <> -1 Then
                ' A fully selected row or a single selected cell is filled with the one Selected
                ' color, since both gradient ends are the same.
                If Me.Rows(e.RowIndex).Selected Then

                    br = New LinearGradientBrush(New Rectangle(0, 0,
                    e.CellBounds.Width, e.CellBounds.Height), Me.Selected,
                  Me.Selected, LinearGradientMode.Vertical)
                ElseIf Me.Item(e.ColumnIndex, e.RowIndex).Selected Then
                    br = New LinearGradientBrush(New Rectangle(0, 0,
                   e.CellBounds.Width, e.CellBounds.Height), Me.Selected,
                 Me.Selected, LinearGradientMode.Vertical)
                Else
                    br = New LinearGradientBrush(New Rectangle(0, 0,
                e.CellBounds.Width, e.CellBounds.Height), Me.BackgoundBegin,
              Me.BackgoundEnd, LinearGradientMode.Vertical)
                End If
            ElseIf e.RowIndex = rowSelect Then
                ' Row headers use horizontal gradients: the last entered row's header gets the
                ' selection colors, every other row header the header-row colors.
                br = New LinearGradientBrush(New Rectangle(0, 0,
               e.CellBounds.Width, e.CellBounds.Height), Me.SelectBegin,
             Me.SelectEnd, LinearGradientMode.Horizontal)
            Else
                br = New LinearGradientBrush(New Rectangle(0, 0,
               e.CellBounds.Width, e.CellBounds.Height), Me.HeaderRowBegin,
             Me.HeaderRowEnd, LinearGradientMode.Horizontal)
            End If

            e.Graphics.FillRectangle(br, e.CellBounds)
            br.Dispose()
            Dim paintPart As DataGridViewPaintParts = DataGridViewPaintParts.Border Or DataGridViewPaintParts.ContentBackground Or DataGridViewPaintParts.ContentForeground Or DataGridViewPaintParts.ErrorIcon Or DataGridViewPaintParts.Focus Or DataGridViewPaintParts.SelectionBackground
            e.Paint(e.ClipBounds, paintPart)

            Using borderPen As New Pen(Me.BorderLine, 1)
            If e.ColumnIndex <> -1 Then
                ' Data-cell borders are sized from the column width and row height rather than
                ' CellBounds, with the same even rounding of half values.
                e.Graphics.DrawRectangle(borderPen, New Rectangle(CInt(e.CellBounds.X - 0.5),
                   CInt(e.CellBounds.Top - 0.5), CInt(Me.Columns(e.ColumnIndex).Width - 0.5), CInt(Me.Rows(e.RowIndex).Height - 0.5)))
            Else
                e.Graphics.DrawRectangle(borderPen, New Rectangle(e.CellBounds.X - 1,
                 CInt(e.CellBounds.Top - 0.5), CInt(Me.RowHeadersWidth + 0.5), CInt(Me.Rows(e.RowIndex).Height - 0.5)))
            End If
            End Using

            e.Handled = True
        End If

        MyBase.OnCellPainting(e)
    End Sub

    Protected Overrides Sub PaintBackground(graphics As Graphics, clipBounds As Rectangle, gridBounds As Rectangle)
        ' Fills the clip area with the background gradient before the base painter runs.
        Dim br As New LinearGradientBrush(clipBounds, Me.BackgoundBegin,
          Me.BackgoundEnd, LinearGradientMode.Vertical)

        graphics.FillRectangle(br, clipBounds)
        br.Dispose()
        MyBase.PaintBackground(graphics, clipBounds, gridBounds)
    End Sub

    Protected Overrides Sub OnCellEnter(e As DataGridViewCellEventArgs)
        columnSelect = e.ColumnIndex
        rowSelect = e.RowIndex
        ' The whole grid is invalidated so the previously highlighted column and row headers are
        ' redrawn without the selection gradient.
        Invalidate()
        MyBase.OnCellEnter(e)
    End Sub
End Class
