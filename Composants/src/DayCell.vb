' Paints one day of a month-style calendar grid and lets the user pick an appointment in it. Each
' cell takes its date from the owning WeekRow's start plus its column index. Paint fills the
' background and draws the day label strip. It then stacks the parent Calendar's events that fall
' inside that day into 19-pixel slots below the strip, and draws a small marker instead once a
' slot would reach the cell's bottom. OnMouseDown reuses the same slot geometry and event order to
' find the clicked event and store it in Calendar.SelectedAppointment.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class DayCell
	Inherits DataGridViewCell
	Public Sub New()
	End Sub

	''' <summary> 
	''' Gets the Calendar to which this <see cref="DayCell" /> belongs. 
	''' </summary> 
	Public ReadOnly Property Calendar() As Calendar
		Get
			' TryCast yields Nothing when the owning grid is not a Calendar.
			Return TryCast(Me.DataGridView, Calendar)
		End Get
	End Property

	''' <summary> 
	''' Overridden. Always returns <c>GetType(String)</c>. 
	''' </summary> 
	Public Overrides ReadOnly Property FormattedValueType() As Type
		Get
			Return GetType([String])
		End Get
	End Property

	''' <summary> 
	''' Gets the <see cref="DateTime" /> of the start of this cell. 
	''' </summary> 
	Public ReadOnly Property StartTime() As DateTime
		Get
			Dim row As WeekRow = TryCast(Me.OwningRow, WeekRow)
			' Each column is one day after the row's start, so column 3 of a row starting at
			' midnight on a Sunday is midnight of that Wednesday.
			Return row.StartTime.AddDays(ColumnIndex)
		End Get
	End Property

	''' <summary> 
	''' Gets the <see cref="DateTime" /> of the end of this cell. 
	''' </summary> 
	Public ReadOnly Property EndTime() As DateTime
		Get
			Return Me.StartTime.AddDays(1)
		End Get
	End Property

	''' <summary>
	''' Keeps only events lying wholly inside this day, in the order CalendarEvents yields them;
	''' that order fixes slot positions in both Paint and OnMouseDown. An event from 09:00 to 10:00
	''' on the day is kept, while one ending exactly at the next midnight, or crossing it, fails the
	''' strict EndTime test and is left out.
	''' </summary>
	Private Function GetAppointmentsInTimeRange() As IEnumerable(Of Information)
		Dim list As New List(Of Information)()
		For Each evt As Information In Calendar.CalendarEvents
			If evt.StartTime >= Me.StartTime AndAlso evt.EndTime < Me.EndTime Then
				list.Add(evt)
			End If
		Next evt
		Return list
	End Function

	Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Int32, cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As [String], cellStyle As DataGridViewCellStyle,
	 advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
		Dim backColor As Color
		Dim borderColor As Color

		' Only the month numbers are compared to pick the current-month or other-month colors.
		If Me.StartTime.Month = Calendar.CurrentDate.Month Then
			backColor = CalendarColors.DayCellCurrentMonthBackColor
			borderColor = CalendarColors.DayCellCurrentMonthBorderColor
		Else
			backColor = CalendarColors.DayCellOtherMonthBackColor
			borderColor = CalendarColors.DayCellOtherMonthBorderColor
		End If

		If (paintParts And DataGridViewPaintParts.Background) <> 0 Then
			Using backBrush As Brush = New SolidBrush(backColor)
				graphics.FillRectangle(backBrush, cellBounds)
			End Using
		End If

		' Only the bottom and right edges are drawn; the neighbors' right and bottom edges supply
		' the left and top lines, so lines between adjacent cells stay one pixel wide.
		If (paintParts And DataGridViewPaintParts.Border) <> 0 Then
			Using borderPen As Pen = New Pen(borderColor)
				graphics.DrawLine(borderPen, cellBounds.Left, cellBounds.Bottom - 1, cellBounds.Right - 1, cellBounds.Bottom - 1)

				graphics.DrawLine(borderPen, cellBounds.Right - 1, cellBounds.Top, cellBounds.Right - 1, cellBounds.Bottom - 1)
			End Using
		End If

		If (paintParts And DataGridViewPaintParts.ContentForeground) <> 0 Then
			PaintCalendarCell(graphics, cellBounds, rowIndex, cellState, cellStyle)

			Dim eventIndex As Int32 = 0
			For Each evt As Information In GetAppointmentsInTimeRange()
				' Interlocked.Increment raises eventIndex and returns the new value, and
				' eventIndex - 1 is read afterwards, so Max yields the new value: the first event
				' gets slot 1, at y 4 + 19 = 23, just below the 20-pixel day strip.
				Dim eventBounds As Rectangle = GetAppointmentBounds(Math.Max(System.Threading.Interlocked.Increment(eventIndex), eventIndex - 1), cellBounds.Size)
				' Slot bounds are cell-relative, so they are shifted into grid coordinates before
				' drawing.
				eventBounds.Offset(cellBounds.Location)

				' Once a slot no longer fits, this and every later event redraw the same overflow
				' marker instead of their own contents.
				If eventBounds.Bottom < cellBounds.Bottom Then
					PaintAppointment(evt, eventBounds, graphics, cellBounds, cellState, cellStyle)
				Else
					PaintEllipsis(graphics, cellBounds, cellState, cellStyle)
				End If


			Next evt
		End If


	End Sub

	Private Sub PaintCalendarCell(graphics As Graphics, cellBounds As Rectangle, rowIndex As Int32, cellState As DataGridViewElementStates, cellStyle As DataGridViewCellStyle)
		' The label strip is the top 20 pixels, or less when the cell is shorter, keeping one
		' pixel back for the border lines drawn in Paint.
		Dim dayBounds As New Rectangle(cellBounds.Left, cellBounds.Top, cellBounds.Width - 1, Math.Min(20, cellBounds.Height - 1))
		If dayBounds.IsEmpty Then
			Return
		End If

		Dim textColor As Color = cellStyle.ForeColor
		Dim text As [String]
		If StartTime.[Date] = System.DateTime.Today Then
			Using fillBrush As SolidBrush = New SolidBrush(CalendarColors.DayCellTodayBackColorDark)
				graphics.FillRectangle(fillBrush, dayBounds)
			End Using
			Using borderPen As Pen = New Pen(CalendarColors.DayCellTodayBorderColor)
				graphics.DrawLine(borderPen, dayBounds.Left, dayBounds.Bottom, dayBounds.Right - 1,dayBounds.Bottom)
			End Using
		End If

		' The first day of a month and the grid's top-left cell show the month name, so each
		' month's start is visible; other days show only the number.
		If StartTime.Day = 1 OrElse (rowIndex = 0 AndAlso Me.ColumnIndex = 0) Then
			text = Me.StartTime.ToString("MMM d")
		Else
			text = Me.StartTime.Day.ToString()
		End If
		Dim textFlags As TextFormatFlags = (TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)

		TextRenderer.DrawText(graphics, text, cellStyle.Font, dayBounds, textColor, textFlags)
	End Sub

	Private Sub PaintAppointment(evt As Information, eventBounds As Rectangle, graphics As Graphics, cellBounds As Rectangle, cellState As DataGridViewElementStates, cellStyle As DataGridViewCellStyle)
		If eventBounds.IsEmpty Then
			Return
		End If

		Using brush As SolidBrush = New SolidBrush(evt.BackColor)
			graphics.FillRectangle(brush, eventBounds)
		End Using
		' Reference comparison: the selected event gets a 2-pixel outline.
		Dim borderWidth As Single = If(evt Is Calendar.SelectedAppointment, 2.0F, 1.0F)
		Using borderPen As Pen = New Pen(CalendarColors.HeaderCellBorderColor, borderWidth)
			graphics.DrawRectangle(borderPen, eventBounds)
		End Using

		If Not [String].IsNullOrEmpty(evt.Text) Then
			' Shrinks the text area by one pixel per side so the label stays inside the outline.
			eventBounds.Inflate(-1, -1)
			Dim textFlags As TextFormatFlags = TextFormatFlags.EndEllipsis Or TextFormatFlags.VerticalCenter
			TextRenderer.DrawText(graphics, evt.Text, cellStyle.Font, eventBounds, Color.White, textFlags)
		End If
	End Sub

	Private Shared Function GetAppointmentBounds(index As Int32, clientSize As Size) As Rectangle
		' Slot n is 19 pixels tall at y 4 + 19n, inset 3 pixels from the left; for a
		' 100-pixel-wide cell the width is 100 - 7 = 93.
		Return New Rectangle(3, 4 + index * 19, clientSize.Width - 1 - 6, 19)
	End Function

	Private Sub PaintEllipsis(graphics As Graphics, cellBounds As Rectangle, cellState As DataGridViewElementStates, cellStyle As DataGridViewCellStyle)
		Dim bounds As New Rectangle(0, 0, Width:=20, Height:=8)
		' Moves the origin so the 20 by 8 marker sits one pixel inside the cell's bottom-right
		' corner, letting the shapes below use local coordinates.
		graphics.TranslateTransform(cellBounds.Right - bounds.Width - 1, cellBounds.Bottom - bounds.Height - 1)

		Using backBrush As Brush = New HatchBrush(HatchStyle.Percent25, Color.Yellow, Color.White)
			graphics.FillRectangle(backBrush, bounds)
		End Using

		graphics.FillPolygon(Brushes.Black, New Point(2) {New Point(2, 2), New Point(9, 2), New Point(5, 6)})

		For x As Int32 = 0 To 2
			graphics.FillRectangle(Brushes.Black, New Rectangle(11 + x * 3, 2, 2, 2))
		Next x

        graphics.DrawRectangle(Pens.Black, bounds)

        ' Clears the offset so drawing done later in Paint is not shifted.
        graphics.ResetTransform()
    End Sub

	Protected Overrides Sub OnMouseDown(e As DataGridViewCellMouseEventArgs)
		MyBase.OnMouseDown(e)

		' Starts at 1 to match the first slot used in Paint; e.Location is relative to the cell,
		' so the slot bounds need no offset here.
		Dim index As Int32 = 1
		For Each evt As Information In GetAppointmentsInTimeRange()
			Dim eventBounds As Rectangle = GetAppointmentBounds(index, Size)
			If eventBounds.Contains(e.Location) Then
				Calendar.SelectedAppointment = evt
				DataGridView.InvalidateCell(e.ColumnIndex, e.RowIndex)
				Return
			End If
			index += 1
		Next evt
	End Sub
End Class
