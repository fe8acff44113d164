Partial Class ActivityEntryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActivityEntryForm))
        Me.NumericUpDownBorder1 = New Composants.NumericUpDownBorder()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Checkbox_multijour = New System.Windows.Forms.CheckBox()
        Me.comboBox_multijour = New Composants.ComboBoxBorder()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.NumericUpDownBorder1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericUpDownBorder1
        '
        Me.NumericUpDownBorder1.BorderColor = System.Drawing.Color.Gainsboro
        Me.NumericUpDownBorder1.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.NumericUpDownBorder1.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.NumericUpDownBorder1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownBorder1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownBorder1.Location = New System.Drawing.Point(188, 15)
        Me.NumericUpDownBorder1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDownBorder1.Name = "NumericUpDownBorder1"
        Me.NumericUpDownBorder1.Size = New System.Drawing.Size(45, 21)
        Me.NumericUpDownBorder1.TabIndex = 0
        Me.NumericUpDownBorder1.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(109, 190)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 36)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        AddHandler Me.PictureBox1.Click, AddressOf Me.SaveActivity
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(13, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(169, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Consommation d'aliment en g :"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(47, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "terminera vers :"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(163, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        '
        'Checkbox_multijour
        '
        Me.Checkbox_multijour.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Checkbox_multijour.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Checkbox_multijour.Location = New System.Drawing.Point(11, 27)
        Me.Checkbox_multijour.Name = "Checkbox_multijour"
        Me.Checkbox_multijour.Size = New System.Drawing.Size(93, 24)
        Me.Checkbox_multijour.TabIndex = 5
        Me.Checkbox_multijour.Text = "répété durant"
        Me.Checkbox_multijour.UseVisualStyleBackColor = True
        AddHandler Me.Checkbox_multijour.CheckedChanged, AddressOf Me.OnRecurrenceChanged
        '
        'comboBox_multijour
        '
        Me.comboBox_multijour.BorderColor = System.Drawing.Color.Gainsboro
        Me.comboBox_multijour.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.comboBox_multijour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBox_multijour.Enabled = False
        Me.comboBox_multijour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboBox_multijour.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboBox_multijour.ForeColor = System.Drawing.Color.Black
        Me.comboBox_multijour.FormattingEnabled = True
        Me.comboBox_multijour.Items.AddRange(New Object() {"un jour", "2 jours", "3 jours", "4 jours", "5 jours", "6 jours", "1 semaine", "8 jours", "9 jours", "10 jours", "2 semaines", "1 mois", "6 semaines", "7 semaines", "2 mois"})
        Me.comboBox_multijour.Location = New System.Drawing.Point(107, 27)
        Me.comboBox_multijour.Name = "comboBox_multijour"
        Me.comboBox_multijour.Size = New System.Drawing.Size(100, 23)
        Me.comboBox_multijour.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(19, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "à partir du"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarForeColor = System.Drawing.Color.Black
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DateTimePicker1.CustomFormat = "dddd dd/MM/yyyy "
        Me.DateTimePicker1.Enabled = False
        Me.DateTimePicker1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(109, 60)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(97, 21)
        Me.DateTimePicker1.TabIndex = 8
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.comboBox_multijour)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.Checkbox_multijour)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(12, 76)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(225, 99)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(68, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 14)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Coché : aliment Bolus"
        '
        'ActivityEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(249, 231)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.NumericUpDownBorder1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(265, 265)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(265, 265)
        Me.Name = "ActivityEntryForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consommation d'aliment :"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        CType(Me.NumericUpDownBorder1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private Label5 As System.Windows.Forms.Label
    Private GroupBox1 As System.Windows.Forms.GroupBox
    Private DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Private Label4 As System.Windows.Forms.Label
    Private comboBox_multijour As Composants.ComboBoxBorder
    Private Checkbox_multijour As System.Windows.Forms.CheckBox
    Private Label1 As System.Windows.Forms.Label
    Private Label2 As System.Windows.Forms.Label
    Private Label3 As System.Windows.Forms.Label
    Private PictureBox1 As System.Windows.Forms.PictureBox
    Private NumericUpDownBorder1 As Composants.NumericUpDownBorder
End Class
