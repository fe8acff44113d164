''' <summary>
''' NumericUpDown whose border is drawn in BorderColor at rest and BorderSelectedColor while focused, in
''' the BorderTxtStyle style. BorderStyle stays the base property.
''' </summary>
Public NotInheritable Class NumericUpDownBorder
    Inherits NumericUpDown

    Public Sub New()
        MyBase.New()
        Bordure.Suivre(Me)
    End Sub

    Public Property BorderColor As Color = Color.Gainsboro
    Public Property BorderSelectedColor As Color = Color.FromArgb(1, 137, 228)
    Public Property BorderTxtStyle As ButtonBorderStyle = ButtonBorderStyle.Solid

    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)
        Bordure.Dessiner(Me, m, BorderColor, BorderSelectedColor, BorderTxtStyle)
    End Sub

End Class
