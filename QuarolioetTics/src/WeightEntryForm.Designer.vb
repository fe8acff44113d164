Partial Class WeightEntryForm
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

    Private label As System.Windows.Forms.Label
    Private numPoitrine As Composants.NumericUpDownBorder
    Private label1 As System.Windows.Forms.Label
    Private numAvantBras As Composants.NumericUpDownBorder
    Private label2 As System.Windows.Forms.Label
    Private numBras As Composants.NumericUpDownBorder
    Private label3 As System.Windows.Forms.Label
    Private numEpaule As Composants.NumericUpDownBorder
    Private label4 As System.Windows.Forms.Label
    Private numPoids As Composants.NumericUpDownBorder
    Private label5 As System.Windows.Forms.Label
    Private label6 As System.Windows.Forms.Label
    Private label7 As System.Windows.Forms.Label
    Private label8 As System.Windows.Forms.Label
    Private label9 As System.Windows.Forms.Label
    Private label10 As System.Windows.Forms.Label
    Private label11 As System.Windows.Forms.Label
    Private label12 As System.Windows.Forms.Label
    Private dateTimePicker1 As System.Windows.Forms.DateTimePicker
    Private label13 As System.Windows.Forms.Label
    Private pictureBox1 As System.Windows.Forms.PictureBox
    Private label14 As System.Windows.Forms.Label
    Private numTaille As Composants.NumericUpDownBorder

