''' <summary>
''' The support request of an unlicensed user (AppPaths' support button): an account on the
''' licence server (RemoteClient.SubmitRegistration), then the activation of a purchase code
''' (RemoteClient.SubmitActivation). The server's answer is shown as it comes.
''' </summary>
Friend NotInheritable Class SupportRequestForm
    Inherits Form

    Private ReadOnly _layout As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(10)}
    Private ReadOnly _name As New TextBox With {.Width = 220}
    Private ReadOnly _user As New TextBox With {.Width = 220}
    Private ReadOnly _password As New TextBox With {.Width = 220, .UseSystemPasswordChar = True}
    Private ReadOnly _kind As New ComboBox With {.Width = 220, .DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly _code As New TextBox With {.Width = 220}
    Private WithEvents _register As New Button With {.Text = "S'inscrire", .AutoSize = True}
    Private WithEvents _activate As New Button With {.Text = "Activer", .AutoSize = True}

    Public Sub New()
        Text = "Demande d'activation"
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(380, 230)
        _kind.Items.AddRange(New Object() {"Standard", "Étudiant"})
        _kind.SelectedIndex = 0
        AddRow("Nom :", _name)
        AddRow("Adresse e-mail :", _user)
        AddRow("Mot de passe :", _password)
        AddRow("Édition :", _kind)
        AddRow("Code d'activation :", _code)
        AddRow(String.Empty, _register)
        AddRow(String.Empty, _activate)
        Controls.Add(_layout)
    End Sub

    Private Sub AddRow(ByVal caption As String, ByVal field As Control)
        _layout.Controls.Add(New Label With {.Text = caption, .AutoSize = True, .Anchor = AnchorStyles.Left})
        _layout.Controls.Add(field)
    End Sub

    ''' <summary>
    ''' The user name and password are required; the edition is sent as its index in the list.
    ''' </summary>
    Private Function Complete() As Boolean
        If _user.Text.Trim().Length = 0 OrElse _password.Text.Length = 0 Then
            MessageBox.Show("Renseignez votre adresse e-mail et votre mot de passe.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    Private Sub OnRegisterClick(ByVal sender As Object, ByVal e As EventArgs) Handles _register.Click
        If Not Complete() Then Exit Sub
        Dim answer As String = RemoteClient.SubmitRegistration(_user.Text.Trim(), _password.Text, CByte(_kind.SelectedIndex), _name.Text.Trim())
        If answer.Equals(ResourceStrings.GetString(1875657758)) Then
            MessageBox.Show("Votre inscription est enregistrée.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf answer.Equals(ResourceStrings.GetString(1875680398)) Then
            MessageBox.Show("Le serveur a refusé l'inscription.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            MessageBox.Show(answer, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub OnActivateClick(ByVal sender As Object, ByVal e As EventArgs) Handles _activate.Click
        If Not Complete() Then Exit Sub
        Dim answer As String = RemoteClient.SubmitActivation(_code.Text.Trim(), _user.Text.Trim(), _password.Text, CByte(_kind.SelectedIndex), _name.Text.Trim())
        If answer.Equals(ResourceStrings.GetString(1875657758)) Then
            MessageBox.Show("Votre code est activé.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Le serveur a refusé l'activation.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
End Class
