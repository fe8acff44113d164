Partial Friend NotInheritable Class StatisticsForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private label7 As System.Windows.Forms.Label
    Private label9 As System.Windows.Forms.Label
    Private label12 As System.Windows.Forms.Label
    Private label10 As System.Windows.Forms.Label
    Private panel2 As System.Windows.Forms.Panel
    Public _headlineValue As System.Windows.Forms.Label
    Private label14 As System.Windows.Forms.Label
    Private label8 As System.Windows.Forms.Label
    Private pie1 As Composants.Pie
    Private panel1 As System.Windows.Forms.Panel
    Private label1 As System.Windows.Forms.Label
    Private label2 As System.Windows.Forms.Label
    Private label3 As System.Windows.Forms.Label
    Private label4 As System.Windows.Forms.Label
    Private label5 As System.Windows.Forms.Label
    Private label6 As System.Windows.Forms.Label

    ''' <summary>
    ''' Required method for Designer support - do not modify 
    ''' </summary>
    Private Sub InitializeComponent()
        Me.label6 = New System.Windows.Forms.Label
        Me.label5 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.panel1 = New System.Windows.Forms.Panel
        Me.pie1 = New Composants.Pie
        Me.label8 = New System.Windows.Forms.Label
        Me.label14 = New System.Windows.Forms.Label
        Me._headlineValue = New System.Windows.Forms.Label
        Me.panel2 = New System.Windows.Forms.Panel
        Me.label10 = New System.Windows.Forms.Label
        Me.label12 = New System.Windows.Forms.Label
        Me.label9 = New System.Windows.Forms.Label
        Me.label7 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'label6
        '
        Me.label6.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(121, 91)
        Me.label6.Name = ResourceStrings.GetString(1875672295)
        Me.label6.Size = New System.Drawing.Size(84, 23)
        Me.label6.TabIndex = 71
        Me.label6.Text = ResourceStrings.GetString(1875660051)
        '
        'label5
        '
        Me.label5.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(121, 58)
        Me.label5.Name = ResourceStrings.GetString(1875670745)
        Me.label5.Size = New System.Drawing.Size(84, 23)
        Me.label5.TabIndex = 70
        Me.label5.Text = ResourceStrings.GetString(1875660157)
        '
        'label4
        '
        Me.label4.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(121, 26)
        Me.label4.Name = ResourceStrings.GetString(1875661500)
        Me.label4.Size = New System.Drawing.Size(84, 23)
        Me.label4.TabIndex = 69
        Me.label4.Text = ResourceStrings.GetString(1875660143)
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.label3.Location = New System.Drawing.Point(201, 89)
        Me.label3.Name = ResourceStrings.GetString(1875661398)
        Me.label3.Size = New System.Drawing.Size(69, 23)
        Me.label3.TabIndex = 68
        Me.label3.Text = ResourceStrings.GetString(1875648655)
        Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.label2.Location = New System.Drawing.Point(202, 56)
        Me.label2.Name = ResourceStrings.GetString(1875661408)
        Me.label2.Size = New System.Drawing.Size(69, 23)
        Me.label2.TabIndex = 67
        Me.label2.Text = ResourceStrings.GetString(1875648655)
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.label1.Location = New System.Drawing.Point(202, 24)
        Me.label1.Name = ResourceStrings.GetString(1875658934)
        Me.label1.Size = New System.Drawing.Size(69, 23)
        Me.label1.TabIndex = 66
        Me.label1.Text = ResourceStrings.GetString(1875648655)
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.panel1.Location = New System.Drawing.Point(113, 24)
        Me.panel1.Name = ResourceStrings.GetString(1875648661)
        Me.panel1.Size = New System.Drawing.Size(2, 94)
        Me.panel1.TabIndex = 65
        '
        'pie1
        '
        Me.pie1.Location = New System.Drawing.Point(293, 11)
        Me.pie1.Name = ResourceStrings.GetString(1875661489)
        Me.pie1.Size = New System.Drawing.Size(105, 105)
        Me.pie1.TabIndex = 64
        '
        'label8
        '
        Me.label8.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.ForeColor = System.Drawing.Color.DimGray
        Me.label8.Location = New System.Drawing.Point(478, 114)
        Me.label8.Name = ResourceStrings.GetString(1875659286)
        Me.label8.Size = New System.Drawing.Size(152, 13)
        Me.label8.TabIndex = 63
        Me.label8.Text = ResourceStrings.GetString(1875648678)
        '
        'label14
        '
        Me.label14.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 11.25!)
        Me.label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label14.Location = New System.Drawing.Point(27, 89)
        Me.label14.Name = ResourceStrings.GetString(1875662002)
        Me.label14.Size = New System.Drawing.Size(63, 23)
        Me.label14.TabIndex = 62
        Me.label14.Text = ResourceStrings.GetString(1875662618)
        Me.label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_headlineValue
        '
        Me._headlineValue.Font = New System.Drawing.Font(ResourceStrings.GetString(1875658766), 24.0!)
        Me._headlineValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me._headlineValue.Location = New System.Drawing.Point(14, 36)
        Me._headlineValue.Name = ResourceStrings.GetString(1875673006)
        Me._headlineValue.Size = New System.Drawing.Size(91, 41)
        Me._headlineValue.TabIndex = 61
        Me._headlineValue.Text = ResourceStrings.GetString(1875657140)
        Me._headlineValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.panel2.Location = New System.Drawing.Point(422, 24)
        Me.panel2.Name = ResourceStrings.GetString(1875663989)
        Me.panel2.Size = New System.Drawing.Size(2, 94)
        Me.panel2.TabIndex = 72
        '
        'label10
        '
        Me.label10.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(445, 58)
        Me.label10.Name = ResourceStrings.GetString(1875659372)
        Me.label10.Size = New System.Drawing.Size(94, 23)
        Me.label10.TabIndex = 76
        Me.label10.Text = ResourceStrings.GetString(1875648584)
        '
        'label12
        '
        Me.label12.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label12.Location = New System.Drawing.Point(445, 26)
        Me.label12.Name = ResourceStrings.GetString(1875661825)
        Me.label12.Size = New System.Drawing.Size(94, 23)
        Me.label12.TabIndex = 75
        Me.label12.Text = ResourceStrings.GetString(1875648610)
        '
        'label9
        '
        Me.label9.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.label9.Location = New System.Drawing.Point(532, 56)
        Me.label9.Name = ResourceStrings.GetString(1875661143)
        Me.label9.Size = New System.Drawing.Size(69, 23)
        Me.label9.TabIndex = 74
        Me.label9.Text = ResourceStrings.GetString(1875657140)
        Me.label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label7
        '
        Me.label7.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.label7.Location = New System.Drawing.Point(532, 24)
        Me.label7.Name = ResourceStrings.GetString(1875661181)
        Me.label7.Size = New System.Drawing.Size(69, 23)
        Me.label7.TabIndex = 73
        Me.label7.Text = ResourceStrings.GetString(1875648655)
        Me.label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatisticsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(617, 132)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.pie1)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me._headlineValue)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = ResourceStrings.GetString(1875648631)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(1875648529)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
