Partial Class AddFoodForm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddFoodForm))
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBoxBorder1 = New Composants.ComboBoxBorder()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pie1 = New Composants.Pie()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumericUpDownBorder1 = New Composants.NumericUpDownBorder()
        Me.CalorieTotalLabel = New System.Windows.Forms.Label()
        Me.PicClose = New System.Windows.Forms.PictureBox()
        CType(Me.NumericUpDownBorder1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(93, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 23)
        Me.Label15.TabIndex = 90
        Me.Label15.Text = "0"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(141, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 21)
        Me.Label14.TabIndex = 89
        Me.Label14.Text = "%"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(18, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 21)
        Me.Label13.TabIndex = 88
        Me.Label13.Text = "Protéïne 1 :"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(93, 115)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 23)
        Me.Label12.TabIndex = 87
        Me.Label12.Text = "0"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(141, 115)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 21)
        Me.Label11.TabIndex = 86
        Me.Label11.Text = "%"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(18, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 21)
        Me.Label6.TabIndex = 85
        Me.Label6.Text = "Glucide :"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(93, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 23)
        Me.Label5.TabIndex = 84
        Me.Label5.Text = "Lipidé"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(141, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 21)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "%"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(18, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 21)
        Me.Label3.TabIndex = 82
        Me.Label3.Text = "Graisse :"
        '
        'ComboBoxBorder1
        '
        Me.ComboBoxBorder1.BorderColor = System.Drawing.Color.Gainsboro
        Me.ComboBoxBorder1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.ComboBoxBorder1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBorder1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxBorder1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBorder1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxBorder1.FormattingEnabled = True
        Me.ComboBoxBorder1.Items.AddRange(New Object() {"Mettre à", "+ "})
        Me.ComboBoxBorder1.Location = New System.Drawing.Point(188, 216)
        Me.ComboBoxBorder1.Name = "ComboBoxBorder1"
        Me.ComboBoxBorder1.Size = New System.Drawing.Size(79, 24)
        Me.ComboBoxBorder1.TabIndex = 81
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(161, 302)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 17)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "100g d'Aliment"
        '
        'Pie1
        '
        Me.Pie1.Location = New System.Drawing.Point(178, 66)
        Me.Pie1.Name = "Pie1"
        Me.Pie1.Size = New System.Drawing.Size(118, 118)
        Me.Pie1.TabIndex = 79
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(17, 219)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 21)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "Pondération"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(17, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(133, 23)
        Me.Label8.TabIndex = 76
        Me.Label8.Text = "Poids de référence :"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(193, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 23)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "100g"
        '
        'NumericUpDownBorder1
        '
        Me.NumericUpDownBorder1.BorderColor = System.Drawing.Color.Gainsboro
        Me.NumericUpDownBorder1.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.NumericUpDownBorder1.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.NumericUpDownBorder1.DecimalPlaces = 1
        Me.NumericUpDownBorder1.Font = New System.Drawing.Font("Calibri", 8.25!)
        Me.NumericUpDownBorder1.Location = New System.Drawing.Point(104, 218)
        Me.NumericUpDownBorder1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownBorder1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownBorder1.Name = "NumericUpDownBorder1"
        Me.NumericUpDownBorder1.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownBorder1.TabIndex = 75
        Me.NumericUpDownBorder1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'CalorieTotalLabel
        '
        Me.CalorieTotalLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.CalorieTotalLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.CalorieTotalLabel.Location = New System.Drawing.Point(140, 22)
        Me.CalorieTotalLabel.Name = "Label9"
        Me.CalorieTotalLabel.Size = New System.Drawing.Size(48, 23)
        Me.CalorieTotalLabel.TabIndex = 77
        Me.CalorieTotalLabel.Text = "η 0.0"
        Me.CalorieTotalLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PicClose
        '
        Me.PicClose.BackColor = System.Drawing.Color.Transparent
        Me.PicClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicClose.Image = CType(resources.GetObject("PicClose.Image"), System.Drawing.Image)
        Me.PicClose.Location = New System.Drawing.Point(139, 263)
        Me.PicClose.Name = "PicClose"
        Me.PicClose.Size = New System.Drawing.Size(32, 32)
        Me.PicClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicClose.TabIndex = 73
        Me.PicClose.TabStop = False
        '
        'AddFoodForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(319, 331)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBoxBorder1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Pie1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.NumericUpDownBorder1)
        Me.Controls.Add(Me.CalorieTotalLabel)
        Me.Controls.Add(Me.PicClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(325, 355)
        Me.MinimumSize = New System.Drawing.Size(325, 355)
        Me.Name = "FrmAlimNew"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout d'un nouvel aliment"
        CType(Me.NumericUpDownBorder1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PicClose As System.Windows.Forms.PictureBox
    Public WithEvents CalorieTotalLabel As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownBorder1 As Composants.NumericUpDownBorder
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Pie1 As Composants.Pie
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBorder1 As Composants.ComboBoxBorder
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
