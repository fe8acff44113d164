''' <summary>
''' Colours of the month calendar's cells and headers. The headers draw white text, so their
''' back colour is dark; the day cells draw the date in the grid's fore colour on light backs.
''' </summary>
Public NotInheritable Class CalendarColors
	Public Shared ReadOnly DayCellCurrentMonthBackColor As Color = Color.White
	Public Shared ReadOnly DayCellCurrentMonthBorderColor As Color = Color.FromArgb(190, 196, 204)
	Public Shared ReadOnly DayCellOtherMonthBackColor As Color = Color.FromArgb(232, 234, 237)
	Public Shared ReadOnly DayCellOtherMonthBorderColor As Color = Color.FromArgb(200, 204, 210)
	Public Shared ReadOnly DayCellTodayBackColorDark As Color = Color.FromArgb(250, 196, 110)
	Public Shared ReadOnly DayCellTodayBorderColor As Color = Color.FromArgb(214, 130, 20)
	Public Shared ReadOnly HeaderCellBackColor As Color = Color.FromArgb(49, 59, 71)
	Public Shared ReadOnly HeaderCellBorderColor As Color = Color.FromArgb(28, 34, 41)
	Public Shared ReadOnly HeaderCellInnerBorderColor As Color = Color.FromArgb(84, 98, 114)
End Class

''' <summary>Block colours for the month view, dark enough for the white text DayCell draws on them.</summary>
Public NotInheritable Class NiceColors
	Public Shared ReadOnly Color0 As Color = Color.FromArgb(31, 97, 141)
	Public Shared ReadOnly Color1 As Color = Color.FromArgb(30, 126, 72)
	Public Shared ReadOnly Color2 As Color = Color.FromArgb(118, 60, 150)
End Class
