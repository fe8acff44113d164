' Replaces the calling thread's culture and UI culture with a new CultureInfo named by a resource
' string. It then gives that culture one pattern for short, long and full dates, plus its own date
' and decimal separators. Other threads keep their culture, and the function always returns True.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System.Globalization
Imports System.Threading
Imports System.IO.Path

Public Module CultureSetup
	Public Function ApplyInvariantCulture() As Boolean
		Thread.CurrentThread.CurrentCulture = New CultureInfo(ResourceStrings.GetString(1875667406))
		Thread.CurrentThread.CurrentUICulture = New CultureInfo(ResourceStrings.GetString(1875667406))
		Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern = ResourceStrings.GetString(1875661902)
		Thread.CurrentThread.CurrentCulture.DateTimeFormat.LongDatePattern = ResourceStrings.GetString(1875661902)
		Thread.CurrentThread.CurrentCulture.DateTimeFormat.FullDateTimePattern = ResourceStrings.GetString(1875661902)
		Thread.CurrentThread.CurrentCulture.DateTimeFormat.DateSeparator = ResourceStrings.GetString(1875657775)

		Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = ResourceStrings.GetString(1875657148)
		Return True
	End Function
End Module
