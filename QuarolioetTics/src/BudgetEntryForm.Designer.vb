Partial Friend NotInheritable Class BudgetEntryForm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public Shared RateInput As Composants.NumericUpDownBorder
    Private labelIndGly As System.Windows.Forms.Label
    Private labelTitle As System.Windows.Forms.Label
    Private linkAlimName As System.Windows.Forms.LinkLabel
    Private labelInitUnit As System.Windows.Forms.Label
    Private labelGluInit2 As System.Windows.Forms.Label
    Private labelLipInit2 As System.Windows.Forms.Label
    Private pieCommon As Composants.Pie
    Private labelSoustitle2 As System.Windows.Forms.Label
    Private Label3 As System.Windows.Forms.Label
    Private labelSoustitle As System.Windows.Forms.Label
    Private labelInitGroup As System.Windows.Forms.Label
    Public Shared ThirdShareInput As Composants.NumericUpDownBorder
    Public Shared SecondShareInput As Composants.NumericUpDownBorder
    Public Shared FirstShareInput As Composants.NumericUpDownBorder
    Private labelProtInit2 As System.Windows.Forms.Label
    Friend SettingsIcon As System.Windows.Forms.PictureBox
    Public Shared CategoryComboBox As Composants.ComboBoxBorder
    Public Shared NameTextBox As Composants.TextBoxBorder
    Private Label4 As System.Windows.Forms.Label
    Private Label5 As System.Windows.Forms.Label
    Private Label6 As System.Windows.Forms.Label
    Public Shared AmountInput As Composants.NumericUpDownBorder
    Private imgSuppr As System.Windows.Forms.PictureBox
    Private linkSuppr As System.Windows.Forms.LinkLabel

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BudgetEntryForm))
        Me.linkSuppr = New System.Windows.Forms.LinkLabel
        Me.imgSuppr = New System.Windows.Forms.PictureBox
        AmountInput = New Composants.NumericUpDownBorder
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        NameTextBox = New Composants.TextBoxBorder
        CategoryComboBox = New Composants.ComboBoxBorder
        Me.SettingsIcon = New System.Windows.Forms.PictureBox
        Me.labelProtInit2 = New System.Windows.Forms.Label
        FirstShareInput = New Composants.NumericUpDownBorder
        SecondShareInput = New Composants.NumericUpDownBorder
        ThirdShareInput = New Composants.NumericUpDownBorder
        Me.labelInitGroup = New System.Windows.Forms.Label
        Me.labelSoustitle = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.labelSoustitle2 = New System.Windows.Forms.Label
        Me.pieCommon = New Composants.Pie
        Me.labelLipInit2 = New System.Windows.Forms.Label
        Me.labelGluInit2 = New System.Windows.Forms.Label
        Me.labelInitUnit = New System.Windows.Forms.Label
        Me.linkAlimName = New System.Windows.Forms.LinkLabel
        Me.labelTitle = New System.Windows.Forms.Label
        Me.labelIndGly = New System.Windows.Forms.Label
        RateInput = New Composants.NumericUpDownBorder
        CType(Me.imgSuppr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(AmountInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(FirstShareInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SecondShareInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ThirdShareInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RateInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'linkSuppr
        '
        Me.linkSuppr.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkSuppr.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.linkSuppr.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.linkSuppr.Location = New System.Drawing.Point(270, 405)
        Me.linkSuppr.Name = ResourceStrings.GetString(1875658789)
        Me.linkSuppr.Size = New System.Drawing.Size(139, 17)
        Me.linkSuppr.TabIndex = 11
        Me.linkSuppr.TabStop = True
        Me.linkSuppr.Text = ResourceStrings.GetString(1875660846)
        AddHandler Me.linkSuppr.LinkClicked, AddressOf Me.OpenHistory
        '
        'imgSuppr
        '
        Me.imgSuppr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgSuppr.Image = CType(resources.GetObject(ResourceStrings.GetString(1875662505)), System.Drawing.Image)
        Me.imgSuppr.Location = New System.Drawing.Point(194, 380)
        Me.imgSuppr.Name = ResourceStrings.GetString(1875662401)
        Me.imgSuppr.Size = New System.Drawing.Size(32, 32)
        Me.imgSuppr.TabIndex = 29
        Me.imgSuppr.TabStop = False
        AddHandler Me.imgSuppr.Click, AddressOf Me.SaveEntry
        '
        'AmountInput
        '
        AmountInput.BorderColor = System.Drawing.Color.Gainsboro
        AmountInput.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        AmountInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        AmountInput.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        AmountInput.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AmountInput.ForeColor = System.Drawing.Color.Black
        AmountInput.Location = New System.Drawing.Point(209, 123)
        AmountInput.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        AmountInput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        AmountInput.Name = ResourceStrings.GetString(1875661768)
        AmountInput.Size = New System.Drawing.Size(92, 21)
        AmountInput.TabIndex = 4
        AmountInput.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(43, 328)
        Me.Label6.Name = ResourceStrings.GetString(1875661795)
        Me.Label6.Size = New System.Drawing.Size(164, 21)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = ResourceStrings.GetString(1875661805)
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(28, 124)
        Me.Label5.Name = ResourceStrings.GetString(1875662538)
        Me.Label5.Size = New System.Drawing.Size(145, 23)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = ResourceStrings.GetString(1875661708)
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(28, 25)
        Me.Label4.Name = ResourceStrings.GetString(1875662579)
        Me.Label4.Size = New System.Drawing.Size(145, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = ResourceStrings.GetString(1875661738)
        '
        'NameTextBox
        '
        NameTextBox.BorderColor = System.Drawing.Color.Gainsboro
        NameTextBox.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        NameTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        NameTextBox.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        NameTextBox.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 8.25!)
        NameTextBox.ForeColor = System.Drawing.Color.Black
        NameTextBox.Location = New System.Drawing.Point(209, 22)
        NameTextBox.Name = ResourceStrings.GetString(1875661164)
        NameTextBox.Size = New System.Drawing.Size(143, 21)
        NameTextBox.TabIndex = 2
        '
        'CategoryComboBox
        '
        CategoryComboBox.BorderColor = System.Drawing.Color.Gainsboro
        CategoryComboBox.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        CategoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CategoryComboBox.DropDownWidth = 300
        CategoryComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CategoryComboBox.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CategoryComboBox.ForeColor = System.Drawing.Color.Black
        CategoryComboBox.FormattingEnabled = True
        CategoryComboBox.Location = New System.Drawing.Point(224, 326)
        CategoryComboBox.Name = ResourceStrings.GetString(1875661632)
        CategoryComboBox.Size = New System.Drawing.Size(143, 23)
        CategoryComboBox.Sorted = True
        CategoryComboBox.TabIndex = 10
        '
        'SettingsIcon
        '
        Me.SettingsIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SettingsIcon.Image = CType(resources.GetObject(ResourceStrings.GetString(1875661656)), System.Drawing.Image)
        Me.SettingsIcon.Location = New System.Drawing.Point(376, 12)
        Me.SettingsIcon.Name = ResourceStrings.GetString(1875661680)
        Me.SettingsIcon.Size = New System.Drawing.Size(24, 24)
        Me.SettingsIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SettingsIcon.TabIndex = 44
        Me.SettingsIcon.TabStop = False
        AddHandler Me.SettingsIcon.Click, AddressOf Me.OpenSettings
        '
        'labelProtInit2
        '
        Me.labelProtInit2.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelProtInit2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labelProtInit2.Location = New System.Drawing.Point(316, 124)
        Me.labelProtInit2.Name = ResourceStrings.GetString(1875658934)
        Me.labelProtInit2.Size = New System.Drawing.Size(45, 23)
        Me.labelProtInit2.TabIndex = 5
        Me.labelProtInit2.Text = ResourceStrings.GetString(1875662618)
        '
        'FirstShareInput
        '
        FirstShareInput.BorderColor = System.Drawing.Color.Gainsboro
        FirstShareInput.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        FirstShareInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        FirstShareInput.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        FirstShareInput.DecimalPlaces = 2
        FirstShareInput.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FirstShareInput.ForeColor = System.Drawing.Color.Black
        FirstShareInput.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        FirstShareInput.Location = New System.Drawing.Point(135, 174)
        FirstShareInput.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        FirstShareInput.Name = ResourceStrings.GetString(1875661574)
        FirstShareInput.Size = New System.Drawing.Size(62, 21)
        FirstShareInput.TabIndex = 7
        FirstShareInput.Value = New Decimal(New Integer() {1, 0, 0, 0})
        AddHandler FirstShareInput.ValueChanged, AddressOf Me.OnFirstShareChanged
        AddHandler FirstShareInput.KeyDown, AddressOf Me.FirstShareKeyDown
        '
        'SecondShareInput
        '
        SecondShareInput.BorderColor = System.Drawing.Color.Gainsboro
        SecondShareInput.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        SecondShareInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        SecondShareInput.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        SecondShareInput.DecimalPlaces = 2
        SecondShareInput.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SecondShareInput.ForeColor = System.Drawing.Color.Black
        SecondShareInput.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        SecondShareInput.Location = New System.Drawing.Point(135, 219)
        SecondShareInput.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        SecondShareInput.Name = ResourceStrings.GetString(1875661598)
        SecondShareInput.Size = New System.Drawing.Size(62, 21)
        SecondShareInput.TabIndex = 8
        SecondShareInput.Value = New Decimal(New Integer() {1, 0, 0, 0})
        AddHandler SecondShareInput.ValueChanged, AddressOf Me.OnSecondShareChanged
        AddHandler SecondShareInput.KeyDown, AddressOf Me.SecondShareKeyDown
        '
        'ThirdShareInput
        '
        ThirdShareInput.BorderColor = System.Drawing.Color.Gainsboro
        ThirdShareInput.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        ThirdShareInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ThirdShareInput.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        ThirdShareInput.DecimalPlaces = 2
        ThirdShareInput.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ThirdShareInput.ForeColor = System.Drawing.Color.Black
        ThirdShareInput.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        ThirdShareInput.Location = New System.Drawing.Point(135, 268)
        ThirdShareInput.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        ThirdShareInput.Name = ResourceStrings.GetString(1875661617)
        ThirdShareInput.Size = New System.Drawing.Size(62, 21)
        ThirdShareInput.TabIndex = 9
        ThirdShareInput.Value = New Decimal(New Integer() {1, 0, 0, 0})
        AddHandler ThirdShareInput.ValueChanged, AddressOf Me.OnThirdShareChanged
        AddHandler ThirdShareInput.KeyDown, AddressOf Me.ThirdShareKeyDown
        '
        'labelInitGroup
        '
        Me.labelInitGroup.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!)
        Me.labelInitGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labelInitGroup.Location = New System.Drawing.Point(28, 174)
        Me.labelInitGroup.Name = ResourceStrings.GetString(1875659286)
        Me.labelInitGroup.Size = New System.Drawing.Size(88, 25)
        Me.labelInitGroup.TabIndex = 49
        Me.labelInitGroup.Text = ResourceStrings.GetString(1875661515)
        '
        'labelSoustitle
        '
        Me.labelSoustitle.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!)
        Me.labelSoustitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labelSoustitle.Location = New System.Drawing.Point(28, 219)
        Me.labelSoustitle.Name = ResourceStrings.GetString(1875661825)
        Me.labelSoustitle.Size = New System.Drawing.Size(94, 26)
        Me.labelSoustitle.TabIndex = 51
        Me.labelSoustitle.Text = ResourceStrings.GetString(1875661529)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(5, 408)
        Me.Label3.Name = ResourceStrings.GetString(1875661143)
        Me.Label3.Size = New System.Drawing.Size(166, 17)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = ResourceStrings.GetString(1875661551)
        '
        'labelSoustitle2
        '
        Me.labelSoustitle2.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!)
        Me.labelSoustitle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labelSoustitle2.Location = New System.Drawing.Point(28, 268)
        Me.labelSoustitle2.Name = ResourceStrings.GetString(1875661463)
        Me.labelSoustitle2.Size = New System.Drawing.Size(80, 19)
        Me.labelSoustitle2.TabIndex = 53
        Me.labelSoustitle2.Text = ResourceStrings.GetString(1875661472)
        '
        'pieCommon
        '
        Me.pieCommon.Location = New System.Drawing.Point(260, 158)
        Me.pieCommon.Name = ResourceStrings.GetString(1875661489)
        Me.pieCommon.Size = New System.Drawing.Size(140, 140)
        Me.pieCommon.TabIndex = 55
        '
        'labelLipInit2
        '
        Me.labelLipInit2.Font = New System.Drawing.Font(ResourceStrings.GetString(1875658766), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelLipInit2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labelLipInit2.Location = New System.Drawing.Point(215, 268)
        Me.labelLipInit2.Name = ResourceStrings.GetString(1875661500)
        Me.labelLipInit2.Size = New System.Drawing.Size(19, 21)
        Me.labelLipInit2.TabIndex = 55
        Me.labelLipInit2.Text = ResourceStrings.GetString(1875661390)
        '
        'labelGluInit2
        '
        Me.labelGluInit2.Font = New System.Drawing.Font(ResourceStrings.GetString(1875658766), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelGluInit2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labelGluInit2.Location = New System.Drawing.Point(215, 219)
        Me.labelGluInit2.Name = ResourceStrings.GetString(1875661398)
        Me.labelGluInit2.Size = New System.Drawing.Size(19, 21)
        Me.labelGluInit2.TabIndex = 53
        Me.labelGluInit2.Text = ResourceStrings.GetString(1875661390)
        '
        'labelInitUnit
        '
        Me.labelInitUnit.Font = New System.Drawing.Font(ResourceStrings.GetString(1875658766), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelInitUnit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labelInitUnit.Location = New System.Drawing.Point(215, 174)
        Me.labelInitUnit.Name = ResourceStrings.GetString(1875661408)
        Me.labelInitUnit.Size = New System.Drawing.Size(19, 21)
        Me.labelInitUnit.TabIndex = 51
        Me.labelInitUnit.Text = ResourceStrings.GetString(1875661390)
        '
        'linkAlimName
        '
        Me.linkAlimName.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkAlimName.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.linkAlimName.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.linkAlimName.Location = New System.Drawing.Point(208, 43)
        Me.linkAlimName.Name = ResourceStrings.GetString(1875661421)
        Me.linkAlimName.Size = New System.Drawing.Size(139, 17)
        Me.linkAlimName.TabIndex = 60
        Me.linkAlimName.TabStop = True
        Me.linkAlimName.Text = ResourceStrings.GetString(1875661314)
        AddHandler Me.linkAlimName.LinkClicked, AddressOf Me.OpenAbout
        '
        'labelTitle
        '
        Me.labelTitle.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labelTitle.Location = New System.Drawing.Point(316, 77)
        Me.labelTitle.Name = ResourceStrings.GetString(1875659372)
        Me.labelTitle.Size = New System.Drawing.Size(63, 23)
        Me.labelTitle.TabIndex = 63
        Me.labelTitle.Text = ResourceStrings.GetString(1875661341)
        '
        'labelIndGly
        '
        Me.labelIndGly.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelIndGly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labelIndGly.Location = New System.Drawing.Point(28, 78)
        Me.labelIndGly.Name = ResourceStrings.GetString(1875662002)
        Me.labelIndGly.Size = New System.Drawing.Size(145, 23)
        Me.labelIndGly.TabIndex = 62
        Me.labelIndGly.Text = ResourceStrings.GetString(1875661359)
        '
        'RateInput
        '
        RateInput.BorderColor = System.Drawing.Color.Gainsboro
        RateInput.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        RateInput.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        RateInput.DecimalPlaces = 1
        RateInput.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RateInput.ForeColor = System.Drawing.Color.Black
        RateInput.Location = New System.Drawing.Point(208, 75)
        RateInput.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        RateInput.Name = ResourceStrings.GetString(1875664327)
        RateInput.Size = New System.Drawing.Size(93, 21)
        RateInput.TabIndex = 61
        AddHandler RateInput.KeyDown, AddressOf Me.RateKeyDown
        '
        'BudgetEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(422, 430)
        Me.Controls.Add(Me.labelLipInit2)
        Me.Controls.Add(Me.labelGluInit2)
        Me.Controls.Add(ThirdShareInput)
        Me.Controls.Add(Me.labelSoustitle2)
        Me.Controls.Add(Me.labelInitUnit)
        Me.Controls.Add(Me.labelSoustitle)
        Me.Controls.Add(SecondShareInput)
        Me.Controls.Add(Me.labelTitle)
        Me.Controls.Add(Me.labelInitGroup)
        Me.Controls.Add(FirstShareInput)
        Me.Controls.Add(Me.labelIndGly)
        Me.Controls.Add(RateInput)
        Me.Controls.Add(Me.linkAlimName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pieCommon)
        Me.Controls.Add(Me.labelProtInit2)
        Me.Controls.Add(Me.SettingsIcon)
        Me.Controls.Add(Me.linkSuppr)
        Me.Controls.Add(Me.imgSuppr)
        Me.Controls.Add(AmountInput)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(NameTextBox)
        Me.Controls.Add(CategoryComboBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.GetString(1875664354)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(1875664377)
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        CType(Me.imgSuppr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(AmountInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(FirstShareInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SecondShareInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ThirdShareInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RateInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
