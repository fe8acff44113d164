<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppPaths
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private supportButton As System.Windows.Forms.Button
    Private passwordButton As System.Windows.Forms.Button
    Private editionLabel As System.Windows.Forms.Label
    Private titleLabel As System.Windows.Forms.Label
    Private toolTip1 As System.Windows.Forms.ToolTip
    Private imageList1 As System.Windows.Forms.ImageList
    Private helpProvider1 As System.Windows.Forms.HelpProvider
    Private WithEvents linkLabel1 As System.Windows.Forms.LinkLabel
    Private WithEvents comboBox1 As Composants.ComboBoxBorder
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents button3 As System.Windows.Forms.Button
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents button1 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
            SetStyle(ControlStyles.DoubleBuffer, True)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppPaths))
        Me.linkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.comboBox1 = New Composants.ComboBoxBorder()
        Me.label1 = New System.Windows.Forms.Label()
        Me.button3 = New System.Windows.Forms.Button()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.button2 = New System.Windows.Forms.Button()
        Me.button1 = New System.Windows.Forms.Button()
        Me.helpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.passwordButton = New System.Windows.Forms.Button()
        Me.supportButton = New System.Windows.Forms.Button()
        Me.titleLabel = New System.Windows.Forms.Label()
        Me.editionLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'linkLabel1
        '
        Me.linkLabel1.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.linkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.linkLabel1.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.linkLabel1.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.linkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.linkLabel1.Location = New System.Drawing.Point(202, 283)
        Me.linkLabel1.Name = ResourceStrings.GetString(1875658789)
        Me.linkLabel1.Size = New System.Drawing.Size(123, 23)
        Me.linkLabel1.TabIndex = 16
        Me.linkLabel1.TabStop = True
        Me.linkLabel1.Text = ResourceStrings.GetString(1875642705)
        Me.toolTip1.SetToolTip(Me.linkLabel1, ResourceStrings.GetString(1875642739))
        Me.linkLabel1.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        '
        'comboBox1
        '
        Me.comboBox1.BackColor = System.Drawing.Color.White
        Me.comboBox1.BorderColor = System.Drawing.Color.Gainsboro
        Me.comboBox1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.comboBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.comboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboBox1.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboBox1.ForeColor = System.Drawing.Color.Gray
        Me.comboBox1.Location = New System.Drawing.Point(187, 163)
        Me.comboBox1.Name = ResourceStrings.GetString(1875661986)
        Me.comboBox1.Size = New System.Drawing.Size(121, 25)
        Me.comboBox1.Sorted = True
        Me.comboBox1.TabIndex = 15
        AddHandler Me.comboBox1.SelectedIndexChanged, AddressOf Me.comboBox1_SelectedIndexChanged
        '
        'label1
        '
        Me.label1.BackColor = System.Drawing.Color.Transparent
        Me.label1.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.Gray
        Me.label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label1.Location = New System.Drawing.Point(173, 137)
        Me.label1.Name = ResourceStrings.GetString(1875658934)
        Me.label1.Size = New System.Drawing.Size(185, 23)
        Me.label1.TabIndex = 14
        Me.label1.Text = ResourceStrings.GetString(1875642678)
        '
        'button3
        '
        Me.button3.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.button3.FlatAppearance.BorderSize = 0
        Me.button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button3.Image = CType(resources.GetObject(ResourceStrings.GetString(1875642586)), System.Drawing.Image)
        Me.button3.Location = New System.Drawing.Point(314, 164)
        Me.button3.Name = ResourceStrings.GetString(1875672079)
        Me.button3.Size = New System.Drawing.Size(23, 21)
        Me.button3.TabIndex = 12
        Me.toolTip1.SetToolTip(Me.button3, ResourceStrings.GetString(1875642606))
        Me.button3.UseVisualStyleBackColor = True
        AddHandler Me.button3.Click, AddressOf Me.button3_Click
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject(ResourceStrings.GetString(1875642504)), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, ResourceStrings.GetString(1875642533))
        '
        'button2
        '
        Me.button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.button2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button2.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button2.ForeColor = System.Drawing.Color.White
        Me.button2.Image = CType(resources.GetObject(ResourceStrings.GetString(1875641000)), System.Drawing.Image)
        Me.button2.Location = New System.Drawing.Point(295, 218)
        Me.button2.Name = ResourceStrings.GetString(1875669200)
        Me.button2.Size = New System.Drawing.Size(176, 42)
        Me.button2.TabIndex = 11
        Me.button2.Text = ResourceStrings.GetString(1875642554)
        Me.button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.button2.UseVisualStyleBackColor = False
        AddHandler Me.button2.Click, AddressOf Me.button2_Click
        '
        'button1
        '
        Me.button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.button1.Enabled = False
        Me.button1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button1.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button1.ForeColor = System.Drawing.Color.White
        Me.button1.Image = CType(resources.GetObject(ResourceStrings.GetString(1875663942)), System.Drawing.Image)
        Me.button1.Location = New System.Drawing.Point(48, 218)
        Me.button1.Name = ResourceStrings.GetString(1875663962)
        Me.button1.Size = New System.Drawing.Size(185, 42)
        Me.button1.TabIndex = 10
        Me.button1.Text = ResourceStrings.GetString(1875642454)
        Me.button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.button1.UseVisualStyleBackColor = False
        '
        'passwordButton
        '
        Me.passwordButton.BackColor = System.Drawing.Color.Transparent
        Me.passwordButton.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.passwordButton.FlatAppearance.BorderSize = 0
        Me.passwordButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.passwordButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.passwordButton.Image = CType(resources.GetObject(ResourceStrings.GetString(1875642481)), System.Drawing.Image)
        Me.passwordButton.Location = New System.Drawing.Point(465, 2)
        Me.passwordButton.Name = ResourceStrings.GetString(1875672341)
        Me.passwordButton.Size = New System.Drawing.Size(46, 46)
        Me.passwordButton.TabIndex = 23
        Me.passwordButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.toolTip1.SetToolTip(Me.passwordButton, ResourceStrings.GetString(1875642373))
        Me.passwordButton.UseVisualStyleBackColor = False
        AddHandler Me.passwordButton.Click, AddressOf Me.passwordButton_Click
        '
        'supportButton
        '
        Me.supportButton.BackColor = System.Drawing.Color.Transparent
        Me.supportButton.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.supportButton.FlatAppearance.BorderSize = 0
        Me.supportButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.supportButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.supportButton.Image = CType(resources.GetObject(ResourceStrings.GetString(1875642411)), System.Drawing.Image)
        Me.supportButton.Location = New System.Drawing.Point(2, 2)
        Me.supportButton.Name = ResourceStrings.GetString(1875672359)
        Me.supportButton.Size = New System.Drawing.Size(46, 46)
        Me.supportButton.TabIndex = 24
        Me.supportButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.toolTip1.SetToolTip(Me.supportButton, ResourceStrings.GetString(1875642431))
        Me.supportButton.UseVisualStyleBackColor = False
        AddHandler Me.supportButton.Click, AddressOf Me.supportButton_Click
        '
        'titleLabel
        '
        Me.titleLabel.BackColor = System.Drawing.Color.Transparent
        Me.titleLabel.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.titleLabel.Location = New System.Drawing.Point(128, 23)
        Me.titleLabel.Name = ResourceStrings.GetString(1875659286)
        Me.titleLabel.Size = New System.Drawing.Size(294, 55)
        Me.titleLabel.TabIndex = 21
        Me.titleLabel.Text = ResourceStrings.GetString(1875668932)
        '
        'editionLabel
        '
        Me.editionLabel.BackColor = System.Drawing.Color.Transparent
        Me.editionLabel.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editionLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.editionLabel.Location = New System.Drawing.Point(214, 70)
        Me.editionLabel.Name = ResourceStrings.GetString(1875662002)
        Me.editionLabel.Size = New System.Drawing.Size(98, 51)
        Me.editionLabel.TabIndex = 22
        Me.editionLabel.Text = ResourceStrings.GetString(1875643362)
        '
        'AppPaths
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(514, 304)
        Me.Controls.Add(Me.supportButton)
        Me.Controls.Add(Me.passwordButton)
        Me.Controls.Add(Me.editionLabel)
        Me.Controls.Add(Me.titleLabel)
        Me.Controls.Add(Me.linkLabel1)
        Me.Controls.Add(Me.comboBox1)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.button3)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.button1)
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Icon = CType(resources.GetObject(ResourceStrings.GetString(1875672728)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(530, 342)
        Me.MinimumSize = New System.Drawing.Size(530, 342)
        Me.Name = ResourceStrings.GetString(1875643369)
        Me.helpProvider1.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(1875662761)
        AddHandler Me.Load, AddressOf Me.AppPaths_Load
        Me.ResumeLayout(False)

    End Sub
End Class
