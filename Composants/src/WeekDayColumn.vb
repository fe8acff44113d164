' Supplies a non-sortable grid column whose cells come from a DayCell template and whose header is
' painted by hand. The header gets a background fill, an inset inner frame and outer lines on its
' top, right and bottom edges, then the formatted text centred in white with an ellipsis when too
' long. Colours other than the text come from CalendarColors.
Imports System.Drawing
Imports System.Windows.Forms

Public Class WeekDayColumn
	Inherits DataGridViewColumn

	Public Sub New()
        Me.CellTemplate = New DayCell()
		Me.HeaderCell = New WeekDayColumnHeader()
		' NotSortable keeps a header click from triggering the grid's automatic sort.
		Me.SortMode = DataGridViewColumnSortMode.NotSortable
	End Sub
End Class

Public Class WeekDayColumnHeader
	Inherits DataGridViewColumnHeaderCell
	Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal dataGridViewElementState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
		' The inset area is one pixel lower, two narrower and three shorter than the cell: bounds
		' 0,0,100,20 give 0,1,98,17. It serves as both the inner frame and the text box.
		Dim textMargin As New Rectangle(cellBounds.Left, cellBounds.Top + 1, cellBounds.Width - 2, cellBounds.Height - 3)

		If (paintParts And DataGridViewPaintParts.Background) <> 0 Then
			Using brush As New SolidBrush(CalendarColors.HeaderCellBackColor)
				graphics.FillRectangle(brush, cellBounds)
			End Using
		End If

		If (paintParts And DataGridViewPaintParts.Border) <> 0 Then
			Using pen As New Pen(CalendarColors.HeaderCellInnerBorderColor)
				graphics.DrawRectangle(pen, textMargin)
			End Using
			Using pen As New Pen(CalendarColors.HeaderCellBorderColor)
				graphics.DrawLine(pen, cellBounds.Left, cellBounds.Top, cellBounds.Right, cellBounds.Top)
				graphics.DrawLine(pen, cellBounds.Right - 1, cellBounds.Top, cellBounds.Right - 1, cellBounds.Bottom)
				graphics.DrawLine(pen, cellBounds.Left, cellBounds.Bottom - 1, cellBounds.Right, cellBounds.Bottom - 1)
			End Using
		End If

		If (paintParts And DataGridViewPaintParts.ContentForeground) <> 0 Then
			Dim text As String = TryCast(formattedValue, String)
			Dim flags As TextFormatFlags = TextFormatFlags.EndEllipsis Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter

			TextRenderer.DrawText(graphics, text, cellStyle.Font, textMargin, Color.White, flags)
		End If
	End Sub

End Class
