Partial Class EditNameDialog
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNameDialog))
        Me.closeModifierPicture = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nouveauLibelle = New Composants.TextBoxBorder()
        CType(Me.closeModifierPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'closeModifierPicture
        '
        Me.closeModifierPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.closeModifierPicture.Image = CType(resources.GetObject("closeModifierPicture.Image"), System.Drawing.Image)
        Me.closeModifierPicture.Location = New System.Drawing.Point(160, 68)
        Me.closeModifierPicture.Name = "closeModifierPicture"
        Me.closeModifierPicture.Size = New System.Drawing.Size(32, 32)
        Me.closeModifierPicture.TabIndex = 26
        Me.closeModifierPicture.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(30, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 23)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Choisissez le libellé du repas à Ajouter à votre panier"
        '
        'nouveauLibelle
        '
        Me.nouveauLibelle.BorderColor = System.Drawing.Color.Gainsboro
        Me.nouveauLibelle.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.nouveauLibelle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nouveauLibelle.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.nouveauLibelle.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.nouveauLibelle.ForeColor = System.Drawing.Color.Black
        Me.nouveauLibelle.Location = New System.Drawing.Point(196, 21)
        Me.nouveauLibelle.Name = "nouveauLibelle"
        Me.nouveauLibelle.Size = New System.Drawing.Size(118, 21)
        Me.nouveauLibelle.TabIndex = 24
        '
        'EditNameDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(350, 112)
        Me.Controls.Add(Me.closeModifierPicture)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nouveauLibelle)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "EditNameDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout de Repas"
        CType(Me.closeModifierPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents closeModifierPicture As System.Windows.Forms.PictureBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents nouveauLibelle As Composants.TextBoxBorder
End Class
