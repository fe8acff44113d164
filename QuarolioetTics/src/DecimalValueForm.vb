Partial Friend NotInheritable Class DecimalValueForm 'classe apres réglage des dimensions d'un tableau

    Dim m_table As Catalog
    ''' <summary>
    ''' Set only by OnOkClicked, so any other way of closing makes WasCancelled return True.
    ''' </summary>
    Dim m_valid As Boolean = False
    Private m_enterKeyListener As New EnterKeyListener

    Public Sub New(ByRef TableauParam As Catalog)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        m_table = TableauParam
        ' Throws if Weight is outside the control's range of 0 to 10000.
        NumericUpDownBorder1.Value = New Decimal(m_table.Weight)
    End Sub

    Public Sub OnOkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The value is converted to Single and passed to RoundTo with 1, in line with the
        ' control's one decimal place.
        m_table.Weight = Utilities.RoundTo(CSng(NumericUpDownBorder1.Value), 1)
        m_valid = True
        Me.Close()
    End Sub

    Public Function WasCancelled() As Boolean
        If m_valid Then Return False Else Return True
    End Function

    Public Sub OnValueKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Decimal Then
            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True
        End If
    End Sub

    Public Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_enterKeyListener.HookKeyDown(Me)
        m_enterKeyListener.SetKeyTarget(PictureBox2)
        m_enterKeyListener.AddEnterHandler(AddressOf OnOkClicked)
    End Sub

End Class
