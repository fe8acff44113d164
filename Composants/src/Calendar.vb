Imports System.Collections.ObjectModel
Imports System.Globalization

''' <summary>
''' Month grid: seven WeekDayColumns headed by the day names from FirstDayOfWeek and six WeekRows
''' headed by their week numbers, so 42 DayCells from StartTime. Appointments are the Information
''' items of CalendarEvents; each DayCell draws those that fall inside its day.
''' </summary>
Public Class Calendar
	Inherits DataGridView

	Private Const WeekCount As Integer = 6

	Private m_CurrentDate As DateTime = DateTime.Today
	Private m_FirstDayOfWeek As DayOfWeek = CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
	Private m_WeekNumberRule As CalendarWeekRule = CultureInfo.CurrentCulture.DateTimeFormat.CalendarWeekRule
	Private m_SelectedAppointment As Information
	Private ReadOnly m_CalendarEvents As InformationCollection

	Public Sub New()
		m_CalendarEvents = New InformationCollection(Me)
		' A new-row placeholder would be a plain row, whose DayCells have no WeekRow to date them.
		Me.AllowUserToAddRows = False
		' The rows fill the client height and the columns its width, so nothing is left to scroll.
		Me.ScrollBars = ScrollBars.None
		For i As Integer = 0 To 6
			Me.Columns.Add(New WeekDayColumn())
		Next
		For i As Integer = 1 To WeekCount
			Me.Rows.Add(New WeekRow())
		Next
		BuildMonth()
	End Sub

	''' <summary>Any day of the month shown; the setter rebuilds the month.</summary>
	Public Property CurrentDate() As DateTime
		Get
			Return m_CurrentDate
		End Get
		Set(value As DateTime)
			m_CurrentDate = value
			BuildMonth()
		End Set
	End Property

	Public Property FirstDayOfWeek() As DayOfWeek
		Get
			Return m_FirstDayOfWeek
		End Get
		Set(value As DayOfWeek)
			m_FirstDayOfWeek = value
			BuildMonth()
		End Set
	End Property

	''' <summary>The rule of the week numbers shown in the row headers.</summary>
	Public Property WeekNumberRule() As CalendarWeekRule
		Get
			Return m_WeekNumberRule
		End Get
		Set(value As CalendarWeekRule)
			m_WeekNumberRule = value
			BuildMonth()
		End Set
	End Property

	''' <summary>Midnight of the first FirstDayOfWeek on or before the 1st of the month.</summary>
	Public ReadOnly Property StartTime() As DateTime
		Get
			Dim first As New DateTime(m_CurrentDate.Year, m_CurrentDate.Month, 1)
			Return first.AddDays(-((7 + first.DayOfWeek - m_FirstDayOfWeek) Mod 7))
		End Get
	End Property

	''' <summary>Midnight of the grid's last day, 41 days after StartTime.</summary>
	Public ReadOnly Property EndTime() As DateTime
		Get
			Return StartTime.AddDays(7 * WeekCount - 1)
		End Get
	End Property

	Public ReadOnly Property CalendarEvents() As InformationCollection
		Get
			Return m_CalendarEvents
		End Get
	End Property

	''' <summary>The appointment drawn with a thicker border; the setter repaints the whole grid.</summary>
	Public Property SelectedAppointment() As Information
		Get
			Return m_SelectedAppointment
		End Get
		Set(value As Information)
			m_SelectedAppointment = value
			Invalidate()
		End Set
	End Property

	Friend Sub FireAppointmentChanged(appointment As Information)
		Invalidate()
	End Sub

	Private Sub BuildMonth()
		Dim names As String() = CultureInfo.CurrentCulture.DateTimeFormat.DayNames
		For i As Integer = 0 To Columns.Count - 1
			Columns(i).HeaderText = names((m_FirstDayOfWeek + i) Mod 7)
		Next
		For i As Integer = 0 To Rows.Count - 1
			' Rows(i) unshares the row, so each DayCell knows its row index.
			Dim row As WeekRow = CType(Rows(i), WeekRow)
			row.HeaderCell.Value = CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(row.StartTime, m_WeekNumberRule, m_FirstDayOfWeek).ToString()
		Next
		FitRows()
		Invalidate()
	End Sub

	''' <summary>The six rows share the client height left under the column headers.</summary>
	Private Sub FitRows()
		Dim height As Integer = ClientSize.Height - If(ColumnHeadersVisible, ColumnHeadersHeight, 0)
		For Each row As DataGridViewRow In Rows
			row.Height = Math.Max(height \ WeekCount, row.MinimumHeight)
		Next
	End Sub

	Protected Overrides Sub OnClientSizeChanged(e As EventArgs)
		MyBase.OnClientSizeChanged(e)
		FitRows()
	End Sub

	Protected Overrides Sub OnColumnHeadersHeightChanged(e As EventArgs)
		MyBase.OnColumnHeadersHeightChanged(e)
		FitRows()
	End Sub
End Class

''' <summary>The appointments of a Calendar: each one added is attached to it; Clear detaches them.</summary>
Public Class InformationCollection
	Inherits Collection(Of Information)

	Private ReadOnly m_Calendar As Calendar

	Friend Sub New(calendar As Calendar)
		m_Calendar = calendar
	End Sub

	Protected Overrides Sub InsertItem(index As Integer, item As Information)
		MyBase.InsertItem(index, item)
		item.SetCalendar(m_Calendar)
	End Sub

	Protected Overrides Sub ClearItems()
		For Each item As Information In Me
			item.SetCalendar(Nothing)
		Next
		MyBase.ClearItems()
	End Sub
End Class
