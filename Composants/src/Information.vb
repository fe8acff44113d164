' Holds one calendar event: its time span, label, fill color and the Calendar it belongs to.
' DayCell reads these values to decide which day shows the event and how it is drawn. SetCalendar
' attaches the owner from inside the assembly. PropertyChanged reports a change to that owner
' through FireAppointmentChanged and does nothing while no calendar is attached.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports System.Drawing

Public Class Information
    Public Sub New()
    End Sub

	Public Property StartTime() As DateTime
		Get
			Return m_Start_Time
		End Get
		Set
			Me.m_Start_Time = Value
		End Set
	End Property
	Private m_Start_Time As DateTime
	Public Property EndTime() As DateTime
		Get
			Return m_End_Time
		End Get
		Set
			Me.m_End_Time = Value
		End Set
	End Property
	Private m_End_Time As DateTime
	Public Property Text() As String
		Get
			Return m_Text
		End Get
		Set
			Me.m_Text = Value
		End Set
	End Property
	Private m_Text As String

	Public Property BackColor() As Color
		Get
			Return m_BackColor
		End Get
		Set
			Me.m_BackColor = Value
		End Set
	End Property
	Private m_BackColor As Color

	Public ReadOnly Property Calendar() As Calendar
		Get
			Return m_Calendar
		End Get
	End Property
	Private m_Calendar As Calendar

	Friend Sub SetCalendar(calendar As Calendar)
		m_Calendar = calendar
	End Sub

	Protected Sub PropertyChanged()
		If Not Me.Calendar Is Nothing Then
			Calendar.FireAppointmentChanged(Me)
		End If
	End Sub
End Class
