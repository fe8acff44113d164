Partial Class DateShiftDialog
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private PictureBox3 As System.Windows.Forms.PictureBox
    Private Label5 As System.Windows.Forms.Label
    Private dtpDateDebutPublic As System.Windows.Forms.DateTimePicker
    Private cbxDureePublic As Composants.ComboBoxBorder
    Private Label4 As System.Windows.Forms.Label
    Private GroupBox1 As System.Windows.Forms.GroupBox

    ' désactivation des ressources 
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing AndAlso Not Me.components Is Nothing) Then
            Me.components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateShiftDialog))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbxDureePublic = New Composants.ComboBoxBorder()
        Me.dtpDateDebutPublic = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbxDureePublic)
        Me.GroupBox1.Controls.Add(Me.dtpDateDebutPublic)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 95)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(18, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Durée :"
        '
        'cbxDureePublic
        '
        Me.cbxDureePublic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDureePublic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxDureePublic.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDureePublic.ForeColor = System.Drawing.Color.Black
        Me.cbxDureePublic.FormattingEnabled = True
        Me.cbxDureePublic.Items.AddRange(New Object() {"1j", "2j", "3J", "7j", "10j", "14j", "1 Semaine", "2 Semaines", "3 Semaines", "1 Mois", "2 Mois", "6 mois", "1 An", "2 ans", "indéfini"})
        Me.cbxDureePublic.Location = New System.Drawing.Point(110, 19)
        Me.cbxDureePublic.Name = "cbxDureePublic"
        Me.cbxDureePublic.Size = New System.Drawing.Size(97, 23)
        Me.cbxDureePublic.TabIndex = 6
        '
        'dtpDateDebutPublic
        '
        Me.dtpDateDebutPublic.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpDateDebutPublic.CustomFormat = "dd/MM/yyyy"
        Me.dtpDateDebutPublic.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateDebutPublic.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDateDebutPublic.Location = New System.Drawing.Point(110, 59)
        Me.dtpDateDebutPublic.Name = "dtpDateDebutPublic"
        Me.dtpDateDebutPublic.Size = New System.Drawing.Size(97, 21)
        Me.dtpDateDebutPublic.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(21, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 23)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Début :"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(110, 122)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(34, 36)
        Me.PictureBox3.TabIndex = 12
        Me.PictureBox3.TabStop = False
        AddHandler Me.PictureBox3.Click, AddressOf Me.ApplyDateShift
        '
        'DateShiftDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(252, 164)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "bv"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Program"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
