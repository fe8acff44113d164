''' <summary>
''' On/off button of a pair: checking it unchecks its partner, so one button of the pair is checked
''' at a time. A click checks it; a click on the checked one changes nothing. CheckedChanged tells
''' of each change.
''' </summary>
Public NotInheritable Class ToggleButton
    Inherits CheckBox

    Private _partenaire As ToggleButton

    Public Sub New()
        MyBase.New()
        Appearance = System.Windows.Forms.Appearance.Button
        AutoCheck = False
    End Sub

    Public Sub Init(ByVal partner As ToggleButton, ByVal selected As Boolean)
        _partenaire = partner
        Checked = selected
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        Checked = True
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnCheckedChanged(e As EventArgs)
        If Checked AndAlso _partenaire IsNot Nothing Then _partenaire.Checked = False
        MyBase.OnCheckedChanged(e)
    End Sub

End Class
