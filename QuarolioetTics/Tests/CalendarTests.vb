''' <summary>The month grid of the library (Calendar, WeekRow, DayCell) as the month view uses it.</summary>
Public Class CalendarTests

	''' <summary>Exposes the grid's mouse-down, so a test can press at a point of the control.</summary>
	Private Class PressableCalendar
		Inherits Calendar
		Public Sub Press(location As Point)
			OnMouseDown(New MouseEventArgs(MouseButtons.Left, 1, location.X, location.Y, 0))
		End Sub
	End Class

	Private Shared Function ShowInForm(calendar As Calendar) As Form
		Dim form As New Form With {.ClientSize = New Size(700, 500), .ShowInTaskbar = False}
		calendar.Dock = DockStyle.Fill
		form.Controls.Add(calendar)
		form.Show()
		Application.DoEvents()
		Return form
	End Function

	Private Shared Function Block(day As DateTime, colour As Color) As Composants.Information
		Return New Composants.Information With {.StartTime = day, .EndTime = day.AddHours(1), .BackColor = colour, .Text = "x"}
	End Function

	' 1 June 2025 is a Sunday, so a Monday-first grid starts six days before it; 1 September 2025 is
	' a Monday and starts the grid itself. Week numbers follow the FirstFullWeek rule of CalendarForm.
	<Theory>
	<InlineData(2025, 6, "2025-05-26", 21)>
	<InlineData(2025, 9, "2025-09-01", 35)>
	Public Sub MonthGridStartsOnTheWeekOfTheFirstAndSpansSixWeeks(year As Integer, month As Integer, first As String, firstWeek As Integer)
		Dim calendar As New Calendar With {.FirstDayOfWeek = DayOfWeek.Monday, .WeekNumberRule = Globalization.CalendarWeekRule.FirstFullWeek}
		calendar.CurrentDate = New DateTime(year, month, 19, 15, 30, 0)
		Dim start As DateTime = DateTime.ParseExact(first, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)

		Assert.Equal(start, calendar.StartTime)
		Assert.Equal(start.AddDays(41), calendar.EndTime)
		Assert.Equal(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.DayNames(DayOfWeek.Monday), calendar.Columns(0).HeaderText)
		Assert.Equal(6, calendar.Rows.Count)
		For i As Integer = 0 To 5
			Dim row As WeekRow = Assert.IsType(Of WeekRow)(calendar.Rows(i))
			Assert.Equal(start.AddDays(7 * i), row.StartTime)
			Assert.Equal((firstWeek + i).ToString(), row.HeaderCell.Value)
		Next
	End Sub

	<Fact>
	Public Sub ClickOnADrawnBlockSelectsThatAppointment()
		Dim calendar As New PressableCalendar With {.FirstDayOfWeek = DayOfWeek.Monday, .CurrentDate = New DateTime(2025, 9, 10)}
		Using form As Form = ShowInForm(calendar)
			Dim first As Composants.Information = Block(New DateTime(2025, 9, 10), Color.Green)
			Dim second As Composants.Information = Block(New DateTime(2025, 9, 10), Color.Blue)
			calendar.CalendarEvents.Add(first)
			calendar.CalendarEvents.Add(second)
			' 10 September is the Wednesday of the second row. The first block is drawn from y = 23
			' to 42 in the cell, under the 20-pixel date band; the second from 42 to 61.
			Dim cell As Rectangle = calendar.GetCellDisplayRectangle(2, 1, False)

			calendar.Press(New Point(cell.Left + 20, cell.Top + 30))
			Assert.Same(first, calendar.SelectedAppointment)
			calendar.Press(New Point(cell.Left + 20, cell.Top + 50))
			Assert.Same(second, calendar.SelectedAppointment)
		End Using
	End Sub

	<Fact>
	Public Sub DrawsTheDateNumbersInTheGridForeColour()
		Dim calendar As New Calendar With {.FirstDayOfWeek = DayOfWeek.Monday, .CurrentDate = New DateTime(2025, 9, 10)}
		calendar.DefaultCellStyle.ForeColor = Color.Black
		Using form As Form = ShowInForm(calendar), image As New Bitmap(calendar.Width, calendar.Height)
			calendar.DrawToBitmap(image, New Rectangle(Point.Empty, image.Size))
			' The date band is the top 20 pixels of the cell of 10 September.
			Dim cell As Rectangle = calendar.GetCellDisplayRectangle(2, 1, False)
			Dim dark As Integer = 0
			For x As Integer = cell.Left To cell.Right - 2
				For y As Integer = cell.Top To cell.Top + 19
					If image.GetPixel(x, y).GetBrightness() < 0.3F Then dark += 1
				Next
			Next
			Assert.True(dark > 5, "no date number drawn")
		End Using
	End Sub
End Class