#Region "Fenetre_Designer"
    ''' <summary>
    ''' Méthode requise pour la prise en charge du concepteur - ne modifiez pas
    ''' le contenu de cette méthode avec l'éditeur de code.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WeightEntryForm))
        Me.numTaille = New Composants.NumericUpDownBorder()
        Me.label14 = New System.Windows.Forms.Label()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.label13 = New System.Windows.Forms.Label()
        Me.dateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.label12 = New System.Windows.Forms.Label()
        Me.label11 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.numPoids = New Composants.NumericUpDownBorder()
        Me.label4 = New System.Windows.Forms.Label()
        Me.numEpaule = New Composants.NumericUpDownBorder()
        Me.label3 = New System.Windows.Forms.Label()
        Me.numBras = New Composants.NumericUpDownBorder()
        Me.label2 = New System.Windows.Forms.Label()
        Me.numAvantBras = New Composants.NumericUpDownBorder()
        Me.label1 = New System.Windows.Forms.Label()
        Me.numPoitrine = New Composants.NumericUpDownBorder()
        Me.label = New System.Windows.Forms.Label()
        CType(Me.numTaille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEpaule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAvantBras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPoitrine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'numTaille
        '
        Me.numTaille.BorderColor = System.Drawing.Color.Gainsboro
        Me.numTaille.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.numTaille.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numTaille.DecimalPlaces = 2
        Me.numTaille.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTaille.ForeColor = System.Drawing.Color.Black
        Me.numTaille.Location = New System.Drawing.Point(173, 59)
        Me.numTaille.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numTaille.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numTaille.Name = "numTaille"
        Me.numTaille.Size = New System.Drawing.Size(65, 21)
        Me.numTaille.TabIndex = 0
        Me.numTaille.Value = New Decimal(New Integer() {50, 0, 0, 0})
        AddHandler Me.numTaille.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.HandleDecimalKey)
        '
        'label14
        '
        Me.label14.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label14.Location = New System.Drawing.Point(32, 61)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(90, 23)
        Me.label14.TabIndex = 1
        Me.label14.Text = My.Resources.TxtPoidsLab1
        '
        'pictureBox1
        '
        Me.pictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(136, 351)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(32, 33)
        Me.pictureBox1.TabIndex = 2
        Me.pictureBox1.TabStop = False
        AddHandler Me.pictureBox1.Click, AddressOf Me.SaveEntry
        '
        'label13
        '
        Me.label13.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label13.Location = New System.Drawing.Point(246, 61)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(44, 23)
        Me.label13.TabIndex = 3
        Me.label13.Text = My.Resources.TxtTmplTaillePoidsV
        '
        'dateTimePicker1
        '
        Me.dateTimePicker1.CalendarForeColor = System.Drawing.Color.Black
        Me.dateTimePicker1.CustomFormat = My.Resources.DateTimePickerFormatDateSeulement
        Me.dateTimePicker1.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateTimePicker1.Location = New System.Drawing.Point(159, 101)
        Me.dateTimePicker1.Name = "dateTimePicker1"
        Me.dateTimePicker1.Size = New System.Drawing.Size(107, 21)
        Me.dateTimePicker1.TabIndex = 4
        Me.dateTimePicker1.Value = New Date(2010, 1, 18, 0, 0, 0, 0)
        '
        'label12
        '
        Me.label12.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label12.Location = New System.Drawing.Point(32, 102)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(50, 23)
        Me.label12.TabIndex = 5
        Me.label12.Text = My.Resources.TxtPoidsLab2
        '
        'label11
        '
        Me.label11.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label11.Location = New System.Drawing.Point(32, 185)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(90, 23)
        Me.label11.TabIndex = 6
        Me.label11.Text = My.Resources.TxtPoidsLab3b
        '
        'label10
        '
        Me.label10.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label10.Location = New System.Drawing.Point(32, 213)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(116, 23)
        Me.label10.TabIndex = 7
        Me.label10.Text = My.Resources.TxtPoidsLab4
        '
        'label9
        '
        Me.label9.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label9.Location = New System.Drawing.Point(32, 243)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(101, 23)
        Me.label9.TabIndex = 8
        Me.label9.Text = My.Resources.TxtPoidsLab5
        '
        'label8
        '
        Me.label8.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label8.Location = New System.Drawing.Point(32, 273)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(116, 23)
        Me.label8.TabIndex = 9
        Me.label8.Text = My.Resources.TxtPoidsLab6
        '
        'label7
        '
        Me.label7.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label7.Location = New System.Drawing.Point(32, 303)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(125, 23)
        Me.label7.TabIndex = 10
        Me.label7.Text = My.Resources.TxtPoidsLab8
        '
        'label6
        '
        Me.label6.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 14.25!)
        Me.label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label6.Location = New System.Drawing.Point(12, 143)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(100, 23)
        Me.label6.TabIndex = 11
        Me.label6.Text = My.Resources.TxtPoidsLab0
        '
        'label5
        '
        Me.label5.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label5.Location = New System.Drawing.Point(246, 185)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(44, 23)
        Me.label5.TabIndex = 13
        Me.label5.Text = My.Resources.TxtPoidsV4
        '
        'numPoids
        '
        Me.numPoids.BorderColor = System.Drawing.Color.Gainsboro
        Me.numPoids.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.numPoids.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numPoids.DecimalPlaces = 2
        Me.numPoids.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPoids.ForeColor = System.Drawing.Color.Black
        Me.numPoids.Location = New System.Drawing.Point(170, 182)
        Me.numPoids.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numPoids.Name = "numPoids"
        Me.numPoids.Size = New System.Drawing.Size(65, 21)
        Me.numPoids.TabIndex = 12
        '
        'label4
        '
        Me.label4.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label4.Location = New System.Drawing.Point(246, 213)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(44, 23)
        Me.label4.TabIndex = 15
        Me.label4.Text = My.Resources.TxtPoidsV4
        '
        'numEpaule
        '
        Me.numEpaule.BorderColor = System.Drawing.Color.Gainsboro
        Me.numEpaule.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.numEpaule.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numEpaule.DecimalPlaces = 2
        Me.numEpaule.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numEpaule.ForeColor = System.Drawing.Color.Black
        Me.numEpaule.Location = New System.Drawing.Point(170, 212)
        Me.numEpaule.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numEpaule.Name = "numEpaule"
        Me.numEpaule.Size = New System.Drawing.Size(65, 21)
        Me.numEpaule.TabIndex = 14
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label3.Location = New System.Drawing.Point(246, 243)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(44, 23)
        Me.label3.TabIndex = 17
        Me.label3.Text = My.Resources.TxtPoidsV4
        '
        'numBras
        '
        Me.numBras.BorderColor = System.Drawing.Color.Gainsboro
        Me.numBras.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.numBras.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numBras.DecimalPlaces = 2
        Me.numBras.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numBras.ForeColor = System.Drawing.Color.Black
        Me.numBras.Location = New System.Drawing.Point(170, 242)
        Me.numBras.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numBras.Name = "numBras"
        Me.numBras.Size = New System.Drawing.Size(65, 21)
        Me.numBras.TabIndex = 16
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label2.Location = New System.Drawing.Point(246, 273)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(44, 23)
        Me.label2.TabIndex = 19
        Me.label2.Text = My.Resources.TxtPoidsV4
        '
        'numAvantBras
        '
        Me.numAvantBras.BorderColor = System.Drawing.Color.Gainsboro
        Me.numAvantBras.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.numAvantBras.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numAvantBras.DecimalPlaces = 2
        Me.numAvantBras.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numAvantBras.ForeColor = System.Drawing.Color.Black
        Me.numAvantBras.Location = New System.Drawing.Point(170, 272)
        Me.numAvantBras.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numAvantBras.Name = "numAvantBras"
        Me.numAvantBras.Size = New System.Drawing.Size(65, 21)
        Me.numAvantBras.TabIndex = 18
        AddHandler Me.numAvantBras.ValueChanged, New System.EventHandler(AddressOf Me.OnThighValueChanged)
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label1.Location = New System.Drawing.Point(246, 303)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(44, 23)
        Me.label1.TabIndex = 21
        Me.label1.Text = My.Resources.TxtPoidsV3
        '
        'numPoitrine
        '
        Me.numPoitrine.BorderColor = System.Drawing.Color.Gainsboro
        Me.numPoitrine.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.numPoitrine.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numPoitrine.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPoitrine.ForeColor = System.Drawing.Color.Black
        Me.numPoitrine.Location = New System.Drawing.Point(170, 302)
        Me.numPoitrine.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numPoitrine.Name = "numPoitrine"
        Me.numPoitrine.Size = New System.Drawing.Size(65, 21)
        Me.numPoitrine.TabIndex = 20
        AddHandler Me.numPoitrine.ValueChanged, New System.EventHandler(AddressOf Me.OnCalfValueChanged)
        '
        'label
        '
        Me.label.Font = New System.Drawing.Font(My.Resources.FontNameGlobal, 14.25!)
        Me.label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label.Location = New System.Drawing.Point(12, 18)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(100, 23)
        Me.label.TabIndex = 22
        Me.label.Text = My.Resources.TxtPoidsMens
        '
        'WeightEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(302, 396)
        Me.Controls.Add(Me.label)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.numPoitrine)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.numAvantBras)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.numBras)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.numEpaule)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.numPoids)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.dateTimePicker1)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.numTaille)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(308, 420)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(308, 420)
        Me.Name = "PageSuivi_Poids"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quantified Self"
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.OnFormLoad)
        CType(Me.numTaille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPoids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEpaule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAvantBras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPoitrine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
