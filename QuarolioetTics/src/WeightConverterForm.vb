''' <summary>
''' Computes a value from two numeric inputs, shows it divided by a per-user factor, and saves it as
''' a diary entry. The constructor reads the factor from the user's profile ini file, then calls
''' Coefficients to fill the label. Every value-change and key-up handler reruns Coefficients so
''' poids stays current. AddEntry stores the scaled value, converted by weight unit, and closes the
''' form; OnFormLoad makes Enter trigger it.
''' </summary>
Friend NotInheritable Class WeightConverterForm

    Private poids As Single = 0
    Private facteur_conversion As Single = 1

    Public Sub New()
        InitializeComponent()
        'récupérer le facteur de conversion
        Dim return_namelist As System.String = Nothing
        IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message02, String.Empty, return_namelist, AppPaths.ApplicationFolder + System.IO.Path.DirectorySeparatorChar + MainForm2.CurrentUser.nom + ResourceStrings.GetString(1875662838))
        ' The factor is the user's current weight from the profile. Every shown and saved value
        ' is divided by it.
        If Not String.IsNullOrEmpty(return_namelist) Then facteur_conversion = CSng(return_namelist)
        Coefficients()

    End Sub

#Region "evenement"

    Public Sub AddEntry(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim n As New DiaryEntry
        n.Name = _inputTextBox.Text
        n.Kind = ""
        If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
            ' The value is converted to pounds before it is rounded to one decimal.
            n.Calories = CSng(Math.Round(poids / facteur_conversion * Utilities.KilogramsToPounds(1.0F), 1))
        Else
            n.Calories = CSng(Math.Round(poids / facteur_conversion, 1))
        End If
        FoodDataStore.AddDiaryEntryToFile(n)
        ' The entry is written to file first, then shown in the main form's list.
        CType(MainForm2.WeightList(), ListBox).Items.Add(n)
        MessageBox.Show(ResourceStrings.GetString(1875661261), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Me.Close()

    End Sub
    Private Sub Coefficients()
        'mise a jour du poids
        poids = CSng(30 * txt_Age.Value / IMC.Value)
        lbl_sexe.Text = Math.Round(poids / facteur_conversion, 1).ToString
    End Sub

#End Region

    Public Sub OnFirstValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Coefficients()
    End Sub

    Public Sub OnInputKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Coefficients()
    End Sub

    Public Sub OnSecondValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Coefficients()
    End Sub

    Public Sub OnSecondKeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        Coefficients()
    End Sub

    Dim customDraggingClass As EnterKeyListener = New EnterKeyListener()

    Public Sub OnFormLoad(sender As Object, e As System.EventArgs)
        customDraggingClass.HookKeyDown(Me)
        customDraggingClass.SetKeyTarget(PB_validationS1)
        customDraggingClass.AddEnterHandler(AddressOf AddEntry)

    End Sub

End Class
