Friend NotInheritable Class DateRangeForm2

    Private _objParent As DateRange

#Region "Constructeur"
    Public Sub New(ByRef objForm As DateRange)

        ' Cet appel est requis par le concepteur.
        Me.InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me._objParent = objForm
    End Sub
#End Region

#Region "Evènements"
    ''' <summary>
    ''' Initialisation du formulaire de sélection de dates.
    ''' </summary>
    Public Sub SetDefaultDates(ByVal sender As Object, ByVal e As EventArgs)
        ' dtpA holds the start date and dtpDe the end date; the start defaults to yesterday.
        Me.dtpA.Value = Date.Today.Subtract(New TimeSpan(1, 0, 0, 0))
        Me.dtpDe.Value = Date.Today
    End Sub

    Public Sub ConfirmSelection(ByVal sender As Object, ByVal e As EventArgs)
        ' Equal dates pass; only a start later than the end is refused, and the dialog stays open.
        If Me.dtpA.Value > Me.dtpDe.Value Then
            MessageBox.Show("Date de début supérieure à la date de fin !", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' The range reaches the caller only here; closing the window otherwise leaves its
            ' DateRange unchanged.
            Me._objParent.StartDate = Me.dtpA.Value
            Me._objParent.EndDate = Me.dtpDe.Value

            Me.Close()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Intervalle de dates sélectionné.
    ''' </summary>
    Public NotInheritable Class DateRange
#Region "Propriétés"
        Public StartDate As DateTime = Nothing
        Public EndDate As DateTime = Nothing
#End Region

    End Class
End Class
