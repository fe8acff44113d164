Partial Class DateRangeDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeDialog))
        Me.desDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.aDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.AjouterButtonPeriode = New System.Windows.Forms.PictureBox()
        Me.auLabel = New System.Windows.Forms.Label()
        Me.desLabel = New System.Windows.Forms.Label()
        Me.groupBox1.SuspendLayout()
        CType(Me.AjouterButtonPeriode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'desDateTimePicker
        '
        Me.desDateTimePicker.CalendarForeColor = System.Drawing.Color.Black
        Me.desDateTimePicker.CustomFormat = "d MMMM yyyy"
        Me.desDateTimePicker.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.desDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.desDateTimePicker.Location = New System.Drawing.Point(127, 22)
        Me.desDateTimePicker.Name = "desDateTimePicker"
        Me.desDateTimePicker.Size = New System.Drawing.Size(97, 21)
        Me.desDateTimePicker.TabIndex = 9
        '
        'aDateTimePicker
        '
        Me.aDateTimePicker.CalendarForeColor = System.Drawing.Color.Black
        Me.aDateTimePicker.CustomFormat = "d MMMM yyyy"
        Me.aDateTimePicker.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.aDateTimePicker.Location = New System.Drawing.Point(126, 61)
        Me.aDateTimePicker.Name = "aDateTimePicker"
        Me.aDateTimePicker.Size = New System.Drawing.Size(97, 21)
        Me.aDateTimePicker.TabIndex = 10
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.AjouterButtonPeriode)
        Me.groupBox1.Controls.Add(Me.auLabel)
        Me.groupBox1.Controls.Add(Me.desLabel)
        Me.groupBox1.Controls.Add(Me.desDateTimePicker)
        Me.groupBox1.Controls.Add(Me.aDateTimePicker)
        Me.groupBox1.Location = New System.Drawing.Point(12, 8)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(252, 144)
        Me.groupBox1.TabIndex = 11
        Me.groupBox1.TabStop = False
        '
        'AjouterButtonPeriode
        '
        Me.AjouterButtonPeriode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AjouterButtonPeriode.Image = CType(resources.GetObject("AjouterButtonPeriode.Image"), System.Drawing.Image)
        Me.AjouterButtonPeriode.Location = New System.Drawing.Point(105, 93)
        Me.AjouterButtonPeriode.Name = "AjouterButtonPeriode"
        Me.AjouterButtonPeriode.Size = New System.Drawing.Size(42, 42)
        Me.AjouterButtonPeriode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.AjouterButtonPeriode.TabIndex = 13
        Me.AjouterButtonPeriode.TabStop = False
        '
        'auLabel
        '
        Me.auLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.auLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.auLabel.Location = New System.Drawing.Point(16, 60)
        Me.auLabel.Name = "auLabel"
        Me.auLabel.Size = New System.Drawing.Size(81, 23)
        Me.auLabel.TabIndex = 12
        Me.auLabel.Text = "  Au"
        Me.auLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'desLabel
        '
        Me.desLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.desLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.desLabel.Location = New System.Drawing.Point(19, 21)
        Me.desLabel.Name = "desLabel"
        Me.desLabel.Size = New System.Drawing.Size(95, 23)
        Me.desLabel.TabIndex = 11
        Me.desLabel.Text = "   Du"
        Me.desLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateRangeDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(277, 164)
        Me.Controls.Add(Me.groupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DateRangeDialog"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choisir la date de ...."
        Me.groupBox1.ResumeLayout(False)
        CType(Me.AjouterButtonPeriode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents desDateTimePicker As System.Windows.Forms.DateTimePicker
    Private WithEvents aDateTimePicker As System.Windows.Forms.DateTimePicker
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents AjouterButtonPeriode As System.Windows.Forms.PictureBox
    Private WithEvents auLabel As System.Windows.Forms.Label
    Private WithEvents desLabel As System.Windows.Forms.Label
End Class
