Imports System.ComponentModel

Partial Class MessageBoxCheck
    Inherits Form

    Private components As IContainer
    Dim checkUtilisateur As CheckBox
    Dim bouton As Button
    Dim libelle As Label

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        libelle = New Label()
        bouton = New Button()
        checkUtilisateur = New CheckBox()
        Me.SuspendLayout()
        '
        'libelle
        '
        libelle.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        libelle.Font = New Font("Calibri", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        libelle.Location = New Point(22, 18)
        libelle.Name = "lbLibelle"
        libelle.Size = New Size(357, 60)
        libelle.TabIndex = 0
        libelle.Text = "lbLibelle"
        '
        'bouton
        '
        bouton.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        bouton.Location = New Point(304, 116)
        bouton.Name = "bOk"
        bouton.Size = New Size(75, 23)
        bouton.TabIndex = 1
        bouton.Text = "&Ok"
        bouton.UseVisualStyleBackColor = True
        AddHandler bouton.Click, AddressOf Button1Click
        '
        'checkUtilisateur
        '
        checkUtilisateur.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        checkUtilisateur.Location = New Point(22, 114)
        checkUtilisateur.Name = "cbMessage"
        checkUtilisateur.Size = New Size(167, 24)
        checkUtilisateur.TabIndex = 2
        checkUtilisateur.Text = "Ne plus afficher"
        checkUtilisateur.UseVisualStyleBackColor = True
        '
        'MessageBoxCheck
        '
        Me.AutoScaleDimensions = New SizeF(6.0F, 13.0F)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.BackColor = Color.White
        Me.ClientSize = New Size(406, 159)
        Me.Controls.Add(checkUtilisateur)
        Me.Controls.Add(bouton)
        Me.Controls.Add(libelle)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageBoxCheck"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = SizeGripStyle.Hide
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "MessageBoxCheck"
        Me.ResumeLayout(False)

    End Sub
End Class
