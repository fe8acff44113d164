''' <summary>
''' The account of a licensed user (AppPaths' password button): the licence server checks the user
''' name and password (RemoteClient.SubmitVerification) and its answer is shown.
''' </summary>
Friend NotInheritable Class PasswordForm
    Inherits Form

    Private ReadOnly _layout As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(10)}
    Private ReadOnly _user As New TextBox With {.Width = 220}
    Private ReadOnly _password As New TextBox With {.Width = 220, .UseSystemPasswordChar = True}
    Private WithEvents _verify As New Button With {.Text = "Vérifier", .AutoSize = True}

    Public Sub New()
        Text = "Compte"
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(380, 120)
        _layout.Controls.Add(New Label With {.Text = "Adresse e-mail :", .AutoSize = True, .Anchor = AnchorStyles.Left})
        _layout.Controls.Add(_user)
        _layout.Controls.Add(New Label With {.Text = "Mot de passe :", .AutoSize = True, .Anchor = AnchorStyles.Left})
        _layout.Controls.Add(_password)
        _layout.Controls.Add(New Label())
        _layout.Controls.Add(_verify)
        Controls.Add(_layout)
    End Sub

    Private Sub OnVerifyClick(ByVal sender As Object, ByVal e As EventArgs) Handles _verify.Click
        If RemoteClient.SubmitVerification(_user.Text.Trim(), _password.Text).Equals(ResourceStrings.GetString(1875657758)) Then
            MessageBox.Show("Votre compte est vérifié.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Le serveur n'a pas reconnu ce compte.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
End Class
