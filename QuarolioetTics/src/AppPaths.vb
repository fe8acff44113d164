Imports System.IO
Imports System.Windows.Automation

Partial Friend NotInheritable Class AppPaths
    Inherits System.Windows.Forms.Form

    Public Shared ApplicationFolder As String
    Private lastProfile As String
    Private licenseData As String()
    ''' <summary>
    ''' Both icons are loaded once, from embedded manifest resources, when the class is first used.
    ''' comboBox1_DrawItem chooses between them for each profile entry.
    ''' </summary>
    Public Shared PrimaryIcon As Image = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(ResourceStrings.GetString(1875642797)))
    Public Shared SecondaryIcon As Image = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(ResourceStrings.GetString(1875642808)))

    ''' <summary>
    ''' Initial constructor of the program
    ''' </summary>
    Public Sub New()
        ' ApplicationFolder is shared and must be set here first, because HasRequiredRights
        ' compares it against the Program Files folders on the next line.
        ApplicationFolder = Path.GetDirectoryName(Application.ExecutablePath)
        ' When rights are missing, the executable path held in StringResources.DefaultText is
        ' relaunched with a resource-defined verb, and this process is killed, so
        ' InitializeComponent never runs in that case.
        If Not HasRequiredRights() Then
            Dim psi As New ProcessStartInfo(StringResources.DefaultText) With {.Verb = ResourceStrings.GetString(1875642693)}
            Diagnostics.Process.Start(psi)
            Diagnostics.Process.GetCurrentProcess.Kill()
        End If
        Me.InitializeComponent()
    End Sub

#Region "Formulaire"

    ''' <summary>
    ''' Shows this form again when a child form closes. This pairs with the Hide call in
    ''' button1_Click.
    ''' </summary>
    Private Sub ChildForm_FormClosed(ByVal e As Object, ByVal aj As System.Windows.Forms.FormClosedEventArgs)
        Me.Show()
    End Sub

#End Region

#Region "verifLicence"

    Public Sub AppPaths_Load(ByVal e As Object, ByVal aj As System.EventArgs)
        Dim elem As AutomationElement = AutomationElement.FromHandle(Me.Handle)
        CultureSetup.ApplyInvariantCulture()
        With Me.comboBox1
            .BeginUpdate()
            Dim al As String
            ' Builds the profile list from files in the executable's folder whose names end with a
            ' resource-defined suffix. The name without extension is then cut by six more
            ' characters, so "Paulabcdef" is listed as "Paul".
            For Each lm As String In IO.Directory.GetFiles(ApplicationFolder & IO.Path.DirectorySeparatorChar)
                If lm.EndsWith(ResourceStrings.GetString(1875671087)) Then
                    al = IO.Path.GetFileNameWithoutExtension(lm)
                    .Items.Add(al.Substring(0, al.Length - 6))
                End If
            Next
            .EndUpdate()
        End With
        licenseData = HardwareIdentity.VerifyLicense()
        Try
            ' A license counts as valid only when three checks pass: the array is not Nothing,
            ' entry 0 equals the hash string of (entry 2 Xor entry 1) followed by entry 2, and
            ' both entries convert to Integer. For entries 1="5" and 2="3", 3 Xor 5 = 6, giving
            ' "63", whose GetHashCode text must equal entry 0.
            If licenseData Is Nothing OrElse Not ((CType(licenseData(2), Integer) Xor CType(licenseData(1), Integer)).ToString & licenseData(2)).GetHashCode.ToString.Equals(licenseData(0)) Then
                HardwareIdentity._licenseValid = False
                ' For an unlicensed copy the edition label is hidden and the title moves up to
                ' fill its place. For a licensed copy the support button is hidden instead.
                Me.titleLabel.Top = 53
                Me.editionLabel.Visible = False
            Else
                HardwareIdentity._licenseValid = True
                Me.supportButton.Visible = False
            End If
        Catch
            MessageBox.Show(ResourceStrings.GetString(1875643389))
            Me.Close()
        End Try
        ' No item is selected right after the list is filled, so the button normally starts
        ' disabled. Later, comboBox1_SelectedIndexChanged enables it.
        If Me.comboBox1.Items.Count > 0 AndAlso Me.comboBox1.SelectedIndex <> -1 Then
            button1.Enabled = True
        Else
            button1.Enabled = False
        End If
        Me.helpProvider1.HelpNamespace = (MainForm2.DataFolder & IO.Path.DirectorySeparatorChar & ResourceStrings.GetString(1875643298)).ToString
        ' Restores the last used profile name from an ini file in MainForm2.DataFolder. If an
        ' entry is found, the combo text is set to it, so the profile is pre-selected.
        IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message01, String.Empty, lastProfile, MainForm2.DataFolder & IO.Path.DirectorySeparatorChar & ResourceStrings.GetString(1875667162))
        If Not lastProfile = Nothing Then Me.comboBox1.Text = lastProfile
    End Sub

#End Region

#Region "tools"

    Private Sub button1_Click(ByVal e As Object, ByVal aj As System.EventArgs) Handles button1.Click
        If Me.comboBox1.SelectedItem Is Nothing Then
            MessageBox.Show(ResourceStrings.GetString(1875643309), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Exit Sub
        Else
            ' The ini file is written only when the chosen profile differs from the one read at
            ' load, under ApplicationFolder.
            If Not Me.comboBox1.Text.Equals(lastProfile) Then
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message01, Me.comboBox1.Text, ApplicationFolder & IO.Path.DirectorySeparatorChar & ResourceStrings.GetString(1875667162))
            End If
            ' The three file paths on the user object are each built as ApplicationFolder, the
            ' profile name and a resource-defined suffix.
            Dim id As New Quarolio_et_Tics.Utilisateur(Me.comboBox1.SelectedItem.ToString)
            id.nom = Me.comboBox1.SelectedItem.ToString
            id.cheminBolXml = (ApplicationFolder & IO.Path.DirectorySeparatorChar & id.nom & ResourceStrings.GetString(1875671072)).ToString
            id.cheminPoids = (ApplicationFolder & IO.Path.DirectorySeparatorChar & id.nom & ResourceStrings.GetString(1875671087)).ToString
            id.cheminActiviteXml = (ApplicationFolder & IO.Path.DirectorySeparatorChar & id.nom & ResourceStrings.GetString(1875671052)).ToString
            ' Opening a profile requires the HardwareIdentity._licenseChecked flag. Without it the
            ' form shows the same error as a failed license parse and closes.
            If Not HardwareIdentity._licenseChecked Then
                MessageBox.Show(ResourceStrings.GetString(1875643389))
                Me.Close()
                Exit Sub
            End If
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' This form is hidden while MainForm2 runs modally. ShowDialog blocks until it closes,
            ' and then ChildForm_FormClosed shows this form again.
            With New MainForm2(id)
                AddHandler .FormClosed, AddressOf ChildForm_FormClosed
                Me.Hide()
                .ShowDialog()
                .Dispose()
            End With
        End If
    End Sub

    Private Sub linkLabel1_LinkClicked(ByVal e As Object, ByVal aj As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabel1.LinkClicked
        ' The link is marked visited before launching. If starting the target directly throws, a
        ' resource-named program is started with the target as its argument.
        Me.linkLabel1.Links(Me.linkLabel1.Links.IndexOf(aj.Link)).Visited = True
        Try
            Process.Start(ResourceStrings.GetString(1875643225))
        Catch
            Process.Start(ResourceStrings.GetString(1875659703), ResourceStrings.GetString(1875643225))
        End Try
    End Sub

    Sub button3_Click(ByVal e As Object, ByVal aj As System.EventArgs)
        If Me.comboBox1.SelectedItem Is Nothing Then
            MessageBox.Show(ResourceStrings.GetString(1875643309), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            Select Case MessageBox.Show(ResourceStrings.GetString(1875643256) & Me.comboBox1.SelectedItem.ToString & ResourceStrings.GetString(1875643184), ResourceStrings.GetString(1875668932), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                Case Windows.Forms.DialogResult.Yes
                    ' The name is captured before RemoveAt, which changes the selection.
                    Dim ala As String = Me.comboBox1.SelectedItem
                    With Me.comboBox1
                        ' Deletes the profile's four files, each named as profile name plus
                        ' suffix. File.Delete does not throw when a file is already absent.
                        IO.File.Delete(ApplicationFolder & IO.Path.DirectorySeparatorChar & ala & ResourceStrings.GetString(1875662838))
                        IO.File.Delete(ApplicationFolder & IO.Path.DirectorySeparatorChar & ala & ResourceStrings.GetString(1875671072))
                        IO.File.Delete(ApplicationFolder & IO.Path.DirectorySeparatorChar & ala & ResourceStrings.GetString(1875671087))
                        IO.File.Delete(ApplicationFolder & IO.Path.DirectorySeparatorChar & ala & ResourceStrings.GetString(1875671052))
                        .Items.RemoveAt(.SelectedIndex)
                        ' When the deleted profile is the remembered one, the ini file holding it
                        ' is removed, so it is not restored at the next load.
                        If lastProfile.Equals(ala) Then
                            System.IO.File.Delete(MainForm2.DataFolder & IO.Path.DirectorySeparatorChar & ResourceStrings.GetString(1875667162))
                        End If
                    End With
                    MessageBox.Show(ResourceStrings.GetString(1875643193) & ala & ResourceStrings.GetString(1875643090), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Select
        End If
    End Sub

    Sub button2_Click(ByVal e As Object, ByVal aj As System.EventArgs)
        With New MainForm
            .ShowDialog()
            .Dispose()
        End With
    End Sub

#End Region

#Region "Affichage"

    Private Sub AppPaths_Paint(ByVal e As Object, ByVal aj As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub

    ''' <summary>
    ''' Every list entry is given a fixed height of 20 pixels, which fits the 15-pixel icon drawn in
    ''' comboBox1_DrawItem.
    ''' </summary>
    Sub comboBox1_MeasureItem(ByVal e As Object, ByVal aj As System.Windows.Forms.MeasureItemEventArgs) Handles comboBox1.MeasureItem
        aj.ItemHeight = 20
    End Sub

    Private Sub comboBox1_DrawItem(ByVal e As Object, ByVal aj As System.Windows.Forms.DrawItemEventArgs) Handles comboBox1.DrawItem

        ' Index -1 is skipped because there is no item to draw for it.
        If (aj.Index > -1) Then
            aj.DrawBackground()
            Dim al As String = Space(255)
            ' Reads a value from the ini file of the profile being drawn. A match with the
            ' resource string draws PrimaryIcon, and anything else draws SecondaryIcon.
            IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message21,
                 String.Empty,
                 al,
                 ApplicationFolder & IO.Path.DirectorySeparatorChar & Me.comboBox1.Items(aj.Index).ToString & ResourceStrings.GetString(1875662838))
            If al.Equals(ResourceStrings.GetString(1875657028)) Then
                ' The icon is drawn 15 by 15 at X+2, and the text starts at X+23, which leaves a
                ' gap after the icon.
                aj.Graphics.DrawImage(PrimaryIcon, aj.Bounds.X + 2, aj.Bounds.Y, 15, 15)
                aj.Graphics.DrawString(Me.comboBox1.Items(aj.Index).ToString, Me.comboBox1.Font, System.Drawing.Brushes.Black, aj.Bounds.X + 23, aj.Bounds.Y + 1, System.Drawing.StringFormat.GenericDefault)
            Else
                aj.Graphics.DrawImage(SecondaryIcon, aj.Bounds.X + 2, aj.Bounds.Y, 15, 15)
                aj.Graphics.DrawString(Me.comboBox1.Items(aj.Index).ToString, Me.comboBox1.Font, System.Drawing.Brushes.Black, aj.Bounds.X + 23, aj.Bounds.Y + 1, System.Drawing.StringFormat.GenericDefault)
            End If
        End If
    End Sub

    Public Sub comboBox1_SelectedIndexChanged(ByVal e As Object, ByVal aj As System.EventArgs)
        ' This only enables the button; nothing in this handler disables it again.
        If Me.comboBox1.SelectedIndex <> -1 Then
            Me.button1.Enabled = True
        End If
    End Sub

    Sub passwordButton_Click(ByVal e As Object, ByVal aj As System.EventArgs)
        ' The password form opens only for a valid license; otherwise an informational message is
        ' shown.
        If HardwareIdentity.IsLicenseValid() Then
            With New PasswordForm
                .ShowDialog()
                .Dispose()
            End With
        Else
            MessageBox.Show(ResourceStrings.GetString(1875643118), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub

#End Region

#Region "MoveForm"

    Protected Overrides Sub WndProc(ByRef e As System.Windows.Forms.Message)
        ' The base handler runs first, so the maximize or restore is done before the repaint.
        MyBase.WndProc(e)

        Select Case e.Msg
            ' &H112 is WM_SYSCOMMAND. Masking WParam with &HFFF0 drops the low four bits used by
            ' the system, and the result is compared with SC_MAXIMIZE (&HF030) and SC_RESTORE
            ' (&HF120).
            Case &H112
                Select Case (e.WParam.ToInt32 And &HFFF0)
                    Case &HF030, &HF120 'Maximize, Restore 
                        Refresh()
                        Invalidate()
                End Select
        End Select
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim e As CreateParams = MyBase.CreateParams
            ' WS_EX_COMPOSITED (&H2000000) makes the window and its children paint
            ' double-buffered. The next line adds WS_EX_LAYERED (&H80000).
            e.ExStyle = e.ExStyle Or &H2000000
            e.ExStyle = e.ExStyle Or &H80000
            Return e
        End Get
    End Property

#End Region

    Sub supportButton_Click(ByVal e As Object, ByVal aj As System.EventArgs)
        With New SupportRequestForm
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    Private Function HasRequiredRights() As Boolean
        ' Returns False only when all four conditions hold: the OS major version is 6 or later,
        ' the executable folder lies under Program Files or Program Files (x86),
        ' Utilities.HasRegistryFlag is True, and the process is not running as administrator.
        If System.Environment.OSVersion.Version.Major >= 6 AndAlso _
        (ApplicationFolder.Contains(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)) OrElse _
         ApplicationFolder.Contains(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFilesX86))) AndAlso _
         Utilities.HasRegistryFlag() AndAlso Not Utilities.IsRunningAsAdministrator() Then
            Return False
        End If
        Return True
    End Function
End Class
