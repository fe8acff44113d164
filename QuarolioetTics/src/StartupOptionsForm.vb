' Edits two flags, toolbar and startup, held in a StartupOptions object the caller supplies. The
' constructor copies the flags into the checkboxes. OK copies them back into the shared object,
' writes them to a per-user INI file, shows a confirmation and closes. Checking the startup box is
' undone with a message unless HardwareIdentity.IsLicenseValid returns True.
Imports System.IO

Partial Friend NotInheritable Class StartupOptionsForm

    Dim ConfigAffich As StartupOptions

    Public Sub New(ByRef Config As StartupOptions)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        ConfigAffich = Config
        Chk1.Checked = ConfigAffich.ToolbarEnabled
        Chk2.Checked = ConfigAffich.StartupEnabled
    End Sub

    Public Sub ApplyRegistrySettings()
        ' The path joins the data folder, the current user's name and a resource suffix, so each
        ' user gets a separate file.
        Dim conf_BVpath As String = MainForm2.DataFolder & Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838) 'chemin du fichier de conf
        ' Each checkbox writes one of two resource-string values, chosen by its state, under its
        ' own message key in the same file.
        If Chk1.Checked Then
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message09, ResourceStrings.GetString(1875671044), conf_BVpath)
        Else
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message09, ResourceStrings.GetString(1875657140), conf_BVpath)
        End If
        If Chk2.Checked Then
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message10, ResourceStrings.GetString(1875671044), conf_BVpath)
        Else
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message10, ResourceStrings.GetString(1875657140), conf_BVpath)
        End If
    End Sub

    Public Sub OnOkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ConfigAffich.ToolbarEnabled = Chk1.Checked
        ConfigAffich.StartupEnabled = Chk2.Checked
        ' The object's fields are set before the file write, so the caller sees the new values
        ' even if the write throws.
        ApplyRegistrySettings()
        MessageBox.Show("Vos réglages d'affichage ont été sauvegardés.", titreMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Me.Close()
    End Sub

    Public Sub OnStartupCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If HardwareIdentity.IsLicenseValid() = True Then
            'rien
        Else
            ' If this handler is wired to the box's change event, resetting Checked re-enters it,
            ' and because the box is then unchecked it does nothing.
            If Chk2.Checked = True Then
                MessageBox.Show("Cette fonctionnalité ne peut être utilisée que sous un système d'exploitation NTFS", titreMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Chk2.Checked = False
                Exit Sub
            End If
        End If
    End Sub

    Public NotInheritable Class StartupOptions
        Public ToolbarEnabled As Boolean
        Public StartupEnabled As Boolean

        Public Sub New()
            ToolbarEnabled = False
            StartupEnabled = False
        End Sub
    End Class

End Class
