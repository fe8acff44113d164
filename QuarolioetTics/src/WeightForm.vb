''' <summary>
''' Dialog that replaces one diary entry. The DiaryEntry constructor must be used, as the confirm
''' step works on mEntry.
''' </summary>
Friend NotInheritable Class WeightForm

#Region "Attributes"

    Private mEntry As DiaryEntry
    Dim mFloatValPoids As Single = 0
    Dim mfloat_CoeffPoids As Single = 1

    Dim mGestionModificationForm As New EnterKeyListener()

#End Region

#Region "Constructeurs"

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    ''' <summary>Constructeur avec paramétre : entrée</summary>
    ''' <param name="pAliment">Entrée passée en paramétre</param>
    ''' <remarks>Constructeur à utiliser pour modifier un element dans la base de donnée</remarks>
    Public Sub New(ByRef pAliment As DiaryEntry)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

        mEntry = pAliment

        lab_Special.Text = pAliment.Name

        Dim x As String = Nothing

        IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message02, String.Empty, x, AppPaths.ApplicationFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))
        ' An empty value keeps the factor of 1; any other must parse as a number, or CSng throws.
        If Not String.IsNullOrEmpty(x) Then mfloat_CoeffPoids = CSng(x)

        ' Fills the label once from the designer defaults before any edit.
        CalculKcal()

    End Sub

#End Region

#Region "Méthode publique"

    Private Sub CalculKcal()

        ' Daily amount = 30 × goal ÷ days. Both controls have a minimum of 1, so the divisor is
        ' never zero. Defaults 100 and 100 give 30.
        mFloatValPoids = CSng((30 * updObjectif.Value) / updValeurProgression.Value)

        ' Divided by the user's coefficient and rounded to one decimal: 30 with a coefficient of 2
        ' shows 15.
        labProgessionPourcentage.Text = Math.Round(mFloatValPoids / mfloat_CoeffPoids, 1).ToString()

    End Sub

    ''' <summary>Bouton Valider: Elements modifiés</summary>
    ''' <param name="sender">Information sur l'évènement</param>
    ''' <param name="e">Information sur l'évènement</param>
    Public Sub ConfirmAndClose(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The original is removed first. A copy carrying its name and kind is written back
        ' below.
        FoodDataStore.RemoveDiaryEntry(mEntry)

        Dim ValeurStocker As DiaryEntry = New DiaryEntry()
        ValeurStocker.Name = mEntry.Name
        ValeurStocker.Kind = mEntry.Kind

        If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
            ValeurStocker.Calories = CSng(Math.Round(mFloatValPoids / mfloat_CoeffPoids * Utilities.KilogramsToPounds(1.0F), 1))
        Else
            ValeurStocker.Calories = CSng(Math.Round(mFloatValPoids / mfloat_CoeffPoids, 1))
        End If

        mEntry.Calories = ValeurStocker.Calories

        FoodDataStore.AddDiaryEntryToFile(ValeurStocker)

        MessageBox.Show("Modification effectuée" _
                        , "Progression", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        Me.Close()

    End Sub

#End Region

#Region "Evènement"

    '''<summary>Rafraichir le calcul des kcal consomés</summary>
    Public Sub OnQuantityChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CalculKcal()

    End Sub

    ''' <summary>
    ''' KeyUp refreshes the label while digits are typed, not only on spinner changes.
    ''' </summary>
    Public Sub OnQuantityKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        CalculKcal()

    End Sub

    Public Sub OnDivisorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CalculKcal()

    End Sub

    Public Sub OnDivisorKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        CalculKcal()

    End Sub

    Public Sub OnLoaded(ByVal sender As System.Object, ByVal e As System.EventArgs)

        mGestionModificationForm.HookKeyDown(Me)
        mGestionModificationForm.SetKeyTarget(PictureValider)
        ' Pressing Enter confirms, the same as clicking PictureValider.
        mGestionModificationForm.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf ConfirmAndClose))

    End Sub

#End Region

End Class
