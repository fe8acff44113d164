Partial Class DateRangeForm2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeForm2))
        Me.dtpA = New System.Windows.Forms.DateTimePicker()
        Me.dtpDe = New System.Windows.Forms.DateTimePicker()
        Me.pbValider = New System.Windows.Forms.PictureBox()
        Me.lblA = New System.Windows.Forms.Label()
        Me.lblDe = New System.Windows.Forms.Label()
        CType(Me.pbValider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpA
        '
        Me.dtpA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpA.Location = New System.Drawing.Point(62, 25)
        Me.dtpA.Name = "dtpA"
        Me.dtpA.Size = New System.Drawing.Size(78, 20)
        Me.dtpA.TabIndex = 0
        '
        'dtpDe
        '
        Me.dtpDe.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDe.Location = New System.Drawing.Point(190, 25)
        Me.dtpDe.Name = "dtpDe"
        Me.dtpDe.Size = New System.Drawing.Size(84, 20)
        Me.dtpDe.TabIndex = 1
        '
        'pbValider
        '
        Me.pbValider.BackColor = System.Drawing.Color.Transparent
        Me.pbValider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbValider.Image = CType(resources.GetObject("pbValider.Image"), System.Drawing.Image)
        Me.pbValider.Location = New System.Drawing.Point(135, 67)
        Me.pbValider.Name = "pbValider"
        Me.pbValider.Size = New System.Drawing.Size(42, 42)
        Me.pbValider.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbValider.TabIndex = 2
        Me.pbValider.TabStop = False
        AddHandler Me.pbValider.Click, AddressOf Me.ConfirmSelection
        '
        'lblA
        '
        Me.lblA.Font = New System.Drawing.Font("Sitka Small", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.ForeColor = System.Drawing.Color.Black
        Me.lblA.Location = New System.Drawing.Point(29, 26)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(27, 23)
        Me.lblA.TabIndex = 3
        Me.lblA.Text = "de"
        '
        'lblDe
        '
        Me.lblDe.Font = New System.Drawing.Font("Sitka Small", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDe.ForeColor = System.Drawing.Color.Black
        Me.lblDe.Location = New System.Drawing.Point(152, 26)
        Me.lblDe.Name = "lblDe"
        Me.lblDe.Size = New System.Drawing.Size(25, 23)
        Me.lblDe.TabIndex = 4
        Me.lblDe.Text = "à"
        '
        'DateRangeForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(314, 121)
        Me.Controls.Add(Me.lblDe)
        Me.Controls.Add(Me.lblA)
        Me.Controls.Add(Me.pbValider)
        Me.Controls.Add(Me.dtpDe)
        Me.Controls.Add(Me.dtpA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "DateRangeForm2"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajouter repas"
        AddHandler Me.Load, AddressOf Me.SetDefaultDates
        CType(Me.pbValider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private lblDe As System.Windows.Forms.Label
    Private lblA As System.Windows.Forms.Label
    Private pbValider As System.Windows.Forms.PictureBox
    Private dtpDe As System.Windows.Forms.DateTimePicker
    Private dtpA As System.Windows.Forms.DateTimePicker
End Class
