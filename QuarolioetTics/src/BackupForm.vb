Imports System.IO

''' <summary>
''' Lists the .bac backups in DataFolder\Backup, creates at most one backup per day from the food catalog,
''' and restores the chosen one over it.
''' </summary>
Friend NotInheritable Class BackupForm

    Public Sub New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()


    End Sub

    Public Sub LoadBackupList(ByVal sender As Object, ByVal e As System.EventArgs)


        'If Not (Backup folder Exits) create

        If Not Directory.Exists(MainForm2.DataFolder & Path.DirectorySeparatorChar & "Backup" & Path.DirectorySeparatorChar) Then
            Directory.CreateDirectory(MainForm2.DataFolder & Path.DirectorySeparatorChar & "Backup" & Path.DirectorySeparatorChar)
        Else
            'check all .bac files in Backup folder and display them in List box
            For Each File_Backup As String In Directory.GetFiles(MainForm2.DataFolder & Path.DirectorySeparatorChar & "Backup")
                ' The extension test is case sensitive, so a file ending in ".BAC" is never
                ' listed.
                If Path.GetExtension(File_Backup) = ".bac" Then
                    ' remove all File extensions before adding it
                    ListeBackup.Items.Add(Path.GetFileNameWithoutExtension(File_Backup))
                End If
            Next

            'Disable Delete Btn
            If ListeBackup.Items.Count = 0 Then
                ' Btn_Delete runs the restore, so it is only usable once at least one backup
                ' exists.
                Me.Btn_Delete.Enabled = False
            End If
        End If
    End Sub

    Public Sub RestoreSelectedBackup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.ListeBackup.SelectedItem Is Nothing Then
            'Delete the current data file
            File.Delete(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))

            'copy selected Backup over the data file
            File.Copy(MainForm2.DataFolder & Path.DirectorySeparatorChar & "Backup" & Path.DirectorySeparatorChar & Me.ListeBackup.SelectedItem.ToString() + ".bac", MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))

            ' Display message
            MessageBox.Show("Backup : " + Me.ListeBackup.SelectedItem.ToString() + " will be Deleted ", "DeleteBackup", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)

            Dim assa As New AppPaths
            Utilities.OpenWebsiteAndExit()

        End If
    End Sub

    ''' <summary>
    ''' The backup name is the current culture's short date with "/" changed to "_", so a date like
    ''' 05/03/2020 gives 05_03_2020.bac. A separator other than "/" is kept as it is.
    ''' </summary>
    Public Sub CreateBackup(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'if path file exist in Backup folder
        If File.Exists(MainForm2.DataFolder & Path.DirectorySeparatorChar & "Backup" & Path.DirectorySeparatorChar & Replace(DateTime.Now.ToShortDateString, "/", "_") + ".bac") Then

            ' A second backup on the same day is refused and never overwrites the first.
            MessageBox.Show("Backup already Exits", "DeleteBackup", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)

        Else

            'copy the data file to Backup folder
            File.Copy(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445), MainForm2.DataFolder & Path.DirectorySeparatorChar & "Backup" & Path.DirectorySeparatorChar & Replace(DateTime.Now.ToShortDateString, "/", "_") + ".bac")

            'Add Item to ListBox
            ListeBackup.Items.Add(Replace(DateTime.Now.ToShortDateString, "/", "_"))

            'Enable
            Me.Btn_Delete.Enabled = True

            'Display message
            MessageBox.Show("Backup is Saved ", "DeleteBackup", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End If

    End Sub

    ''' <summary>
    ''' Btn_Save is wired to CreateBackup, so this blocks new backups.
    ''' </summary>
    Public Sub DisableBackupButton()
        Btn_Save.Enabled = False
    End Sub


End Class
