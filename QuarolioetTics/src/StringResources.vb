''' <summary>
''' Groups the program's shared read-only values into nested classes: status codes 1 to 7, one
''' limit, brushes in three colours, a byte pair for off and on, and strings fetched through
''' ResourceStrings.GetString by numeric id. Each nested class builds its fields in its own shared
''' initializer, so a string is read when that class first initialises rather than at each use, and
''' the outer class does the same for DefaultText. Because these are ReadOnly fields rather than
''' Const, callers read them at run time, and they cannot appear where a constant expression is
''' required.
''' </summary>
Public NotInheritable Class StringResources

	''' <summary>
	''' If GetString throws here, the runtime wraps the error in a TypeInitializationException, and
	''' StringResources stays unusable for the rest of the process.
	''' </summary>
	Public Shared ReadOnly DefaultText As String = ResourceStrings.GetString(1875660194)

	''' <summary>
	''' Seven codes, numbered 1 to 7 in the order of their names.
	''' </summary>
	Public NotInheritable Class StatusCodes
		Public Shared ReadOnly CodeOne As Integer = 1
		Public Shared ReadOnly CodeTwo As Integer = 2
		Public Shared ReadOnly CodeThree As Integer = 3
		Public Shared ReadOnly CodeFour As Integer = 4
		Public Shared ReadOnly CodeFive As Integer = 5
		Public Shared ReadOnly CodeSix As Integer = 6
		Public Shared ReadOnly CodeSeven As Integer = 7
	End Class

	Public NotInheritable Class LimitValues
		Public Shared ReadOnly Threshold As Integer = 7700
	End Class

	''' <summary>
	''' Apart from the literal DateP, every string here comes from the resource lookup, so its text
	''' cannot be seen in this file.
	''' </summary>
	Public NotInheritable Class PathStrings
		' The date attribute of a weighing in the weights file, named like WeightEntry.DateP.
		Public Shared ReadOnly DateP As String = "DateP"
		Public Shared ReadOnly TextOne As String = ResourceStrings.GetString(1875656792)
		Public Shared ReadOnly TextTwo As String = ResourceStrings.GetString(1875656801)
		Public Shared ReadOnly TextThree As String = ResourceStrings.GetString(1875656814)
		Public Shared ReadOnly TextFour As String = ResourceStrings.GetString(1875656823)
		Public Shared ReadOnly TextFive As String = ResourceStrings.GetString(1875656828)
	End Class

	''' <summary>
	''' Thirty-three messages, Message01 to Message33, each fetched once when MessageStrings
	''' initialises. The ids do not follow the field numbers, so a field's number says nothing about
	''' its id.
	''' </summary>
	Public NotInheritable Class MessageStrings
		Public Shared ReadOnly Message01 As String = ResourceStrings.GetString(1875656748)
		Public Shared ReadOnly Message02 As String = ResourceStrings.GetString(1875658281)
		Public Shared ReadOnly Message03 As String = ResourceStrings.GetString(1875656766)
		Public Shared ReadOnly Message04 As String = ResourceStrings.GetString(1875657668)
		Public Shared ReadOnly Message05 As String = ResourceStrings.GetString(1875657682)
		Public Shared ReadOnly Message06 As String = ResourceStrings.GetString(1875657688)
		Public Shared ReadOnly Message07 As String = ResourceStrings.GetString(1875657700)
		Public Shared ReadOnly Message08 As String = ResourceStrings.GetString(1875657713)
		Public Shared ReadOnly Message09 As String = ResourceStrings.GetString(1875657725)
		Public Shared ReadOnly Message10 As String = ResourceStrings.GetString(1875657614)
		Public Shared ReadOnly Message11 As String = ResourceStrings.GetString(1875657626)
		Public Shared ReadOnly Message12 As String = ResourceStrings.GetString(1875658134)
		Public Shared ReadOnly Message13 As String = ResourceStrings.GetString(1875657638)
		Public Shared ReadOnly Message14 As String = ResourceStrings.GetString(1875658232)
		Public Shared ReadOnly Message15 As String = ResourceStrings.GetString(1875657658)
		Public Shared ReadOnly Message16 As String = ResourceStrings.GetString(1875657539)
		Public Shared ReadOnly Message17 As String = ResourceStrings.GetString(1875657544)
		Public Shared ReadOnly Message18 As String = ResourceStrings.GetString(1875657553)
		Public Shared ReadOnly Message19 As String = ResourceStrings.GetString(1875657566)
		Public Shared ReadOnly Message20 As String = ResourceStrings.GetString(1875657580)
		Public Shared ReadOnly Message21 As String = ResourceStrings.GetString(1875657593)
		Public Shared ReadOnly Message22 As String = ResourceStrings.GetString(1875657476)
		Public Shared ReadOnly Message23 As String = ResourceStrings.GetString(1875658716)
		Public Shared ReadOnly Message24 As String = ResourceStrings.GetString(1875657496)
		Public Shared ReadOnly Message25 As String = ResourceStrings.GetString(1875657515)
		Public Shared ReadOnly Message26 As String = ResourceStrings.GetString(1875657530)
		Public Shared ReadOnly Message27 As String = ResourceStrings.GetString(1875657420)
		Public Shared ReadOnly Message28 As String = ResourceStrings.GetString(1875657440)
		Public Shared ReadOnly Message29 As String = ResourceStrings.GetString(1875657465)
		Public Shared ReadOnly Message30 As String = ResourceStrings.GetString(1875657360)
		Public Shared ReadOnly Message31 As String = ResourceStrings.GetString(1875657372)
		Public Shared ReadOnly Message32 As String = ResourceStrings.GetString(1875657384)
		Public Shared ReadOnly Message33 As String = ResourceStrings.GetString(1875657398)
	End Class

	''' <summary>
	''' Three captions, fetched like the other strings when this class first initialises.
	''' </summary>
	Public NotInheritable Class ButtonCaptions
		Public Shared ReadOnly CaptionOne As String = ResourceStrings.GetString(1875656709)
		Public Shared ReadOnly CaptionTwo As String = ResourceStrings.GetString(1875656721)
		Public Shared ReadOnly CaptionThree As String = ResourceStrings.GetString(1875656736)
	End Class

	''' <summary>
	''' Couleurs
	''' </summary>
	Public NotInheritable Class StatusBrushes
		''' <summary>
		''' These brushes are shared by every caller for the whole process, so no caller may dispose
		''' them, because a later draw with a disposed brush fails.
		''' </summary>
		Public Shared ReadOnly BlueBrush As New SolidBrush(Color.FromArgb(0, 149, 212))
		Public Shared ReadOnly YellowBrush As New SolidBrush(Color.FromArgb(236, 190, 6))
		Public Shared ReadOnly GreenBrush As New SolidBrush(Color.FromArgb(81, 178, 49))
	End Class

	''' <summary>
	''' 0 stands for off and 1 for on, held as Byte rather than Boolean.
	''' </summary>
	Public NotInheritable Class BooleanFlags
		Public Shared ReadOnly Disabled As Byte = 0
		Public Shared ReadOnly Enabled As Byte = 1
	End Class

	''' <summary>
	''' Six label texts, fetched from resources when LabelStrings first initialises.
	''' </summary>
	Public NotInheritable Class LabelStrings
		Public Shared ReadOnly LabelOne As String = ResourceStrings.GetString(1875657283)
		Public Shared ReadOnly LabelTwo As String = ResourceStrings.GetString(1875657300)
		Public Shared ReadOnly LabelThree As String = ResourceStrings.GetString(1875657326)
		Public Shared ReadOnly LabelFour As String = ResourceStrings.GetString(1875657337)
		Public Shared ReadOnly LabelFive As String = ResourceStrings.GetString(1875657236)
		Public Shared ReadOnly LabelSix As String = ResourceStrings.GetString(1875657248)
	End Class

	''' <summary>
	''' Six message titles, fetched the same way, with ids in no order shown here.
	''' </summary>
	Public NotInheritable Class MessageTitles
		Public Shared ReadOnly TitleOne As String = ResourceStrings.GetString(1875657269)
		Public Shared ReadOnly TitleTwo As String = ResourceStrings.GetString(1875660233)
		Public Shared ReadOnly TitleThree As String = ResourceStrings.GetString(1875660254)
		Public Shared ReadOnly TitleFour As String = ResourceStrings.GetString(1875660265)
		Public Shared ReadOnly TitleFive As String = ResourceStrings.GetString(1875660162)
		Public Shared ReadOnly TitleSix As String = ResourceStrings.GetString(1875660174)
	End Class

End Class
