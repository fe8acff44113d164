' Loads one weight entry into numeric controls for editing, writes the values back into that same
' entry on save, and then rewrites the whole measurement file from the main form's summary list.
' The constructor stores the entry, OnFormLoad fills the controls and wires the Enter key, and
' OnSaveClicked persists the data and closes the form. Two validators clear measurements that
' require a valid license.
Imports System.IO
Imports Composants

Friend NotInheritable Class WeightForm2

#Region "Attributes"

    ''' <summary>
    ''' Entry edited in place; OnFormLoad and OnSaveClicked dereference it, so a Nothing passed to
    ''' the constructor fails at load time.
    ''' </summary>
    Private _personneAModifier As WeightEntry
    ''' <summary>
    ''' Created with the form; OnFormLoad hooks it to this form's key-down events.
    ''' </summary>
    Private _ecouteurEntree As New EnterKeyListener

#End Region

#Region "Constructors"

    Sub New(e As WeightEntry)
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        _personneAModifier = e
    End Sub

#End Region

#Region "Methods"

    '------------------------------------------------------
    'OnFormLoad
    '------------------------------------------------------
    Public Sub OnFormLoad(e As Object, r As EventArgs)

        'On affiche dans l'interface les différentes mensurations de la personne pour avoir un aperçu
        PoidsMensurationPoids.Value = Me._personneAModifier.Poids
        PoidsMensurationPoitrine.Value = Me._personneAModifier.Mensurations.Poitrine
        ' Controls and properties are paired by this code, not by name: the Bassin control shows
        ' Ventre, Biceps shows Cuisse, Cuisse shows Bras and AvantBras shows TourTaille;
        ' OnSaveClicked uses the same pairing.
        PoidsMensurationBassin.Value = Me._personneAModifier.Mensurations.Ventre
        PoidsMensurationBiceps.Value = Me._personneAModifier.Mensurations.Cuisse
        PoidsMensurationCuisse.Value = Me._personneAModifier.Mensurations.Bras
        PoidsMensurationAvantBras.Value = Me._personneAModifier.Mensurations.TourTaille

        'On place l'unité de poids choisie par l'utilisateur
        Label31.Text = MainForm2.CurrentUser.unitePoids

        ' Labels 24 to 27 keep their designer text unless the size unit matches this resource
        ' string.
        If MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040)) Then
            'L'utilisateur a choisi les pouces, on change donc l'unité des mensurations
            Label24.Text = "Po"
            Label25.Text = "Po"
            Label26.Text = "Po"
            Label27.Text = "Po"
        End If

        'La touche Entrée valide l'ajout de la mesure
        _ecouteurEntree.HookKeyDown(Me)
        _ecouteurEntree.SetKeyTarget(Btn_AjouterPoids)
        ' Pressing Enter runs OnSaveClicked directly, so saving by keyboard follows the same path
        ' as the add button.
        _ecouteurEntree.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf OnSaveClicked))

    End Sub

    Public Sub OnSaveClicked(sender As Object, e As EventArgs)


        'On sauvegarde toutes les mensurations de la personnes
        _personneAModifier.Poids = Utilities.RoundTo(CSng(PoidsMensurationPoids.Value), 2)
        _personneAModifier.Mensurations.Poitrine = Utilities.RoundTo(CSng(PoidsMensurationPoitrine.Value), 2)
        _personneAModifier.Mensurations.Ventre = Utilities.RoundTo(CSng(PoidsMensurationBassin.Value), 2)
        _personneAModifier.Mensurations.Cuisse = Utilities.RoundTo(CSng(PoidsMensurationBiceps.Value), 2)
        _personneAModifier.Mensurations.Bras = Utilities.RoundTo(CSng(PoidsMensurationCuisse.Value), 2)
        ' CInt drops the fraction, so a value of 80.46 is stored as 80.
        _personneAModifier.Mensurations.TourTaille = CInt(Utilities.RoundTo(CSng(PoidsMensurationAvantBras.Value), 2))

        ' The file is rewritten from every item in the summary list, not just the edited entry.
        Dim personnes As List(Of WeightEntry) = MainForm2.SummaryListBox.Items.Cast(Of WeightEntry)().ToList()
        MeasurementFile.SaveRecords(personnes, MainForm2.CurrentUser.cheminPoids)

        'Si le premier élément est sélectionné, on sauvegarde le poids dans l'historique
        Select Case MainForm2.SummaryListBox.SelectedIndex
            ' Only index 0 updates the history file and the info box; any other index, including
            ' -1 for no selection, skips this step.
            Case 0
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message02, CStr(_personneAModifier.Poids), MainForm2.DataFolder & Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))
                MainForm2.InfoBox.InfoText = CStr(_personneAModifier.Poids)
        End Select

        System.Windows.Forms.MessageBox.Show("La mesure a bien été enregistrée.", "Information", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1)

        Me.Close()

    End Sub


    Public Sub ValidateSecondMeasurement(sender As Object, e As EventArgs)
        ' Without a valid license, a nonzero value is reset to 0 after the message; once it is 0
        ' the check passes, so a repeat call shows nothing.
        If Not HardwareIdentity.IsLicenseValid() AndAlso PoidsMensurationCuisse.Value <> 0 Then
            System.Windows.Forms.MessageBox.Show("Cette mesure est réservée à la version complète.", "Information", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            PoidsMensurationCuisse.Value = 0
        End If
    End Sub


    Public Sub ValidateRoundedMeasurement(sender As Object, e As EventArgs)
        ' Same gate as ValidateSecondMeasurement, applied to the AvantBras control.
        If Not HardwareIdentity.IsLicenseValid() AndAlso PoidsMensurationAvantBras.Value <> 0 Then
            System.Windows.Forms.MessageBox.Show("Cette mesure est réservée à la version complète.", "Information", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            PoidsMensurationAvantBras.Value = 0
        End If
    End Sub

#End Region

End Class
