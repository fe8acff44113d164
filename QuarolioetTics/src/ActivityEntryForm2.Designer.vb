Partial Class ActivityEntryForm2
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

    ''' <summary>
    ''' Méthode requise pour la prise en charge du concepteur - ne modifiez pas
    ''' le contenu de cette méthode avec l'éditeur de code.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActivityEntryForm2))
        Me.gb_Heure = New System.Windows.Forms.GroupBox()
        Me.lbl_Heure = New System.Windows.Forms.Label()
        Me.cb_Heure = New Composants.ComboBoxBorder()
        Me.dtp_Date = New System.Windows.Forms.DateTimePicker()
        Me.chk_Activer = New System.Windows.Forms.CheckBox()
        Me.lbl_Date = New System.Windows.Forms.Label()
        Me.lbl_Calorie = New System.Windows.Forms.Label()
        Me.lbl_U_Cal = New System.Windows.Forms.Label()
        Me.lbl_Quantité = New System.Windows.Forms.Label()
        Me.btn_Ajouter = New System.Windows.Forms.PictureBox()
        Me.num_Quantité = New Composants.NumericUpDownBorder()
        Me.lbl_NUM_Q = New System.Windows.Forms.Label()
        Me.txt_Aliment = New Composants.TextBoxBorder()
        Me.lbl_Num_g = New System.Windows.Forms.Label()
        Me.num_Gramme = New Composants.NumericUpDownBorder()
        Me.btn_Aide = New System.Windows.Forms.PictureBox()
        Me.chk_Repas = New System.Windows.Forms.CheckBox()
        Me.gb_Heure.SuspendLayout()
        CType(Me.btn_Ajouter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Quantité, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Gramme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Aide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'gb_Heure
        Me.gb_Heure.Controls.Add(Me.lbl_Heure)
        Me.gb_Heure.Controls.Add(Me.cb_Heure)
        Me.gb_Heure.Controls.Add(Me.dtp_Date)
        Me.gb_Heure.Controls.Add(Me.chk_Activer)
        Me.gb_Heure.Controls.Add(Me.lbl_Date)
        Me.gb_Heure.Enabled = False
        Me.gb_Heure.Location = New System.Drawing.Point(16, 212)
        Me.gb_Heure.Name = "gb_Heure"
        Me.gb_Heure.Size = New System.Drawing.Size(226, 106)
        Me.gb_Heure.TabIndex = 15
        Me.gb_Heure.TabStop = False
        'lbl_Heure
        Me.lbl_Heure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Heure.Location = New System.Drawing.Point(64, 10)
        Me.lbl_Heure.Name = "lbl_Heure"
        Me.lbl_Heure.Size = New System.Drawing.Size(100, 14)
        Me.lbl_Heure.TabIndex = 10
        Me.lbl_Heure.Text = "Heure approx."
        'cb_Heure
        Me.cb_Heure.BorderColor = System.Drawing.Color.Gainsboro
        Me.cb_Heure.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cb_Heure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_Heure.Enabled = False
        Me.cb_Heure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cb_Heure.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_Heure.ForeColor = System.Drawing.Color.Black
        Me.cb_Heure.FormattingEnabled = True
        Me.cb_Heure.Items.AddRange(New Object() {"Minuit", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00"})
        Me.cb_Heure.Location = New System.Drawing.Point(108, 32)
        Me.cb_Heure.Name = "cb_Heure"
        Me.cb_Heure.Size = New System.Drawing.Size(100, 23)
        Me.cb_Heure.TabIndex = 6
        'dtp_Date
        Me.dtp_Date.CalendarForeColor = System.Drawing.Color.Black
        Me.dtp_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtp_Date.Enabled = False
        Me.dtp_Date.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Date.Location = New System.Drawing.Point(109, 70)
        Me.dtp_Date.Name = "dtp_Date"
        Me.dtp_Date.Size = New System.Drawing.Size(97, 21)
        Me.dtp_Date.TabIndex = 8
        'chk_Activer
        Me.chk_Activer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Activer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_Activer.Location = New System.Drawing.Point(9, 31)
        Me.chk_Activer.Name = "chk_Activer"
        Me.chk_Activer.Size = New System.Drawing.Size(93, 24)
        Me.chk_Activer.TabIndex = 5
        Me.chk_Activer.Text = "Activer"
        Me.chk_Activer.UseVisualStyleBackColor = True
        AddHandler Me.chk_Activer.CheckedChanged, AddressOf Me.OnScheduleCheckedChanged
        'lbl_Date
        Me.lbl_Date.Enabled = False
        Me.lbl_Date.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Date.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Date.Location = New System.Drawing.Point(23, 72)
        Me.lbl_Date.Name = "lbl_Date"
        Me.lbl_Date.Size = New System.Drawing.Size(61, 23)
        Me.lbl_Date.TabIndex = 7
        Me.lbl_Date.Text = "Date"
        'lbl_Calorie
        Me.lbl_Calorie.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Calorie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Calorie.Location = New System.Drawing.Point(172, 140)
        Me.lbl_Calorie.Name = "lbl_Calorie"
        Me.lbl_Calorie.Size = New System.Drawing.Size(34, 23)
        Me.lbl_Calorie.TabIndex = 14
        Me.lbl_Calorie.Text = "Kcal"
        'lbl_U_Cal
        Me.lbl_U_Cal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_U_Cal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_U_Cal.Location = New System.Drawing.Point(66, 140)
        Me.lbl_U_Cal.Name = "lbl_U_Cal"
        Me.lbl_U_Cal.Size = New System.Drawing.Size(100, 23)
        Me.lbl_U_Cal.TabIndex = 13
        Me.lbl_U_Cal.Text = "1 -> 0"
        'lbl_Quantité
        Me.lbl_Quantité.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Quantité.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Quantité.Location = New System.Drawing.Point(24, 61)
        Me.lbl_Quantité.Name = "lbl_Quantité"
        Me.lbl_Quantité.Size = New System.Drawing.Size(90, 18)
        Me.lbl_Quantité.TabIndex = 12
        Me.lbl_Quantité.Text = "Quantitée :"
        'btn_Ajouter
        Me.btn_Ajouter.BackColor = System.Drawing.Color.Transparent
        Me.btn_Ajouter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Ajouter.Image = CType(resources.GetObject("btn_Ajouter.Image"), System.Drawing.Image)
        Me.btn_Ajouter.Location = New System.Drawing.Point(114, 335)
        Me.btn_Ajouter.Name = "btn_Ajouter"
        Me.btn_Ajouter.Size = New System.Drawing.Size(32, 32)
        Me.btn_Ajouter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_Ajouter.TabIndex = 11
        Me.btn_Ajouter.TabStop = False
        AddHandler Me.btn_Ajouter.Click, AddressOf Me.SaveEntry
        'num_Quantité
        Me.num_Quantité.BorderColor = System.Drawing.Color.Gainsboro
        Me.num_Quantité.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.num_Quantité.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.num_Quantité.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.num_Quantité.ForeColor = System.Drawing.Color.Black
        Me.num_Quantité.Location = New System.Drawing.Point(168, 60)
        Me.num_Quantité.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.num_Quantité.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_Quantité.Name = "num_Quantité"
        Me.num_Quantité.Size = New System.Drawing.Size(55, 21)
        Me.num_Quantité.TabIndex = 10
        Me.num_Quantité.Value = New Decimal(New Integer() {30, 0, 0, 0})
        AddHandler Me.num_Quantité.ValueChanged, AddressOf Me.OnItemCodeChanged
        AddHandler Me.num_Quantité.KeyUp, AddressOf Me.OnItemCodeKeyUp
        'lbl_NUM_Q
        Me.lbl_NUM_Q.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NUM_Q.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_NUM_Q.Location = New System.Drawing.Point(21, 18)
        Me.lbl_NUM_Q.Name = "lbl_NUM_Q"
        Me.lbl_NUM_Q.Size = New System.Drawing.Size(43, 18)
        Me.lbl_NUM_Q.TabIndex = 16
        Me.lbl_NUM_Q.Text = "Nom :"
        'txt_Aliment
        Me.txt_Aliment.BackColor = System.Drawing.Color.White
        Me.txt_Aliment.BorderColor = System.Drawing.Color.Gainsboro
        Me.txt_Aliment.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.txt_Aliment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_Aliment.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.txt_Aliment.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txt_Aliment.ForeColor = System.Drawing.Color.Black
        Me.txt_Aliment.Location = New System.Drawing.Point(74, 17)
        Me.txt_Aliment.Name = "txt_Aliment"
        Me.txt_Aliment.Size = New System.Drawing.Size(116, 21)
        Me.txt_Aliment.TabIndex = 17
        'lbl_Num_g
        Me.lbl_Num_g.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num_g.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Num_g.Location = New System.Drawing.Point(24, 99)
        Me.lbl_Num_g.Name = "lbl_Num_g"
        Me.lbl_Num_g.Size = New System.Drawing.Size(136, 18)
        Me.lbl_Num_g.TabIndex = 19
        Me.lbl_Num_g.Text = "Poids du produit (g) :"
        'num_Gramme
        Me.num_Gramme.BorderColor = System.Drawing.Color.Gainsboro
        Me.num_Gramme.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.num_Gramme.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.num_Gramme.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.num_Gramme.ForeColor = System.Drawing.Color.Black
        Me.num_Gramme.Location = New System.Drawing.Point(168, 99)
        Me.num_Gramme.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num_Gramme.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_Gramme.Name = "num_Gramme"
        Me.num_Gramme.Size = New System.Drawing.Size(55, 21)
        Me.num_Gramme.TabIndex = 18
        Me.num_Gramme.Value = New Decimal(New Integer() {100, 0, 0, 0})
        AddHandler Me.num_Gramme.ValueChanged, AddressOf Me.OnAmountChanged
        AddHandler Me.num_Gramme.KeyUp, AddressOf Me.OnAmountKeyUp
        'btn_Aide
        Me.btn_Aide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Aide.Image = CType(resources.GetObject("btn_Aide.Image"), System.Drawing.Image)
        Me.btn_Aide.Location = New System.Drawing.Point(223, 5)
        Me.btn_Aide.Name = "btn_Aide"
        Me.btn_Aide.Size = New System.Drawing.Size(27, 27)
        Me.btn_Aide.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_Aide.TabIndex = 82
        Me.btn_Aide.TabStop = False
        AddHandler Me.btn_Aide.Click, AddressOf Me.ShowHelp
        'chk_Repas
        Me.chk_Repas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Repas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_Repas.Location = New System.Drawing.Point(30, 176)
        Me.chk_Repas.Name = "chk_Repas"
        Me.chk_Repas.Size = New System.Drawing.Size(198, 24)
        Me.chk_Repas.TabIndex = 83
        Me.chk_Repas.Text = "Valeur pour un repas"
        Me.chk_Repas.UseVisualStyleBackColor = True
        AddHandler Me.chk_Repas.CheckedChanged, AddressOf Me.OnProCheckedChanged
        'ActivityEntryForm2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(258, 377)
        Me.Controls.Add(Me.chk_Repas)
        Me.Controls.Add(Me.btn_Aide)
        Me.Controls.Add(Me.lbl_Num_g)
        Me.Controls.Add(Me.num_Gramme)
        Me.Controls.Add(Me.txt_Aliment)
        Me.Controls.Add(Me.lbl_NUM_Q)
        Me.Controls.Add(Me.gb_Heure)
        Me.Controls.Add(Me.lbl_Calorie)
        Me.Controls.Add(Me.lbl_U_Cal)
        Me.Controls.Add(Me.lbl_Quantité)
        Me.Controls.Add(Me.btn_Ajouter)
        Me.Controls.Add(Me.num_Quantité)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(264, 401)
        Me.MinimumSize = New System.Drawing.Size(264, 401)
        Me.Name = "ActivityEntryForm2"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajouter des calories"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        Me.gb_Heure.ResumeLayout(False)
        CType(Me.btn_Ajouter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Quantité, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Gramme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Aide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private gb_Heure As System.Windows.Forms.GroupBox
    Private chk_Activer As System.Windows.Forms.CheckBox
    Private dtp_Date As System.Windows.Forms.DateTimePicker
    Private cb_Heure As Composants.ComboBoxBorder
    Private lbl_Heure As System.Windows.Forms.Label
    Private lbl_Date As System.Windows.Forms.Label
    Private lbl_Calorie As System.Windows.Forms.Label
    Private lbl_U_Cal As System.Windows.Forms.Label
    Private lbl_Quantité As System.Windows.Forms.Label
    Private btn_Ajouter As System.Windows.Forms.PictureBox
    Private num_Quantité As Composants.NumericUpDownBorder
    Private lbl_NUM_Q As System.Windows.Forms.Label
    Private txt_Aliment As Composants.TextBoxBorder
    Private lbl_Num_g As System.Windows.Forms.Label
    Private num_Gramme As Composants.NumericUpDownBorder
    Private btn_Aide As System.Windows.Forms.PictureBox
    Private chk_Repas As System.Windows.Forms.CheckBox

End Class
