' Binds each grid row to one week of its owning Calendar grid and paints the row header. A row's
' week comes only from its position, seven days per row index after the calendar's StartTime, so
' rows run in order with no gaps between weeks. The header cell draws the same framed look as the
' day column headers.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class WeekRow
	Inherits DataGridViewRow

	Public Sub New()
		Me.HeaderCell = New WeekRowHeaderCell()
	End Sub

    Public ReadOnly Property Calendar() As Calendar
		Get
            ' StartTime and EndTime dereference this, so they work only once the row sits in a
            ' Calendar grid; otherwise TryCast yields Nothing.
            Return TryCast(Me.DataGridView, Calendar)
		End Get
	End Property

	Public ReadOnly Property StartTime() As DateTime
		Get
            ' Row index 2 starts 14 days after the calendar's StartTime and ends 21 days after it,
            ' which is also the next row's StartTime.
            Return Me.Calendar.StartTime.AddDays(7 * Me.Index)
		End Get
	End Property

	Public ReadOnly Property EndTime() As DateTime
		Get
			Return Me.StartTime.AddDays(7)
		End Get
	End Property
End Class

Public Class WeekRowHeaderCell
	Inherits DataGridViewRowHeaderCell
	Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)


		Dim textMargin As New Rectangle(cellBounds.Left, cellBounds.Top + 1, cellBounds.Width - 2, cellBounds.Height - 3)

		If (paintParts And DataGridViewPaintParts.Background) <> 0 Then
			Using brush As New SolidBrush(CalendarColors.HeaderCellBackColor)
				graphics.FillRectangle(brush, cellBounds)
			End Using
		End If

		If (paintParts And DataGridViewPaintParts.Border) <> 0 Then
			Using pen As New Pen(CalendarColors.HeaderCellInnerBorderColor)
				graphics.DrawLine(pen, cellBounds.Left + 1, cellBounds.Top, cellBounds.Left + 1, cellBounds.Bottom - 1)
				graphics.DrawLine(pen, cellBounds.Right - 2, cellBounds.Top, cellBounds.Right - 2, cellBounds.Bottom - 1)

				' Only the first row gets the inner top line; every later row's top meets the
				' bottom line drawn by the row above.
				If rowIndex = 0 Then
					graphics.DrawLine(pen, cellBounds.Left + 1, cellBounds.Top, cellBounds.Right - 2, cellBounds.Top)
				End If
			End Using
			Using pen As New Pen(CalendarColors.HeaderCellBorderColor)
				graphics.DrawLine(pen, cellBounds.Left, cellBounds.Top, cellBounds.Left, cellBounds.Bottom - 1)
				graphics.DrawLine(pen, cellBounds.Right - 1, cellBounds.Top, cellBounds.Right - 1, cellBounds.Bottom - 1)
				graphics.DrawLine(pen, cellBounds.Left, cellBounds.Bottom - 1, cellBounds.Right - 1, cellBounds.Bottom - 1)
			End Using
		End If

		If (paintParts And DataGridViewPaintParts.ContentForeground) <> 0 Then
			Dim text As String = TryCast(formattedValue, String)
			Dim flags As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter

			TextRenderer.DrawText(graphics, text, cellStyle.Font, textMargin, Color.White, flags)
		End If
	End Sub
End Class
