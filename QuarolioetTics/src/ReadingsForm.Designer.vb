Partial Class ReadingsForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private HP As System.Windows.Forms.Label
    Private HT As System.Windows.Forms.Label
    Private LP As System.Windows.Forms.Label
    Private LT As System.Windows.Forms.Label
    Private CP As System.Windows.Forms.Label
    Private CaolP As System.Windows.Forms.Label
    Private CaolT As System.Windows.Forms.Label
    Private TP As System.Windows.Forms.Label
    Private TT As System.Windows.Forms.Label
    Private FP As System.Windows.Forms.Label
    Private FT As System.Windows.Forms.Label

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private Sub InitializeComponent()
        Me.FT = New System.Windows.Forms.Label()
        Me.FP = New System.Windows.Forms.Label()
        Me.TP = New System.Windows.Forms.Label()
        Me.CP = New System.Windows.Forms.Label()
        Me.LP = New System.Windows.Forms.Label()
        Me.HP = New System.Windows.Forms.Label()
        Me.CaolT = New System.Windows.Forms.Label()
        Me.LT = New System.Windows.Forms.Label()
        Me.HT = New System.Windows.Forms.Label()
        Me.TT = New System.Windows.Forms.Label()
        Me.CaolP = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'FT
        '
        Me.FT.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FT.Location = New System.Drawing.Point(161, 177)
        Me.FT.Name = ResourceStrings.GetString(1875665438)
        Me.FT.Size = New System.Drawing.Size(71, 23)
        Me.FT.TabIndex = 37
        Me.FT.Text = ResourceStrings.GetString(1875665452)
        Me.FT.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FP
        '
        Me.FP.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FP.Location = New System.Drawing.Point(161, 147)
        Me.FP.Name = ResourceStrings.GetString(1875665512)
        Me.FP.Size = New System.Drawing.Size(71, 23)
        Me.FP.TabIndex = 35
        Me.FP.Text = ResourceStrings.GetString(1875665630)
        Me.FP.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TP
        '
        Me.TP.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TP.Location = New System.Drawing.Point(161, 117)
        Me.TP.Name = ResourceStrings.GetString(1875665594)
        Me.TP.Size = New System.Drawing.Size(71, 23)
        Me.TP.TabIndex = 33
        Me.TP.Text = ResourceStrings.GetString(1875665630)
        Me.TP.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CP
        '
        Me.CP.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CP.Location = New System.Drawing.Point(161, 87)
        Me.CP.Name = ResourceStrings.GetString(1875665536)
        Me.CP.Size = New System.Drawing.Size(71, 23)
        Me.CP.TabIndex = 31
        Me.CP.Text = ResourceStrings.GetString(1875665630)
        Me.CP.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LP
        '
        Me.LP.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LP.Location = New System.Drawing.Point(161, 59)
        Me.LP.Name = ResourceStrings.GetString(1875665615)
        Me.LP.Size = New System.Drawing.Size(71, 23)
        Me.LP.TabIndex = 29
        Me.LP.Text = ResourceStrings.GetString(1875665630)
        Me.LP.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HP
        '
        Me.HP.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 14.25!)
        Me.HP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HP.Location = New System.Drawing.Point(19, 17)
        Me.HP.Name = ResourceStrings.GetString(1875661408)
        Me.HP.Size = New System.Drawing.Size(100, 23)
        Me.HP.TabIndex = 27
        Me.HP.Text = ResourceStrings.GetString(1875665725)
        '
        'CaolT
        '
        Me.CaolT.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaolT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CaolT.Location = New System.Drawing.Point(39, 177)
        Me.CaolT.Name = ResourceStrings.GetString(1875661463)
        Me.CaolT.Size = New System.Drawing.Size(125, 23)
        Me.CaolT.TabIndex = 26
        Me.CaolT.Text = ResourceStrings.GetString(1875665700)
        '
        'LT
        '
        Me.LT.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LT.Location = New System.Drawing.Point(39, 147)
        Me.LT.Name = ResourceStrings.GetString(1875661181)
        Me.LT.Size = New System.Drawing.Size(116, 23)
        Me.LT.TabIndex = 25
        Me.LT.Text = ResourceStrings.GetString(1875665677)
        '
        'HT
        '
        Me.HT.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HT.Location = New System.Drawing.Point(39, 117)
        Me.HT.Name = ResourceStrings.GetString(1875661143)
        Me.HT.Size = New System.Drawing.Size(101, 23)
        Me.HT.TabIndex = 24
        Me.HT.Text = ResourceStrings.GetString(1875665786)
        '
        'TT
        '
        Me.TT.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TT.Location = New System.Drawing.Point(39, 87)
        Me.TT.Name = ResourceStrings.GetString(1875661825)
        Me.TT.Size = New System.Drawing.Size(116, 23)
        Me.TT.TabIndex = 23
        Me.TT.Text = ResourceStrings.GetString(1875665757)
        '
        'CaolP
        '
        Me.CaolP.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaolP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CaolP.Location = New System.Drawing.Point(39, 59)
        Me.CaolP.Name = ResourceStrings.GetString(1875662002)
        Me.CaolP.Size = New System.Drawing.Size(90, 23)
        Me.CaolP.TabIndex = 22
        Me.CaolP.Text = ResourceStrings.GetString(1875665737)
        '
        'ReadingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(271, 228)
        Me.Controls.Add(Me.FT)
        Me.Controls.Add(Me.FP)
        Me.Controls.Add(Me.TP)
        Me.Controls.Add(Me.CP)
        Me.Controls.Add(Me.LP)
        Me.Controls.Add(Me.HP)
        Me.Controls.Add(Me.CaolT)
        Me.Controls.Add(Me.LT)
        Me.Controls.Add(Me.HT)
        Me.Controls.Add(Me.TT)
        Me.Controls.Add(Me.CaolP)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(277, 252)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(277, 252)
        Me.Name = ResourceStrings.GetString(1875679474)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(1875665725)
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.RefreshValues)
        Me.ResumeLayout(False)

    End Sub
End Class
