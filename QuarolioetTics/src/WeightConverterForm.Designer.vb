Partial Class WeightConverterForm
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WeightConverterForm))
        Me.lblModif = New System.Windows.Forms.Label()
        Me.txt_Age = New Composants.NumericUpDownBorder()
        Me.lbl_age = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me._inputTextBox = New Composants.TextBoxBorder()
        Me.PB_validationS1 = New System.Windows.Forms.PictureBox()
        Me.lbl_imcUnite = New System.Windows.Forms.Label()
        Me.IMC = New Composants.NumericUpDownBorder()
        Me.lbl_imc = New System.Windows.Forms.Label()
        Me.lbl_sexe = New System.Windows.Forms.Label()
        Me.lbl_Ideal = New System.Windows.Forms.Label()
        CType(Me.txt_Age, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_validationS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IMC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblModif
        '
        Me.lblModif.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblModif.Location = New System.Drawing.Point(261, 73)
        Me.lblModif.Name = "lblModif"
        Me.lblModif.Size = New System.Drawing.Size(45, 23)
        Me.lblModif.TabIndex = 51
        Me.lblModif.Text = "mois"
        '
        'txt_Age
        '
        Me.txt_Age.BorderColor = System.Drawing.Color.Gainsboro
        Me.txt_Age.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.txt_Age.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.txt_Age.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Age.ForeColor = System.Drawing.Color.Black
        Me.txt_Age.Location = New System.Drawing.Point(164, 73)
        Me.txt_Age.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.txt_Age.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt_Age.Name = "txt_Age"
        Me.txt_Age.Size = New System.Drawing.Size(78, 21)
        Me.txt_Age.TabIndex = 50
        Me.txt_Age.Value = New Decimal(New Integer() {100, 0, 0, 0})
        AddHandler Me.txt_Age.ValueChanged, AddressOf Me.OnFirstValueChanged
        AddHandler Me.txt_Age.KeyUp, AddressOf Me.OnInputKeyUp
        '
        'lbl_age
        '
        Me.lbl_age.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_age.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_age.Location = New System.Drawing.Point(12, 75)
        Me.lbl_age.Name = "lbl_age"
        Me.lbl_age.Size = New System.Drawing.Size(145, 23)
        Me.lbl_age.TabIndex = 48
        Me.lbl_age.Text = "Age"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(12, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 20)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "Taille"
        '
        '_inputTextBox
        '
        Me._inputTextBox.BackColor = System.Drawing.Color.White
        Me._inputTextBox.BorderColor = System.Drawing.Color.Gainsboro
        Me._inputTextBox.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me._inputTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._inputTextBox.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me._inputTextBox.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me._inputTextBox.ForeColor = System.Drawing.Color.Black
        Me._inputTextBox.Location = New System.Drawing.Point(164, 23)
        Me._inputTextBox.Name = "txt_taille"
        Me._inputTextBox.Size = New System.Drawing.Size(143, 21)
        Me._inputTextBox.TabIndex = 46
        '
        'PB_validationS1
        '
        Me.PB_validationS1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_validationS1.Image = CType(resources.GetObject("PB_validationS1.Image"), System.Drawing.Image)
        Me.PB_validationS1.Location = New System.Drawing.Point(150, 212)
        Me.PB_validationS1.Name = "PB_validationS1"
        Me.PB_validationS1.Size = New System.Drawing.Size(32, 32)
        Me.PB_validationS1.TabIndex = 52
        Me.PB_validationS1.TabStop = False
        AddHandler Me.PB_validationS1.Click, AddressOf Me.AddEntry
        '
        'lbl_imcUnite
        '
        Me.lbl_imcUnite.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_imcUnite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_imcUnite.Location = New System.Drawing.Point(261, 125)
        Me.lbl_imcUnite.Name = "lbl_imcUnite"
        Me.lbl_imcUnite.Size = New System.Drawing.Size(45, 23)
        Me.lbl_imcUnite.TabIndex = 55
        Me.lbl_imcUnite.Text = "kg"
        '
        'IMC
        '
        Me.IMC.BorderColor = System.Drawing.Color.Gainsboro
        Me.IMC.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.IMC.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.IMC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMC.ForeColor = System.Drawing.Color.Black
        Me.IMC.Location = New System.Drawing.Point(164, 124)
        Me.IMC.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.IMC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.IMC.Name = "IMC"
        Me.IMC.Size = New System.Drawing.Size(78, 21)
        Me.IMC.TabIndex = 54
        Me.IMC.Value = New Decimal(New Integer() {100, 0, 0, 0})
        AddHandler Me.IMC.ValueChanged, AddressOf Me.OnSecondValueChanged
        AddHandler Me.IMC.KeyUp, AddressOf Me.OnSecondKeyUp
        '
        'lbl_imc
        '
        Me.lbl_imc.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_imc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_imc.Location = New System.Drawing.Point(12, 127)
        Me.lbl_imc.Name = "lbl_imc"
        Me.lbl_imc.Size = New System.Drawing.Size(62, 23)
        Me.lbl_imc.TabIndex = 53
        Me.lbl_imc.Text = "IMC"
        '
        'lbl_sexe
        '
        Me.lbl_sexe.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sexe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_sexe.Location = New System.Drawing.Point(207, 171)
        Me.lbl_sexe.Name = "lbl_sexe"
        Me.lbl_sexe.Size = New System.Drawing.Size(34, 23)
        Me.lbl_sexe.TabIndex = 57
        Me.lbl_sexe.Text = "Poids"
        '
        'lbl_Ideal
        '
        Me.lbl_Ideal.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ideal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Ideal.Location = New System.Drawing.Point(101, 171)
        Me.lbl_Ideal.Name = ResourceStrings.GetString(1875662002)
        Me.lbl_Ideal.Size = New System.Drawing.Size(100, 23)
        Me.lbl_Ideal.TabIndex = 56
        Me.lbl_Ideal.Text = ResourceStrings.GetString(1875659385)
        '
        'WeightConverterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(333, 254)
        Me.Controls.Add(Me.lbl_sexe)
        Me.Controls.Add(Me.lbl_Ideal)
        Me.Controls.Add(Me.lbl_imcUnite)
        Me.Controls.Add(Me.IMC)
        Me.Controls.Add(Me.lbl_imc)
        Me.Controls.Add(Me.PB_validationS1)
        Me.Controls.Add(Me.lblModif)
        Me.Controls.Add(Me.txt_Age)
        Me.Controls.Add(Me.lbl_age)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me._inputTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(339, 278)
        Me.MinimumSize = New System.Drawing.Size(339, 278)
        Me.Name = ResourceStrings.GetString(1875662362)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout avec indicateur de corpulence dans les formules"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        CType(Me.txt_Age, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_validationS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private lbl_sexe As System.Windows.Forms.Label
    Private lbl_Ideal As System.Windows.Forms.Label
    Private lbl_imc As System.Windows.Forms.Label
    Private IMC As Composants.NumericUpDownBorder
    Private lbl_imcUnite As System.Windows.Forms.Label
    Private PB_validationS1 As System.Windows.Forms.PictureBox
    Friend _inputTextBox As Composants.TextBoxBorder
    Private Label11 As System.Windows.Forms.Label
    Private lbl_age As System.Windows.Forms.Label
    Private txt_Age As Composants.NumericUpDownBorder
    Private lblModif As System.Windows.Forms.Label
End Class
