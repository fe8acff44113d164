Partial Friend NotInheritable Class StartupOptionsForm
    Inherits System.Windows.Forms.Form

    'Supprimez les éléments POINTERS et PictureBoxs liés aux objets que vous avez créés dans la méthode MyBase.dispose(ByVal disposing As Boolean). 
    'Assurez-vous de ne pas supprimer en double les mêmes objets.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    ' Vous pouvez la modifier à l'aide du Concepteur Windows Form.  
    ' Ne la modifier pas à l'aide de l'éditeur de code.
#Region " Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartupOptionsForm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Chk1 = New System.Windows.Forms.CheckBox()
        Me.Chk2 = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(134, 95)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(38, 38)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        AddHandler Me.PictureBox1.Click, AddressOf Me.OnOkClicked
        '
        'Chk1
        '
        Me.Chk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Chk1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Chk1.Location = New System.Drawing.Point(12, 20)
        Me.Chk1.Name = "Chk1"
        Me.Chk1.Size = New System.Drawing.Size(290, 31)
        Me.Chk1.TabIndex = 3
        Me.Chk1.Text = "Afficher ou masquer les Bassins Versants importés."
        Me.Chk1.UseVisualStyleBackColor = True
        '
        'Chk2
        '
        Me.Chk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Chk2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Chk2.Location = New System.Drawing.Point(12, 53)
        Me.Chk2.Name = "Chk2"
        Me.Chk2.Size = New System.Drawing.Size(290, 31)
        Me.Chk2.TabIndex = 4
        Me.Chk2.Text = "Afficher ou masquer les Activités importées."
        Me.Chk2.UseVisualStyleBackColor = True
        AddHandler Me.Chk2.CheckedChanged, AddressOf Me.OnStartupCheckedChanged
        '
        'StartupOptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(304, 140)
        Me.Controls.Add(Me.Chk2)
        Me.Controls.Add(Me.Chk1)
        Me.Controls.Add(Me.PictureBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(310, 164)
        Me.MinimumSize = New System.Drawing.Size(310, 164)
        Me.Name = "StartupOptionsForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramètres d'affichage"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private Chk2 As System.Windows.Forms.CheckBox
    Private Chk1 As System.Windows.Forms.CheckBox
    Private PictureBox1 As System.Windows.Forms.PictureBox
#End Region

End Class
