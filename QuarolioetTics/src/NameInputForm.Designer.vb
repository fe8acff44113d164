Partial Class NameInputForm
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NameInputForm))
        Me.PictureBoxAjouter = New System.Windows.Forms.PictureBox()
        Me.LabelTitre = New System.Windows.Forms.Label()
        Me.TextBoxPropCommentaire = New Composants.TextBoxBorder()
        CType(Me.PictureBoxAjouter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxAjouter
        '
        Me.PictureBoxAjouter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxAjouter.Image = CType(resources.GetObject("PictureBoxAjouter.Image"), System.Drawing.Image)
        Me.PictureBoxAjouter.Location = New System.Drawing.Point(145, 67)
        Me.PictureBoxAjouter.Name = "PictureBoxAjouter"
        Me.PictureBoxAjouter.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxAjouter.TabIndex = 23
        Me.PictureBoxAjouter.TabStop = False
        '
        'LabelTitre
        '
        Me.LabelTitre.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelTitre.Location = New System.Drawing.Point(13, 24)
        Me.LabelTitre.Name = "LabelTitre"
        Me.LabelTitre.Size = New System.Drawing.Size(151, 23)
        Me.LabelTitre.TabIndex = 22
        Me.LabelTitre.Text = "Entrez votre proposition"
        '
        'TextBoxPropCommentaire
        '
        Me.TextBoxPropCommentaire.BorderColor = System.Drawing.Color.Gainsboro
        Me.TextBoxPropCommentaire.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TextBoxPropCommentaire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPropCommentaire.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.TextBoxPropCommentaire.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.TextBoxPropCommentaire.ForeColor = System.Drawing.Color.Black
        Me.TextBoxPropCommentaire.Location = New System.Drawing.Point(179, 20)
        Me.TextBoxPropCommentaire.Name = "TextBoxPropCommentaire"
        Me.TextBoxPropCommentaire.Size = New System.Drawing.Size(118, 21)
        Me.TextBoxPropCommentaire.TabIndex = 21
        '
        'NameInputForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(323, 112)
        Me.Controls.Add(Me.PictureBoxAjouter)
        Me.Controls.Add(Me.LabelTitre)
        Me.Controls.Add(Me.TextBoxPropCommentaire)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPropCommentaire"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Commentaires"
        CType(Me.PictureBoxAjouter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents PictureBoxAjouter As System.Windows.Forms.PictureBox
    Private WithEvents LabelTitre As System.Windows.Forms.Label
    Private WithEvents TextBoxPropCommentaire As Composants.TextBoxBorder
End Class
