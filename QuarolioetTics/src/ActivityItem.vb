''' <summary>
''' One past day of the history: what was eaten and what was allowed, in kcal and in grams of
''' protides, glucides and lipides.
''' </summary>
Public Class ActivityItem

    Public DateC As Date
    Public CalorieConso, CalorieAuto As Integer
    Public ProtideConso, ProtideAuto As Single
    Public GlucideConso, GlucideAuto As Single
    Public LipideConso, LipideAuto As Single

    ''' <summary>
    ''' The calories eaten stay within the allowance.
    ''' </summary>
    Public Function sj() As Boolean
        Return CalorieConso <= CalorieAuto
    End Function

    Public Function sk() As Boolean
        Return ProtideConso <= ProtideAuto
    End Function

    Public Function sl() As Boolean
        Return GlucideConso <= GlucideAuto
    End Function

    Public Function sm() As Boolean
        Return LipideConso <= LipideAuto
    End Function

    ''' <summary>
    ''' The history list's line: the date, then eaten and allowed kcal as NutritionSummaryForm shows them.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return DateC.ToShortDateString() & " " & CalorieConso & ResourceStrings.GetString(1875679664) & CalorieAuto & ResourceStrings.GetString(1875660083)
    End Function

End Class
