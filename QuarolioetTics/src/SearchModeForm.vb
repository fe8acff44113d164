' Lets the user switch a caller-supplied ChampRecherche object between its E and D parameter
' values and writes the choice back into that same object. On load the combo box mirrors the
' current value and Enter is routed to the OK handler. OK maps the selected index back to a value
' and closes the form.
Imports Composants

Partial Friend NotInheritable Class SearchModeForm

    Dim m_champRecherche As ChampRecherche
    Private m_enterKeyListener As EnterKeyListener = New EnterKeyListener

    Public Sub New(ByVal ChampRecherche_Param As ChampRecherche)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        m_champRecherche = ChampRecherche_Param
    End Sub

    Public Sub OnFormLoaded(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' E maps to index 0 and D to index 1. Any other value leaves the selection the designer
        ' set.
        If m_champRecherche.ParametreValue = ChampRecherche.Parametres.E Then
            ComboBoxBorder1.SelectedIndex = 0
        ElseIf m_champRecherche.ParametreValue = ChampRecherche.Parametres.D Then
            ComboBoxBorder1.SelectedIndex = 1
        End If
        m_enterKeyListener.HookKeyDown(Me)
        m_enterKeyListener.SetKeyTarget(PictureBox2)
        m_enterKeyListener.AddEnterHandler(AddressOf OnOkClicked)
    End Sub

    Public Sub OnOkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Index -1, meaning nothing is selected, matches neither branch, so the object keeps its
        ' previous value.
        If ComboBoxBorder1.SelectedIndex = 0 Then
            m_champRecherche.ParametreValue = ChampRecherche.Parametres.E
        ElseIf ComboBoxBorder1.SelectedIndex = 1 Then
            m_champRecherche.ParametreValue = ChampRecherche.Parametres.D
        End If
        Me.Close()
    End Sub

End Class
