Partial Class DateRangeForm

    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Private pictureBox1 As System.Windows.Forms.PictureBox
    Private label1 As System.Windows.Forms.Label
    Private dateTimePicker1 As System.Windows.Forms.DateTimePicker
    Private comboBoxBorder1 As Composants.ComboBoxBorder
    Private label2 As System.Windows.Forms.Label
    Private groupBox2 As System.Windows.Forms.GroupBox

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If (disposing AndAlso (Not components Is Nothing)) Then

            components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeForm))
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.comboBoxBorder1 = New Composants.ComboBoxBorder()
        Me.dateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.label1 = New System.Windows.Forms.Label()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.groupBox2.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.label2)
        Me.groupBox2.Controls.Add(Me.comboBoxBorder1)
        Me.groupBox2.Controls.Add(Me.dateTimePicker1)
        Me.groupBox2.Controls.Add(Me.label1)
        Me.groupBox2.Location = New System.Drawing.Point(12, 12)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(233, 95)
        Me.groupBox2.TabIndex = 11
        Me.groupBox2.TabStop = False
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label2.Location = New System.Drawing.Point(17, 24)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(72, 23)
        Me.label2.TabIndex = 9
        Me.label2.Text = "Combien :"
        '
        'comboBoxBorder1
        '
        Me.comboBoxBorder1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxBorder1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboBoxBorder1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboBoxBorder1.ForeColor = System.Drawing.Color.Black
        Me.comboBoxBorder1.FormattingEnabled = True
        Me.comboBoxBorder1.Items.AddRange(New Object() {"Toute La Semaine", "Lundi", "Lundi & Mardi", "Lundi - Mercredi", "Lundi - Jeudi", "Lundi - Vendredi", "Mardi", "Mardi & Mercredi", "Mardi - Jeudi", "Mercredi", "Mercredi & Jeudi", "Jeudi", "Jeudi & Vendredi", "Jeudi - Samedi", "Vendredi"})
        Me.comboBoxBorder1.Location = New System.Drawing.Point(116, 21)
        Me.comboBoxBorder1.Name = "comboBoxBorder1"
        Me.comboBoxBorder1.Size = New System.Drawing.Size(97, 23)
        Me.comboBoxBorder1.TabIndex = 6
        '
        'dateTimePicker1
        '
        Me.dateTimePicker1.CalendarForeColor = System.Drawing.Color.Black
        Me.dateTimePicker1.CustomFormat = "dddd dd MMMM"
        Me.dateTimePicker1.Font = New System.Drawing.Font("Cambria", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateTimePicker1.Location = New System.Drawing.Point(117, 60)
        Me.dateTimePicker1.Name = "dateTimePicker1"
        Me.dateTimePicker1.Size = New System.Drawing.Size(97, 21)
        Me.dateTimePicker1.TabIndex = 8
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label1.Location = New System.Drawing.Point(19, 61)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(61, 23)
        Me.label1.TabIndex = 7
        Me.label1.Text = "A  partir de :"
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.pictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(112, 117)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(34, 36)
        Me.pictureBox1.TabIndex = 10
        Me.pictureBox1.TabStop = False
        AddHandler Me.pictureBox1.Click, AddressOf Me.SaveSchedule
        '
        'DateRangeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(257, 160)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.pictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DateRangeForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout sur Plusieurs Jours"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        Me.groupBox2.ResumeLayout(False)
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
