' Lets the user choose among three table display modes and writes the choice back into a
' SelectionState object shared with the caller. On load the current Choice selects the matching
' combo entry, and confirming maps the combo index back to Choice before the form closes.
#Region " Partial Class SelectionForm "

Public NotInheritable Class SelectionForm

    Inherits System.Windows.Forms.Form

#Region " Variables "

    ''' <summary>
    ''' The three choices of the combo, in its order. NutritionForm reads them as display modes.
    ''' </summary>
    Public Enum ViewMode
        Percentage
        Calories
        Grams
    End Enum

    Private keyListener As EnterKeyListener = New EnterKeyListener()

    ''' <summary>
    ''' A class, so the caller's own instance sees the new Choice after the form closes; a new
    ''' instance starts at Percentage, the enum's zero value.
    ''' </summary>
    Public NotInheritable Class SelectionState
        Public Choice As SelectionForm.ViewMode

        Public Sub New()
        End Sub
    End Class

    Private choix_afficher_tableau_private As SelectionForm.SelectionState

#End Region


#Region " Init "

    Sub New(ByVal choix_afficher_tableau_info As SelectionForm.SelectionState)
        MyBase.New()
        InitializeComponent()

        choix_afficher_tableau_private = choix_afficher_tableau_info

    End Sub

#End Region

#Region " Subs "

    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case choix_afficher_tableau_private.Choice
            Case ViewMode.Percentage
                ComboBoxBorder1.SelectedIndex = 0
            Case ViewMode.Calories
                ComboBoxBorder1.SelectedIndex = 1
            Case ViewMode.Grams
                ComboBoxBorder1.SelectedIndex = 2
        End Select

        ' Connects the listener to this form and passes OnConfirmClick as its Enter handler, so
        ' confirming through it runs the same write-back as the click.
        keyListener.HookKeyDown(Me)
        keyListener.SetKeyTarget(PictureBox1)
        keyListener.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf OnConfirmClick))
    End Sub

    Public Sub OnConfirmClick(ByVal sender As Object, ByVal e As EventArgs)
        ' With no combo entry selected, Choice keeps its previous value and the form still closes.
        If ComboBoxBorder1.SelectedIndex = 0 Then
            choix_afficher_tableau_private.Choice = ViewMode.Percentage
        ElseIf ComboBoxBorder1.SelectedIndex = 1 Then
            choix_afficher_tableau_private.Choice = ViewMode.Calories
        ElseIf ComboBoxBorder1.SelectedIndex = 2 Then
            choix_afficher_tableau_private.Choice = ViewMode.Grams
        End If

        Me.Close()
    End Sub

#End Region

End Class

#End Region
