Partial Class MainForm
    Inherits System.Windows.Forms.Form

    '''<summary>
    ''' Libération des ressources utilisées.
    '''</summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.grpResults = New System.Windows.Forms.GroupBox()
        Me._helpIcon = New System.Windows.Forms.PictureBox()
        Me.lblActivityEnergyValue = New System.Windows.Forms.Label()
        Me.lblActivityEnergyCaption = New System.Windows.Forms.Label()
        Me.lblActivityEnergyUnit = New System.Windows.Forms.Label()
        Me.lblDistributionSummary = New System.Windows.Forms.Label()
        Me.lblTargetValue = New System.Windows.Forms.Label()
        Me.lblBasalValue = New System.Windows.Forms.Label()
        Me.lblBmiValue = New System.Windows.Forms.Label()
        Me.lblBmiCaption = New System.Windows.Forms.Label()
        Me.lblBasalCaption = New System.Windows.Forms.Label()
        Me.lblBasalUnit = New System.Windows.Forms.Label()
        Me.lblTargetCaption = New System.Windows.Forms.Label()
        Me.lblTargetUnit = New System.Windows.Forms.Label()
        Me.toolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkCustomMode = New System.Windows.Forms.CheckBox()
        Me.numWeight = New Composants.NumericUpDownBorder()
        Me.numHeight = New Composants.NumericUpDownBorder()
        Me.numTargetWeight = New Composants.NumericUpDownBorder()
        Me.tabControl = New System.Windows.Forms.TabControl()
        Me.tabPageBienvenue = New System.Windows.Forms.TabPage()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.lblWelcomeTitle = New System.Windows.Forms.Label()
        Me.picWelcome = New System.Windows.Forms.PictureBox()
        Me.lblWelcomeText = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.tabPageProfile = New System.Windows.Forms.TabPage()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.picProfile = New System.Windows.Forms.PictureBox()
        Me.lblProfileTitle = New System.Windows.Forms.Label()
        Me.btnProfileBack = New System.Windows.Forms.Button()
        Me.btnProfileNext = New System.Windows.Forms.Button()
        Me.grpProfile = New System.Windows.Forms.GroupBox()
        Me.rbHeightFeet = New System.Windows.Forms.RadioButton()
        Me.rbHeightCm = New System.Windows.Forms.RadioButton()
        Me.rbPounds = New System.Windows.Forms.RadioButton()
        Me.rbKilograms = New System.Windows.Forms.RadioButton()
        Me.dtpBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.txtName = New Composants.RichTextBoxBorder()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblSex = New System.Windows.Forms.Label()
        Me.lblWeight = New System.Windows.Forms.Label()
        Me.cboSex = New Composants.ComboBoxBorder()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblBirthDate = New System.Windows.Forms.Label()
        Me.tabPageObjAct = New System.Windows.Forms.TabPage()
        Me.grpGoal = New System.Windows.Forms.GroupBox()
        Me.lblWeightUnit = New System.Windows.Forms.Label()
        Me.lblMonths = New System.Windows.Forms.Label()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.numMonths = New Composants.NumericUpDownBorder()
        Me.lblCustomCalories = New System.Windows.Forms.Label()
        Me.numCustomCalories = New Composants.NumericUpDownBorder()
        Me.lblTargetWeight = New System.Windows.Forms.Label()
        Me.cboGoal = New Composants.ComboBoxBorder()
        Me.lblGoal = New System.Windows.Forms.Label()
        Me.grpActivity = New System.Windows.Forms.GroupBox()
        Me.lblActivityDescription = New System.Windows.Forms.Label()
        Me.trkActivity = New System.Windows.Forms.TrackBar()
        Me.btnGoalBack = New System.Windows.Forms.Button()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.tabPageResultat = New System.Windows.Forms.TabPage()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.lblResultTitle = New System.Windows.Forms.Label()
        Me.picResult = New System.Windows.Forms.PictureBox()
        Me.picWarning = New System.Windows.Forms.PictureBox()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.btnResultBack = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.tabPageDistribution = New System.Windows.Forms.TabPage()
        Me.grpDistribution = New System.Windows.Forms.GroupBox()
        Me.lblFat = New System.Windows.Forms.Label()
        Me.lblCarbs = New System.Windows.Forms.Label()
        Me.numFatPercent = New Composants.NumericUpDownBorder()
        Me.numProteinPercent = New Composants.NumericUpDownBorder()
        Me.numCarbPercent = New Composants.NumericUpDownBorder()
        Me.lblProtein = New System.Windows.Forms.Label()
        Me.pieChart = New Composants.Pie()
        Me.btnDistributionBack = New System.Windows.Forms.Button()
        Me.btnDistributionNext = New System.Windows.Forms.Button()
        Me.chkOption = New System.Windows.Forms.CheckBox()
        Me.grpResults.SuspendLayout()
        CType(Me._helpIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTargetWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        Me.tabPageBienvenue.SuspendLayout()
        Me.panel1.SuspendLayout()
        CType(Me.picWelcome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageProfile.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.picProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProfile.SuspendLayout()
        Me.tabPageObjAct.SuspendLayout()
        Me.grpGoal.SuspendLayout()
        CType(Me.numMonths, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCustomCalories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpActivity.SuspendLayout()
        CType(Me.trkActivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageResultat.SuspendLayout()
        Me.panel3.SuspendLayout()
        CType(Me.picResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageDistribution.SuspendLayout()
        Me.grpDistribution.SuspendLayout()
        CType(Me.numFatPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numProteinPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCarbPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpResults
        '
        Me.grpResults.Controls.Add(Me._helpIcon)
        Me.grpResults.Controls.Add(Me.lblActivityEnergyValue)
        Me.grpResults.Controls.Add(Me.lblActivityEnergyCaption)
        Me.grpResults.Controls.Add(Me.lblActivityEnergyUnit)
        Me.grpResults.Controls.Add(Me.lblDistributionSummary)
        Me.grpResults.Controls.Add(Me.lblTargetValue)
        Me.grpResults.Controls.Add(Me.lblBasalValue)
        Me.grpResults.Controls.Add(Me.lblBmiValue)
        Me.grpResults.Controls.Add(Me.lblBmiCaption)
        Me.grpResults.Controls.Add(Me.lblBasalCaption)
        Me.grpResults.Controls.Add(Me.lblBasalUnit)
        Me.grpResults.Controls.Add(Me.lblTargetCaption)
        Me.grpResults.Controls.Add(Me.lblTargetUnit)
        Me.grpResults.Location = New System.Drawing.Point(17, 76)
        Me.grpResults.Name = ResourceStrings.GetString(1875670992)
        Me.grpResults.Size = New System.Drawing.Size(523, 182)
        Me.grpResults.TabIndex = 40
        Me.grpResults.TabStop = False
        '
        '_helpIcon
        '
        Me._helpIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me._helpIcon.Image = CType(resources.GetObject(ResourceStrings.GetString(1875661656)), System.Drawing.Image)
        Me._helpIcon.Location = New System.Drawing.Point(487, 22)
        Me._helpIcon.Name = ResourceStrings.GetString(1875661680)
        Me._helpIcon.Size = New System.Drawing.Size(24, 24)
        Me._helpIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._helpIcon.TabIndex = 45
        Me._helpIcon.TabStop = False
        AddHandler Me._helpIcon.Click, AddressOf Me.OnHelpIconClick
        '
        'lblActivityEnergyValue
        '
        Me.lblActivityEnergyValue.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivityEnergyValue.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblActivityEnergyValue.Location = New System.Drawing.Point(319, 85)
        Me.lblActivityEnergyValue.Name = ResourceStrings.GetString(1875661500)
        Me.lblActivityEnergyValue.Size = New System.Drawing.Size(46, 23)
        Me.lblActivityEnergyValue.TabIndex = 23
        Me.lblActivityEnergyValue.Text = ResourceStrings.GetString(1875661500)
        Me.lblActivityEnergyValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblActivityEnergyCaption
        '
        Me.lblActivityEnergyCaption.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivityEnergyCaption.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblActivityEnergyCaption.Location = New System.Drawing.Point(19, 85)
        Me.lblActivityEnergyCaption.Name = ResourceStrings.GetString(1875667983)
        Me.lblActivityEnergyCaption.Size = New System.Drawing.Size(294, 22)
        Me.lblActivityEnergyCaption.TabIndex = 21
        Me.lblActivityEnergyCaption.Text = ResourceStrings.GetString(1875671008)
        '
        'lblActivityEnergyUnit
        '
        Me.lblActivityEnergyUnit.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivityEnergyUnit.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblActivityEnergyUnit.Location = New System.Drawing.Point(366, 85)
        Me.lblActivityEnergyUnit.Name = ResourceStrings.GetString(1875670938)
        Me.lblActivityEnergyUnit.Size = New System.Drawing.Size(69, 22)
        Me.lblActivityEnergyUnit.TabIndex = 22
        Me.lblActivityEnergyUnit.Text = ResourceStrings.GetString(1875670948)
        '
        'lblDistributionSummary
        '
        Me.lblDistributionSummary.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistributionSummary.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblDistributionSummary.Location = New System.Drawing.Point(18, 147)
        Me.lblDistributionSummary.Name = ResourceStrings.GetString(1875666343)
        Me.lblDistributionSummary.Size = New System.Drawing.Size(491, 22)
        Me.lblDistributionSummary.TabIndex = 20
        Me.lblDistributionSummary.Text = ResourceStrings.GetString(1875670965)
        '
        'lblTargetValue
        '
        Me.lblTargetValue.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTargetValue.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblTargetValue.Location = New System.Drawing.Point(389, 117)
        Me.lblTargetValue.Name = ResourceStrings.GetString(1875670795)
        Me.lblTargetValue.Size = New System.Drawing.Size(46, 23)
        Me.lblTargetValue.TabIndex = 19
        Me.lblTargetValue.Text = ResourceStrings.GetString(1875670795)
        Me.lblTargetValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBasalValue
        '
        Me.lblBasalValue.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBasalValue.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblBasalValue.Location = New System.Drawing.Point(241, 54)
        Me.lblBasalValue.Name = ResourceStrings.GetString(1875670805)
        Me.lblBasalValue.Size = New System.Drawing.Size(46, 23)
        Me.lblBasalValue.TabIndex = 18
        Me.lblBasalValue.Text = ResourceStrings.GetString(1875670805)
        Me.lblBasalValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBmiValue
        '
        Me.lblBmiValue.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBmiValue.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblBmiValue.Location = New System.Drawing.Point(144, 23)
        Me.lblBmiValue.Name = ResourceStrings.GetString(1875670823)
        Me.lblBmiValue.Size = New System.Drawing.Size(91, 23)
        Me.lblBmiValue.TabIndex = 17
        Me.lblBmiValue.Text = ResourceStrings.GetString(1875670823)
        '
        'lblBmiCaption
        '
        Me.lblBmiCaption.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBmiCaption.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblBmiCaption.Location = New System.Drawing.Point(19, 23)
        Me.lblBmiCaption.Name = ResourceStrings.GetString(1875670833)
        Me.lblBmiCaption.Size = New System.Drawing.Size(138, 23)
        Me.lblBmiCaption.TabIndex = 16
        Me.lblBmiCaption.Text = ResourceStrings.GetString(1875670723)
        '
        'lblBasalCaption
        '
        Me.lblBasalCaption.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBasalCaption.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblBasalCaption.Location = New System.Drawing.Point(19, 54)
        Me.lblBasalCaption.Name = ResourceStrings.GetString(1875670745)
        Me.lblBasalCaption.Size = New System.Drawing.Size(234, 22)
        Me.lblBasalCaption.TabIndex = 15
        Me.lblBasalCaption.Text = ResourceStrings.GetString(1875670763)
        '
        'lblBasalUnit
        '
        Me.lblBasalUnit.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBasalUnit.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblBasalUnit.Location = New System.Drawing.Point(287, 54)
        Me.lblBasalUnit.Name = ResourceStrings.GetString(1875666640)
        Me.lblBasalUnit.Size = New System.Drawing.Size(78, 22)
        Me.lblBasalUnit.TabIndex = 14
        Me.lblBasalUnit.Text = ResourceStrings.GetString(1875670948)
        '
        'lblTargetCaption
        '
        Me.lblTargetCaption.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTargetCaption.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblTargetCaption.Location = New System.Drawing.Point(19, 116)
        Me.lblTargetCaption.Name = ResourceStrings.GetString(1875662002)
        Me.lblTargetCaption.Size = New System.Drawing.Size(370, 22)
        Me.lblTargetCaption.TabIndex = 11
        Me.lblTargetCaption.Text = ResourceStrings.GetString(1875670672)
        '
        'lblTargetUnit
        '
        Me.lblTargetUnit.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTargetUnit.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblTargetUnit.Location = New System.Drawing.Point(435, 116)
        Me.lblTargetUnit.Name = ResourceStrings.GetString(1875661825)
        Me.lblTargetUnit.Size = New System.Drawing.Size(70, 22)
        Me.lblTargetUnit.TabIndex = 12
        Me.lblTargetUnit.Text = ResourceStrings.GetString(1875670948)
        '
        'chkCustomMode
        '
        Me.chkCustomMode.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCustomMode.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.chkCustomMode.Location = New System.Drawing.Point(90, 231)
        Me.chkCustomMode.Name = ResourceStrings.GetString(1875659299)
        Me.chkCustomMode.Size = New System.Drawing.Size(305, 24)
        Me.chkCustomMode.TabIndex = 0
        Me.chkCustomMode.Text = ResourceStrings.GetString(1875670615)
        Me.toolTip.SetToolTip(Me.chkCustomMode, ResourceStrings.GetString(1875670538))
        Me.chkCustomMode.UseVisualStyleBackColor = True
        '
        'numWeight
        '
        Me.numWeight.BorderColor = System.Drawing.Color.Gainsboro
        Me.numWeight.BorderSelectedColor = System.Drawing.Color.FromArgb(1, 137, 228)
        Me.numWeight.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numWeight.DecimalPlaces = 1
        Me.numWeight.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numWeight.ForeColor = System.Drawing.Color.Black
        Me.numWeight.Location = New System.Drawing.Point(88, 146)
        Me.numWeight.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numWeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numWeight.Name = ResourceStrings.GetString(1875669468)
        Me.numWeight.Size = New System.Drawing.Size(61, 22)
        Me.numWeight.TabIndex = 66
        Me.numWeight.Value = New Decimal(New Integer() {60, 0, 0, 0})
        AddHandler Me.numWeight.KeyDown, AddressOf Me.OnAgeKeyDown
        '
        'numHeight
        '
        Me.numHeight.BorderColor = System.Drawing.Color.Gainsboro
        Me.numHeight.BorderSelectedColor = System.Drawing.Color.FromArgb(1, 137, 228)
        Me.numHeight.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numHeight.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numHeight.ForeColor = System.Drawing.Color.Black
        Me.numHeight.Location = New System.Drawing.Point(331, 146)
        Me.numHeight.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.numHeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHeight.Name = ResourceStrings.GetString(1875669489)
        Me.numHeight.Size = New System.Drawing.Size(57, 22)
        Me.numHeight.TabIndex = 65
        Me.numHeight.Value = New Decimal(New Integer() {160, 0, 0, 0})
        AddHandler Me.numHeight.KeyDown, AddressOf Me.OnRateKeyDown
        '
        'numTargetWeight
        '
        Me.numTargetWeight.BorderColor = System.Drawing.Color.Gainsboro
        Me.numTargetWeight.BorderSelectedColor = System.Drawing.Color.FromArgb(1, 137, 228)
        Me.numTargetWeight.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numTargetWeight.DecimalPlaces = 1
        Me.numTargetWeight.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTargetWeight.Location = New System.Drawing.Point(164, 33)
        Me.numTargetWeight.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numTargetWeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTargetWeight.Name = ResourceStrings.GetString(1875669387)
        Me.numTargetWeight.Size = New System.Drawing.Size(63, 22)
        Me.numTargetWeight.TabIndex = 75
        Me.numTargetWeight.Value = New Decimal(New Integer() {60, 0, 0, 0})
        AddHandler Me.numTargetWeight.KeyDown, AddressOf Me.OnWeightKeyDown
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.tabPageBienvenue)
        Me.tabControl.Controls.Add(Me.tabPageProfile)
        Me.tabControl.Controls.Add(Me.tabPageObjAct)
        Me.tabControl.Controls.Add(Me.tabPageResultat)
        Me.tabControl.Controls.Add(Me.tabPageDistribution)
        Me.tabControl.Location = New System.Drawing.Point(-5, -22)
        Me.tabControl.Margin = New System.Windows.Forms.Padding(0)
        Me.tabControl.Name = ResourceStrings.GetString(1875669412)
        Me.tabControl.Padding = New System.Drawing.Point(0, 0)
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(568, 351)
        Me.tabControl.TabIndex = 0
        '
        'tabPageBienvenue
        '
        Me.tabPageBienvenue.Controls.Add(Me.panel1)
        Me.tabPageBienvenue.Controls.Add(Me.lblWelcomeText)
        Me.tabPageBienvenue.Controls.Add(Me.btnExit)
        Me.tabPageBienvenue.Controls.Add(Me.btnStart)
        Me.tabPageBienvenue.Controls.Add(Me.chkCustomMode)
        Me.tabPageBienvenue.Location = New System.Drawing.Point(4, 22)
        Me.tabPageBienvenue.Name = ResourceStrings.GetString(1875669434)
        Me.tabPageBienvenue.Size = New System.Drawing.Size(560, 325)
        Me.tabPageBienvenue.TabIndex = 0
        Me.tabPageBienvenue.Text = ResourceStrings.GetString(1875669325)
        Me.tabPageBienvenue.UseVisualStyleBackColor = True
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.FromArgb(115, 209, 218)
        Me.panel1.Controls.Add(Me.lblWelcomeTitle)
        Me.panel1.Controls.Add(Me.picWelcome)
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel1.Location = New System.Drawing.Point(0, 0)
        Me.panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.panel1.Name = ResourceStrings.GetString(1875663989)
        Me.panel1.Size = New System.Drawing.Size(560, 71)
        Me.panel1.TabIndex = 7
        '
        'lblWelcomeTitle
        '
        Me.lblWelcomeTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblWelcomeTitle.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcomeTitle.ForeColor = System.Drawing.Color.White
        Me.lblWelcomeTitle.Location = New System.Drawing.Point(111, 15)
        Me.lblWelcomeTitle.Name = ResourceStrings.GetString(1875669340)
        Me.lblWelcomeTitle.Size = New System.Drawing.Size(410, 52)
        Me.lblWelcomeTitle.TabIndex = 5
        Me.lblWelcomeTitle.Text = ResourceStrings.GetString(1875669358)
        '
        'picWelcome
        '
        Me.picWelcome.BackColor = System.Drawing.Color.Transparent
        Me.picWelcome.Image = CType(resources.GetObject(ResourceStrings.GetString(1875659044)), System.Drawing.Image)
        Me.picWelcome.Location = New System.Drawing.Point(47, 13)
        Me.picWelcome.Name = ResourceStrings.GetString(1875659068)
        Me.picWelcome.Size = New System.Drawing.Size(45, 49)
        Me.picWelcome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWelcome.TabIndex = 6
        Me.picWelcome.TabStop = False
        '
        'lblWelcomeText
        '
        Me.lblWelcomeText.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcomeText.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblWelcomeText.Location = New System.Drawing.Point(60, 88)
        Me.lblWelcomeText.Name = ResourceStrings.GetString(1875669299)
        Me.lblWelcomeText.Size = New System.Drawing.Size(451, 144)
        Me.lblWelcomeText.TabIndex = 4
        Me.lblWelcomeText.Text = resources.GetString(ResourceStrings.GetString(1875669309))
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.FromArgb(0, 172, 236)
        Me.btnExit.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(441, 283)
        Me.btnExit.Name = ResourceStrings.GetString(1875669200)
        Me.btnExit.Size = New System.Drawing.Size(75, 26)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = ResourceStrings.GetString(1875669218)
        Me.btnExit.UseVisualStyleBackColor = False
        AddHandler Me.btnExit.Click, AddressOf Me.OnExitClick
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.Color.FromArgb(0, 172, 236)
        Me.btnStart.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnStart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStart.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.ForeColor = System.Drawing.Color.White
        Me.btnStart.Location = New System.Drawing.Point(360, 283)
        Me.btnStart.Name = ResourceStrings.GetString(1875663962)
        Me.btnStart.Size = New System.Drawing.Size(75, 26)
        Me.btnStart.TabIndex = 2
        Me.btnStart.Text = ResourceStrings.GetString(1875669228)
        Me.btnStart.UseVisualStyleBackColor = False
        AddHandler Me.btnStart.Click, AddressOf Me.OnCustomModeToggled
        '
        'tabPageProfile
        '
        Me.tabPageProfile.Controls.Add(Me.panel2)
        Me.tabPageProfile.Controls.Add(Me.btnProfileBack)
        Me.tabPageProfile.Controls.Add(Me.btnProfileNext)
        Me.tabPageProfile.Controls.Add(Me.grpProfile)
        Me.tabPageProfile.Location = New System.Drawing.Point(4, 22)
        Me.tabPageProfile.Name = ResourceStrings.GetString(1875669246)
        Me.tabPageProfile.Size = New System.Drawing.Size(560, 325)
        Me.tabPageProfile.TabIndex = 4
        Me.tabPageProfile.Text = ResourceStrings.GetString(1875669133)
        Me.tabPageProfile.UseVisualStyleBackColor = True
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.FromArgb(115, 209, 218)
        Me.panel2.Controls.Add(Me.picProfile)
        Me.panel2.Controls.Add(Me.lblProfileTitle)
        Me.panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel2.Location = New System.Drawing.Point(0, 0)
        Me.panel2.Name = ResourceStrings.GetString(1875669148)
        Me.panel2.Size = New System.Drawing.Size(560, 51)
        Me.panel2.TabIndex = 77
        '
        'picProfile
        '
        Me.picProfile.BackColor = System.Drawing.Color.Transparent
        Me.picProfile.Image = CType(resources.GetObject(ResourceStrings.GetString(1875659116)), System.Drawing.Image)
        Me.picProfile.Location = New System.Drawing.Point(66, 2)
        Me.picProfile.Name = ResourceStrings.GetString(1875659012)
        Me.picProfile.Size = New System.Drawing.Size(45, 49)
        Me.picProfile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProfile.TabIndex = 77
        Me.picProfile.TabStop = False
        '
        'lblProfileTitle
        '
        Me.lblProfileTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblProfileTitle.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfileTitle.ForeColor = System.Drawing.Color.White
        Me.lblProfileTitle.Location = New System.Drawing.Point(136, 15)
        Me.lblProfileTitle.Name = ResourceStrings.GetString(1875669161)
        Me.lblProfileTitle.Size = New System.Drawing.Size(236, 23)
        Me.lblProfileTitle.TabIndex = 76
        Me.lblProfileTitle.Text = ResourceStrings.GetString(1875669179)
        '
        'btnProfileBack
        '
        Me.btnProfileBack.BackColor = System.Drawing.Color.FromArgb(0, 172, 236)
        Me.btnProfileBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfileBack.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfileBack.ForeColor = System.Drawing.Color.White
        Me.btnProfileBack.Location = New System.Drawing.Point(360, 283)
        Me.btnProfileBack.Name = ResourceStrings.GetString(1875669070)
        Me.btnProfileBack.Size = New System.Drawing.Size(75, 26)
        Me.btnProfileBack.TabIndex = 75
        Me.btnProfileBack.Text = ResourceStrings.GetString(1875669080)
        Me.btnProfileBack.UseVisualStyleBackColor = False
        AddHandler Me.btnProfileBack.Click, AddressOf Me.OnGoToStart
        '
        'btnProfileNext
        '
        Me.btnProfileNext.BackColor = System.Drawing.Color.FromArgb(0, 172, 236)
        Me.btnProfileNext.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnProfileNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnProfileNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnProfileNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfileNext.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProfileNext.ForeColor = System.Drawing.Color.White
        Me.btnProfileNext.Location = New System.Drawing.Point(441, 283)
        Me.btnProfileNext.Name = ResourceStrings.GetString(1875669096)
        Me.btnProfileNext.Size = New System.Drawing.Size(75, 26)
        Me.btnProfileNext.TabIndex = 74
        Me.btnProfileNext.Text = ResourceStrings.GetString(1875669228)
        Me.btnProfileNext.UseVisualStyleBackColor = False
        AddHandler Me.btnProfileNext.Click, AddressOf Me.OnValidateAndNext
        '
        'grpProfile
        '
        Me.grpProfile.Controls.Add(Me.rbHeightFeet)
        Me.grpProfile.Controls.Add(Me.rbHeightCm)
        Me.grpProfile.Controls.Add(Me.rbPounds)
        Me.grpProfile.Controls.Add(Me.rbKilograms)
        Me.grpProfile.Controls.Add(Me.dtpBirthDate)
        Me.grpProfile.Controls.Add(Me.txtName)
        Me.grpProfile.Controls.Add(Me.lblName)
        Me.grpProfile.Controls.Add(Me.lblSex)
        Me.grpProfile.Controls.Add(Me.lblWeight)
        Me.grpProfile.Controls.Add(Me.numWeight)
        Me.grpProfile.Controls.Add(Me.cboSex)
        Me.grpProfile.Controls.Add(Me.lblHeight)
        Me.grpProfile.Controls.Add(Me.numHeight)
        Me.grpProfile.Controls.Add(Me.lblBirthDate)
        Me.grpProfile.Location = New System.Drawing.Point(22, 72)
        Me.grpProfile.Name = ResourceStrings.GetString(1875661937)
        Me.grpProfile.Size = New System.Drawing.Size(514, 191)
        Me.grpProfile.TabIndex = 73
        Me.grpProfile.TabStop = False
        '
        'rbHeightFeet
        '
        Me.rbHeightFeet.AutoCheck = False
        Me.rbHeightFeet.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.rbHeightFeet.Location = New System.Drawing.Point(448, 144)
        Me.rbHeightFeet.Name = ResourceStrings.GetString(1875669114)
        Me.rbHeightFeet.Size = New System.Drawing.Size(60, 24)
        Me.rbHeightFeet.TabIndex = 76
        Me.rbHeightFeet.Text = ResourceStrings.GetString(1875669002)
        Me.rbHeightFeet.UseVisualStyleBackColor = True
        AddHandler Me.rbHeightFeet.Click, AddressOf Me.OnYearsSelected
        '
        'rbHeightCm
        '
        Me.rbHeightCm.AutoCheck = False
        Me.rbHeightCm.Checked = True
        Me.rbHeightCm.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.rbHeightCm.Location = New System.Drawing.Point(402, 143)
        Me.rbHeightCm.Name = ResourceStrings.GetString(1875669014)
        Me.rbHeightCm.Size = New System.Drawing.Size(40, 24)
        Me.rbHeightCm.TabIndex = 75
        Me.rbHeightCm.Text = ResourceStrings.GetString(1875665630)
        Me.rbHeightCm.UseVisualStyleBackColor = True
        AddHandler Me.rbHeightCm.Click, AddressOf Me.OnMonthsSelected
        '
        'rbPounds
        '
        Me.rbPounds.AutoCheck = False
        Me.rbPounds.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.rbPounds.Location = New System.Drawing.Point(207, 144)
        Me.rbPounds.Name = ResourceStrings.GetString(1875669024)
        Me.rbPounds.Size = New System.Drawing.Size(46, 24)
        Me.rbPounds.TabIndex = 74
        Me.rbPounds.Text = ResourceStrings.GetString(1875658525)
        Me.rbPounds.UseVisualStyleBackColor = True
        AddHandler Me.rbPounds.Click, AddressOf Me.OnImperialSelected
        '
        'rbKilograms
        '
        Me.rbKilograms.AutoCheck = False
        Me.rbKilograms.Checked = True
        Me.rbKilograms.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.rbKilograms.Location = New System.Drawing.Point(161, 144)
        Me.rbKilograms.Name = ResourceStrings.GetString(1875669043)
        Me.rbKilograms.Size = New System.Drawing.Size(40, 24)
        Me.rbKilograms.TabIndex = 73
        Me.rbKilograms.TabStop = True
        Me.rbKilograms.Text = ResourceStrings.GetString(1875665817)
        Me.rbKilograms.UseVisualStyleBackColor = True
        AddHandler Me.rbKilograms.Click, AddressOf Me.OnMetricSelected
        '
        'dtpBirthDate
        '
        Me.dtpBirthDate.CustomFormat = ""
        Me.dtpBirthDate.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 8.0!)
        Me.dtpBirthDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpBirthDate.Location = New System.Drawing.Point(170, 89)
        Me.dtpBirthDate.Name = ResourceStrings.GetString(1875661919)
        Me.dtpBirthDate.Size = New System.Drawing.Size(98, 20)
        Me.dtpBirthDate.TabIndex = 72
        Me.dtpBirthDate.Value = New Date(1980, 1, 1, 0, 0, 0, 0)
        '
        'txtName
        '
        Me.txtName.BorderColor = System.Drawing.Color.Gainsboro
        Me.txtName.BorderSelectedColor = System.Drawing.Color.FromArgb(1, 137, 228)
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtName.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.txtName.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(170, 29)
        Me.txtName.Name = ResourceStrings.GetString(1875669053)
        Me.txtName.Size = New System.Drawing.Size(305, 22)
        Me.txtName.TabIndex = 61
        Me.txtName.Text = ""
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblName.Location = New System.Drawing.Point(21, 32)
        Me.lblName.Name = ResourceStrings.GetString(1875658934)
        Me.lblName.Size = New System.Drawing.Size(186, 22)
        Me.lblName.TabIndex = 62
        Me.lblName.Text = ResourceStrings.GetString(1875669974)
        '
        'lblSex
        '
        Me.lblSex.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSex.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblSex.Location = New System.Drawing.Point(299, 89)
        Me.lblSex.Name = ResourceStrings.GetString(1875659372)
        Me.lblSex.Size = New System.Drawing.Size(51, 22)
        Me.lblSex.TabIndex = 63
        Me.lblSex.Text = ResourceStrings.GetString(1875669996)
        '
        'lblWeight
        '
        Me.lblWeight.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeight.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblWeight.Location = New System.Drawing.Point(21, 147)
        Me.lblWeight.Name = ResourceStrings.GetString(1875661463)
        Me.lblWeight.Size = New System.Drawing.Size(61, 21)
        Me.lblWeight.TabIndex = 69
        Me.lblWeight.Text = ResourceStrings.GetString(1875670009)
        '
        'cboSex
        '
        Me.cboSex.BorderColor = System.Drawing.Color.Gainsboro
        Me.cboSex.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cboSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSex.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSex.ForeColor = System.Drawing.Color.Black
        Me.cboSex.Items.AddRange(New Object() {ResourceStrings.GetString(1875657028), ResourceStrings.GetString(1875669899)})
        Me.cboSex.Location = New System.Drawing.Point(373, 85)
        Me.cboSex.Name = ResourceStrings.GetString(1875669911)
        Me.cboSex.Size = New System.Drawing.Size(102, 24)
        Me.cboSex.TabIndex = 64
        '
        'lblHeight
        '
        Me.lblHeight.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeight.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblHeight.Location = New System.Drawing.Point(265, 147)
        Me.lblHeight.Name = ResourceStrings.GetString(1875661181)
        Me.lblHeight.Size = New System.Drawing.Size(51, 22)
        Me.lblHeight.TabIndex = 68
        Me.lblHeight.Text = ResourceStrings.GetString(1875669930)
        '
        'lblBirthDate
        '
        Me.lblBirthDate.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBirthDate.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblBirthDate.Location = New System.Drawing.Point(21, 89)
        Me.lblBirthDate.Name = ResourceStrings.GetString(1875661408)
        Me.lblBirthDate.Size = New System.Drawing.Size(143, 22)
        Me.lblBirthDate.TabIndex = 70
        Me.lblBirthDate.Text = ResourceStrings.GetString(1875669941)
        '
        'tabPageObjAct
        '
        Me.tabPageObjAct.Controls.Add(Me.grpGoal)
        Me.tabPageObjAct.Controls.Add(Me.grpActivity)
        Me.tabPageObjAct.Controls.Add(Me.btnGoalBack)
        Me.tabPageObjAct.Controls.Add(Me.btnCalculate)
        Me.tabPageObjAct.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPageObjAct.Location = New System.Drawing.Point(4, 22)
        Me.tabPageObjAct.Name = ResourceStrings.GetString(1875669843)
        Me.tabPageObjAct.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageObjAct.Size = New System.Drawing.Size(560, 325)
        Me.tabPageObjAct.TabIndex = 1
        Me.tabPageObjAct.Text = ResourceStrings.GetString(1875669863)
        Me.tabPageObjAct.UseVisualStyleBackColor = True
        '
        'grpGoal
        '
        Me.grpGoal.Controls.Add(Me.lblWeightUnit)
        Me.grpGoal.Controls.Add(Me.lblMonths)
        Me.grpGoal.Controls.Add(Me.lblDuration)
        Me.grpGoal.Controls.Add(Me.numMonths)
        Me.grpGoal.Controls.Add(Me.lblCustomCalories)
        Me.grpGoal.Controls.Add(Me.numCustomCalories)
        Me.grpGoal.Controls.Add(Me.lblTargetWeight)
        Me.grpGoal.Controls.Add(Me.numTargetWeight)
        Me.grpGoal.Controls.Add(Me.cboGoal)
        Me.grpGoal.Controls.Add(Me.lblGoal)
        Me.grpGoal.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGoal.ForeColor = System.Drawing.Color.Gray
        Me.grpGoal.Location = New System.Drawing.Point(13, 18)
        Me.grpGoal.Name = ResourceStrings.GetString(1875669773)
        Me.grpGoal.Size = New System.Drawing.Size(532, 130)
        Me.grpGoal.TabIndex = 65
        Me.grpGoal.TabStop = False
        Me.grpGoal.Text = ResourceStrings.GetString(1875669789)
        '
        'lblWeightUnit
        '
        Me.lblWeightUnit.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeightUnit.ForeColor = System.Drawing.Color.Black
        Me.lblWeightUnit.Location = New System.Drawing.Point(236, 35)
        Me.lblWeightUnit.Name = ResourceStrings.GetString(1875662538)
        Me.lblWeightUnit.Size = New System.Drawing.Size(46, 23)
        Me.lblWeightUnit.TabIndex = 81
        Me.lblWeightUnit.Text = ResourceStrings.GetString(1875665817)
        '
        'lblMonths
        '
        Me.lblMonths.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonths.ForeColor = System.Drawing.Color.Black
        Me.lblMonths.Location = New System.Drawing.Point(233, 82)
        Me.lblMonths.Name = ResourceStrings.GetString(1875669809)
        Me.lblMonths.Size = New System.Drawing.Size(49, 23)
        Me.lblMonths.TabIndex = 80
        Me.lblMonths.Text = ResourceStrings.GetString(1875669699)
        '
        'lblDuration
        '
        Me.lblDuration.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuration.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblDuration.Location = New System.Drawing.Point(30, 76)
        Me.lblDuration.Name = ResourceStrings.GetString(1875669710)
        Me.lblDuration.Size = New System.Drawing.Size(142, 39)
        Me.lblDuration.TabIndex = 79
        Me.lblDuration.Text = ResourceStrings.GetString(1875669720)
        '
        'numMonths
        '
        Me.numMonths.BorderColor = System.Drawing.Color.Gainsboro
        Me.numMonths.BorderSelectedColor = System.Drawing.Color.FromArgb(1, 137, 228)
        Me.numMonths.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numMonths.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMonths.Location = New System.Drawing.Point(178, 81)
        Me.numMonths.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.numMonths.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMonths.Name = ResourceStrings.GetString(1875669646)
        Me.numMonths.Size = New System.Drawing.Size(49, 22)
        Me.numMonths.TabIndex = 78
        Me.numMonths.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblCustomCalories
        '
        Me.lblCustomCalories.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomCalories.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblCustomCalories.Location = New System.Drawing.Point(288, 68)
        Me.lblCustomCalories.Name = ResourceStrings.GetString(1875668436)
        Me.lblCustomCalories.Size = New System.Drawing.Size(129, 49)
        Me.lblCustomCalories.TabIndex = 77
        Me.lblCustomCalories.Text = ResourceStrings.GetString(1875669668)
        Me.lblCustomCalories.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCustomCalories.Visible = False
        '
        'numCustomCalories
        '
        Me.numCustomCalories.BorderColor = System.Drawing.Color.Gainsboro
        Me.numCustomCalories.BorderSelectedColor = System.Drawing.Color.FromArgb(1, 137, 228)
        Me.numCustomCalories.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numCustomCalories.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCustomCalories.Location = New System.Drawing.Point(423, 80)
        Me.numCustomCalories.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numCustomCalories.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCustomCalories.Name = ResourceStrings.GetString(1875669580)
        Me.numCustomCalories.Size = New System.Drawing.Size(85, 22)
        Me.numCustomCalories.TabIndex = 72
        Me.numCustomCalories.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'lblTargetWeight
        '
        Me.lblTargetWeight.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTargetWeight.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblTargetWeight.Location = New System.Drawing.Point(30, 37)
        Me.lblTargetWeight.Name = ResourceStrings.GetString(1875659286)
        Me.lblTargetWeight.Size = New System.Drawing.Size(114, 21)
        Me.lblTargetWeight.TabIndex = 76
        Me.lblTargetWeight.Text = ResourceStrings.GetString(1875669604)
        '
        'cboGoal
        '
        Me.cboGoal.BorderColor = System.Drawing.Color.Gainsboro
        Me.cboGoal.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cboGoal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGoal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboGoal.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGoal.Items.AddRange(New Object() {ResourceStrings.GetString(1875669631), ResourceStrings.GetString(1875669520), ResourceStrings.GetString(1875669539)})
        Me.cboGoal.Location = New System.Drawing.Point(395, 34)
        Me.cboGoal.Name = ResourceStrings.GetString(1875669556)
        Me.cboGoal.Size = New System.Drawing.Size(113, 24)
        Me.cboGoal.TabIndex = 74
        AddHandler Me.cboGoal.SelectedIndexChanged, AddressOf Me.OnScaleChanged
        '
        'lblGoal
        '
        Me.lblGoal.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGoal.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblGoal.Location = New System.Drawing.Point(293, 38)
        Me.lblGoal.Name = ResourceStrings.GetString(1875661398)
        Me.lblGoal.Size = New System.Drawing.Size(124, 21)
        Me.lblGoal.TabIndex = 73
        Me.lblGoal.Text = ResourceStrings.GetString(1875672527)
        '
        'grpActivity
        '
        Me.grpActivity.Controls.Add(Me.chkOption)
        Me.grpActivity.Controls.Add(Me.lblActivityDescription)
        Me.grpActivity.Controls.Add(Me.trkActivity)
        Me.grpActivity.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpActivity.ForeColor = System.Drawing.Color.Gray
        Me.grpActivity.Location = New System.Drawing.Point(13, 154)
        Me.grpActivity.Name = ResourceStrings.GetString(1875672550)
        Me.grpActivity.Size = New System.Drawing.Size(532, 123)
        Me.grpActivity.TabIndex = 73
        Me.grpActivity.TabStop = False
        Me.grpActivity.Text = ResourceStrings.GetString(1875672566)
        '
        'lblActivityDescription
        '
        Me.lblActivityDescription.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivityDescription.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblActivityDescription.Location = New System.Drawing.Point(250, 19)
        Me.lblActivityDescription.Name = ResourceStrings.GetString(1875661143)
        Me.lblActivityDescription.Size = New System.Drawing.Size(265, 64)
        Me.lblActivityDescription.TabIndex = 65
        Me.lblActivityDescription.Text = ResourceStrings.GetString(1875672459)
        '
        'trkActivity
        '
        Me.trkActivity.BackColor = System.Drawing.Color.White
        Me.trkActivity.Location = New System.Drawing.Point(19, 35)
        Me.trkActivity.Maximum = 4
        Me.trkActivity.Name = ResourceStrings.GetString(1875672325)
        Me.trkActivity.Size = New System.Drawing.Size(208, 45)
        Me.trkActivity.TabIndex = 64
        AddHandler Me.trkActivity.Scroll, AddressOf Me.OnScaleScroll
        '
        'btnGoalBack
        '
        Me.btnGoalBack.BackColor = System.Drawing.Color.FromArgb(0, 172, 236)
        Me.btnGoalBack.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnGoalBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnGoalBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnGoalBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGoalBack.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoalBack.ForeColor = System.Drawing.Color.White
        Me.btnGoalBack.Location = New System.Drawing.Point(360, 283)
        Me.btnGoalBack.Name = ResourceStrings.GetString(1875672341)
        Me.btnGoalBack.Size = New System.Drawing.Size(75, 26)
        Me.btnGoalBack.TabIndex = 65
        Me.btnGoalBack.Text = ResourceStrings.GetString(1875669080)
        Me.btnGoalBack.UseVisualStyleBackColor = False
        AddHandler Me.btnGoalBack.Click, AddressOf Me.OnReturnToInput
        '
        'btnCalculate
        '
        Me.btnCalculate.BackColor = System.Drawing.Color.FromArgb(0, 172, 236)
        Me.btnCalculate.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnCalculate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnCalculate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnCalculate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCalculate.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculate.ForeColor = System.Drawing.Color.White
        Me.btnCalculate.Location = New System.Drawing.Point(441, 283)
        Me.btnCalculate.Name = ResourceStrings.GetString(1875672359)
        Me.btnCalculate.Size = New System.Drawing.Size(75, 26)
        Me.btnCalculate.TabIndex = 64
        Me.btnCalculate.Text = ResourceStrings.GetString(1875669228)
        Me.btnCalculate.UseVisualStyleBackColor = False
        AddHandler Me.btnCalculate.Click, AddressOf Me.OnCalculateClick
        '
        'tabPageResultat
        '
        Me.tabPageResultat.Controls.Add(Me.panel3)
        Me.tabPageResultat.Controls.Add(Me.picWarning)
        Me.tabPageResultat.Controls.Add(Me.lblWarning)
        Me.tabPageResultat.Controls.Add(Me.btnResultBack)
        Me.tabPageResultat.Controls.Add(Me.btnSave)
        Me.tabPageResultat.Controls.Add(Me.grpResults)
        Me.tabPageResultat.Location = New System.Drawing.Point(4, 22)
        Me.tabPageResultat.Name = ResourceStrings.GetString(1875672369)
        Me.tabPageResultat.Size = New System.Drawing.Size(560, 325)
        Me.tabPageResultat.TabIndex = 3
        Me.tabPageResultat.Text = ResourceStrings.GetString(1875672267)
        Me.tabPageResultat.UseVisualStyleBackColor = True
        '
        'panel3
        '
        Me.panel3.BackColor = System.Drawing.Color.FromArgb(115, 209, 218)
        Me.panel3.Controls.Add(Me.lblResultTitle)
        Me.panel3.Controls.Add(Me.picResult)
        Me.panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel3.Location = New System.Drawing.Point(0, 0)
        Me.panel3.Name = ResourceStrings.GetString(1875672282)
        Me.panel3.Size = New System.Drawing.Size(560, 69)
        Me.panel3.TabIndex = 72
        '
        'lblResultTitle
        '
        Me.lblResultTitle.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultTitle.ForeColor = System.Drawing.Color.White
        Me.lblResultTitle.Location = New System.Drawing.Point(92, 24)
        Me.lblResultTitle.Name = ResourceStrings.GetString(1875672295)
        Me.lblResultTitle.Size = New System.Drawing.Size(155, 23)
        Me.lblResultTitle.TabIndex = 68
        Me.lblResultTitle.Text = ResourceStrings.GetString(1875672305)
        '
        'picResult
        '
        Me.picResult.Image = CType(resources.GetObject(ResourceStrings.GetString(1875661094)), System.Drawing.Image)
        Me.picResult.Location = New System.Drawing.Point(29, 8)
        Me.picResult.Name = ResourceStrings.GetString(1875661118)
        Me.picResult.Size = New System.Drawing.Size(45, 50)
        Me.picResult.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picResult.TabIndex = 69
        Me.picResult.TabStop = False
        '
        'picWarning
        '
        Me.picWarning.Image = CType(resources.GetObject(ResourceStrings.GetString(1875660395)), System.Drawing.Image)
        Me.picWarning.Location = New System.Drawing.Point(25, 269)
        Me.picWarning.Name = ResourceStrings.GetString(1875660291)
        Me.picWarning.Size = New System.Drawing.Size(34, 36)
        Me.picWarning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarning.TabIndex = 71
        Me.picWarning.TabStop = False
        Me.picWarning.Visible = False
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.Red
        Me.lblWarning.Location = New System.Drawing.Point(71, 263)
        Me.lblWarning.Name = ResourceStrings.GetString(1875661795)
        Me.lblWarning.Size = New System.Drawing.Size(283, 52)
        Me.lblWarning.TabIndex = 70
        Me.lblWarning.Text = ResourceStrings.GetString(1875672193)
        Me.lblWarning.Visible = False
        '
        'btnResultBack
        '
        Me.btnResultBack.BackColor = System.Drawing.Color.FromArgb(0, 172, 236)
        Me.btnResultBack.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnResultBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnResultBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnResultBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnResultBack.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResultBack.ForeColor = System.Drawing.Color.White
        Me.btnResultBack.Location = New System.Drawing.Point(360, 283)
        Me.btnResultBack.Name = ResourceStrings.GetString(1875672079)
        Me.btnResultBack.Size = New System.Drawing.Size(75, 26)
        Me.btnResultBack.TabIndex = 67
        Me.btnResultBack.Text = ResourceStrings.GetString(1875669080)
        Me.btnResultBack.UseVisualStyleBackColor = False
        AddHandler Me.btnResultBack.Click, AddressOf Me.OnShowResultTab
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(0, 172, 236)
        Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(441, 283)
        Me.btnSave.Name = ResourceStrings.GetString(1875672089)
        Me.btnSave.Size = New System.Drawing.Size(75, 26)
        Me.btnSave.TabIndex = 41
        Me.btnSave.Text = ResourceStrings.GetString(1875672107)
        Me.btnSave.UseVisualStyleBackColor = False
        AddHandler Me.btnSave.Click, AddressOf Me.OnSaveReportClick
        '
        'tabPageDistribution
        '
        Me.tabPageDistribution.Controls.Add(Me.grpDistribution)
        Me.tabPageDistribution.Controls.Add(Me.btnDistributionBack)
        Me.tabPageDistribution.Controls.Add(Me.btnDistributionNext)
        Me.tabPageDistribution.Location = New System.Drawing.Point(4, 22)
        Me.tabPageDistribution.Name = ResourceStrings.GetString(1875672119)
        Me.tabPageDistribution.Size = New System.Drawing.Size(560, 325)
        Me.tabPageDistribution.TabIndex = 5
        Me.tabPageDistribution.Text = ResourceStrings.GetString(1875673028)
        Me.tabPageDistribution.UseVisualStyleBackColor = True
        '
        'grpDistribution
        '
        Me.grpDistribution.BackColor = System.Drawing.Color.Transparent
        Me.grpDistribution.Controls.Add(Me.lblFat)
        Me.grpDistribution.Controls.Add(Me.lblCarbs)
        Me.grpDistribution.Controls.Add(Me.numFatPercent)
        Me.grpDistribution.Controls.Add(Me.numProteinPercent)
        Me.grpDistribution.Controls.Add(Me.numCarbPercent)
        Me.grpDistribution.Controls.Add(Me.lblProtein)
        Me.grpDistribution.Controls.Add(Me.pieChart)
        Me.grpDistribution.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDistribution.ForeColor = System.Drawing.Color.Gray
        Me.grpDistribution.Location = New System.Drawing.Point(37, 31)
        Me.grpDistribution.Name = ResourceStrings.GetString(1875673047)
        Me.grpDistribution.Size = New System.Drawing.Size(492, 220)
        Me.grpDistribution.TabIndex = 71
        Me.grpDistribution.TabStop = False
        Me.grpDistribution.Text = ResourceStrings.GetString(1875673063)
        '
        'lblFat
        '
        Me.lblFat.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFat.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblFat.Location = New System.Drawing.Point(38, 163)
        Me.lblFat.Name = ResourceStrings.GetString(1875672969)
        Me.lblFat.Size = New System.Drawing.Size(81, 18)
        Me.lblFat.TabIndex = 76
        Me.lblFat.Text = ResourceStrings.GetString(1875672987)
        '
        'lblCarbs
        '
        Me.lblCarbs.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCarbs.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblCarbs.Location = New System.Drawing.Point(38, 110)
        Me.lblCarbs.Name = ResourceStrings.GetString(1875673006)
        Me.lblCarbs.Size = New System.Drawing.Size(89, 16)
        Me.lblCarbs.TabIndex = 77
        Me.lblCarbs.Text = ResourceStrings.GetString(1875673016)
        '
        'numFatPercent
        '
        Me.numFatPercent.BorderColor = System.Drawing.Color.Gainsboro
        Me.numFatPercent.BorderSelectedColor = System.Drawing.Color.FromArgb(1, 137, 228)
        Me.numFatPercent.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numFatPercent.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numFatPercent.ForeColor = System.Drawing.Color.Black
        Me.numFatPercent.Location = New System.Drawing.Point(163, 161)
        Me.numFatPercent.Name = ResourceStrings.GetString(1875661617)
        Me.numFatPercent.Size = New System.Drawing.Size(58, 22)
        Me.numFatPercent.TabIndex = 73
        Me.numFatPercent.Value = New Decimal(New Integer() {35, 0, 0, 0})
        AddHandler Me.numFatPercent.ValueChanged, AddressOf Me.OnPercentCChanged
        '
        'numProteinPercent
        '
        Me.numProteinPercent.BorderColor = System.Drawing.Color.Gainsboro
        Me.numProteinPercent.BorderSelectedColor = System.Drawing.Color.FromArgb(1, 137, 228)
        Me.numProteinPercent.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numProteinPercent.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numProteinPercent.ForeColor = System.Drawing.Color.Black
        Me.numProteinPercent.Location = New System.Drawing.Point(163, 56)
        Me.numProteinPercent.Name = ResourceStrings.GetString(1875672908)
        Me.numProteinPercent.Size = New System.Drawing.Size(58, 22)
        Me.numProteinPercent.TabIndex = 71
        Me.numProteinPercent.Value = New Decimal(New Integer() {15, 0, 0, 0})
        AddHandler Me.numProteinPercent.ValueChanged, AddressOf Me.OnPercentAChanged
        AddHandler Me.numProteinPercent.StyleChanged, AddressOf Me.OnStyleChanged
        '
        'numCarbPercent
        '
        Me.numCarbPercent.BorderColor = System.Drawing.Color.Gainsboro
        Me.numCarbPercent.BorderSelectedColor = System.Drawing.Color.FromArgb(1, 137, 228)
        Me.numCarbPercent.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.numCarbPercent.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCarbPercent.ForeColor = System.Drawing.Color.Black
        Me.numCarbPercent.Location = New System.Drawing.Point(163, 108)
        Me.numCarbPercent.Name = ResourceStrings.GetString(1875661598)
        Me.numCarbPercent.Size = New System.Drawing.Size(58, 22)
        Me.numCarbPercent.TabIndex = 76
        Me.numCarbPercent.Value = New Decimal(New Integer() {50, 0, 0, 0})
        AddHandler Me.numCarbPercent.ValueChanged, AddressOf Me.OnPercentBChanged
        '
        'lblProtein
        '
        Me.lblProtein.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProtein.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.lblProtein.Location = New System.Drawing.Point(38, 58)
        Me.lblProtein.Name = ResourceStrings.GetString(1875662579)
        Me.lblProtein.Size = New System.Drawing.Size(99, 19)
        Me.lblProtein.TabIndex = 74
        Me.lblProtein.Text = ResourceStrings.GetString(1875672939)
        '
        'pieChart
        '
        Me.pieChart.Location = New System.Drawing.Point(279, 32)
        Me.pieChart.Name = ResourceStrings.GetString(1875661489)
        Me.pieChart.Size = New System.Drawing.Size(170, 170)
        Me.pieChart.TabIndex = 70
        '
        'btnDistributionBack
        '
        Me.btnDistributionBack.BackColor = System.Drawing.Color.FromArgb(0, 172, 236)
        Me.btnDistributionBack.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDistributionBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnDistributionBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnDistributionBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDistributionBack.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDistributionBack.ForeColor = System.Drawing.Color.White
        Me.btnDistributionBack.Location = New System.Drawing.Point(360, 283)
        Me.btnDistributionBack.Name = ResourceStrings.GetString(1875672959)
        Me.btnDistributionBack.Size = New System.Drawing.Size(75, 26)
        Me.btnDistributionBack.TabIndex = 69
        Me.btnDistributionBack.Text = ResourceStrings.GetString(1875669080)
        Me.btnDistributionBack.UseVisualStyleBackColor = False
        AddHandler Me.btnDistributionBack.Click, AddressOf Me.OnGoBackToDistribution
        '
        'btnDistributionNext
        '
        Me.btnDistributionNext.BackColor = System.Drawing.Color.FromArgb(0, 172, 236)
        Me.btnDistributionNext.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDistributionNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnDistributionNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnDistributionNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDistributionNext.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDistributionNext.ForeColor = System.Drawing.Color.White
        Me.btnDistributionNext.Location = New System.Drawing.Point(441, 283)
        Me.btnDistributionNext.Name = ResourceStrings.GetString(1875672841)
        Me.btnDistributionNext.Size = New System.Drawing.Size(75, 26)
        Me.btnDistributionNext.TabIndex = 68
        Me.btnDistributionNext.Text = ResourceStrings.GetString(1875669228)
        Me.btnDistributionNext.UseVisualStyleBackColor = False
        AddHandler Me.btnDistributionNext.Click, AddressOf Me.OnDistributionNext
        '
        'chkOption
        '
        Me.chkOption.Checked = True
        Me.chkOption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOption.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!)
        Me.chkOption.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.chkOption.Location = New System.Drawing.Point(15, 86)
        Me.chkOption.Name = ResourceStrings.GetString(1875672856)
        Me.chkOption.Size = New System.Drawing.Size(514, 24)
        Me.chkOption.TabIndex = 66
        Me.chkOption.Text = ResourceStrings.GetString(1875672893)
        Me.chkOption.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(222, 242, 244)
        Me.ClientSize = New System.Drawing.Size(556, 321)
        Me.Controls.Add(Me.tabControl)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject(ResourceStrings.GetString(1875672728)), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(572, 350)
        Me.MaximumSize = New System.Drawing.Size(572, 359)
        Me.MinimumSize = New System.Drawing.Size(572, 359)
        Me.Name = ResourceStrings.GetString(1875672745)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(1875672646)
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        Me.grpResults.ResumeLayout(False)
        CType(Me._helpIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTargetWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl.ResumeLayout(False)
        Me.tabPageBienvenue.ResumeLayout(False)
        Me.panel1.ResumeLayout(False)
        CType(Me.picWelcome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageProfile.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        CType(Me.picProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProfile.ResumeLayout(False)
        Me.tabPageObjAct.ResumeLayout(False)
        Me.grpGoal.ResumeLayout(False)
        CType(Me.numMonths, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCustomCalories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpActivity.ResumeLayout(False)
        Me.grpActivity.PerformLayout()
        CType(Me.trkActivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageResultat.ResumeLayout(False)
        Me.panel3.ResumeLayout(False)
        CType(Me.picResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageDistribution.ResumeLayout(False)
        Me.grpDistribution.ResumeLayout(False)
        CType(Me.numFatPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numProteinPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCarbPercent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Private components As System.ComponentModel.IContainer    'conteneur de composants requis par le concepteur.
    Private chkOption As System.Windows.Forms.CheckBox
    Friend _helpIcon As System.Windows.Forms.PictureBox
    Private lblActivityEnergyUnit As System.Windows.Forms.Label
    Private lblActivityEnergyCaption As System.Windows.Forms.Label
    Private lblActivityEnergyValue As System.Windows.Forms.Label
    Private rbKilograms As System.Windows.Forms.RadioButton
    Private rbPounds As System.Windows.Forms.RadioButton
    Private rbHeightCm As System.Windows.Forms.RadioButton
    Private rbHeightFeet As System.Windows.Forms.RadioButton
    Private lblDistributionSummary As System.Windows.Forms.Label
    Private dtpBirthDate As System.Windows.Forms.DateTimePicker
    Private grpDistribution As System.Windows.Forms.GroupBox
    Private pieChart As Composants.Pie
    Private numProteinPercent As Composants.NumericUpDownBorder
    Private numCarbPercent As Composants.NumericUpDownBorder
    Private numFatPercent As Composants.NumericUpDownBorder
    Private lblProtein As System.Windows.Forms.Label
    Private lblCarbs As System.Windows.Forms.Label
    Private lblFat As System.Windows.Forms.Label
    Private btnDistributionNext As System.Windows.Forms.Button
    Private btnDistributionBack As System.Windows.Forms.Button
    Private tabPageDistribution As System.Windows.Forms.TabPage
    Private lblWeightUnit As System.Windows.Forms.Label
    Private WithEvents panel3 As System.Windows.Forms.Panel
    Private lblWarning As System.Windows.Forms.Label
    Private picWarning As System.Windows.Forms.PictureBox
    Private picProfile As System.Windows.Forms.PictureBox
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private grpGoal As System.Windows.Forms.GroupBox
    Private lblProfileTitle As System.Windows.Forms.Label
    Private trkActivity As System.Windows.Forms.TrackBar
    Private btnProfileNext As System.Windows.Forms.Button
    Private btnProfileBack As System.Windows.Forms.Button
    Private tabPageProfile As System.Windows.Forms.TabPage
    Private grpActivity As System.Windows.Forms.GroupBox
    Private grpProfile As System.Windows.Forms.GroupBox
    Private lblBasalValue As System.Windows.Forms.Label
    Private lblTargetValue As System.Windows.Forms.Label
    Private picResult As System.Windows.Forms.PictureBox
    Private picWelcome As System.Windows.Forms.PictureBox
    Private lblDuration As System.Windows.Forms.Label
    Private lblMonths As System.Windows.Forms.Label
    Private numMonths As Composants.NumericUpDownBorder
    Private lblBmiCaption As System.Windows.Forms.Label
    Private lblBmiValue As System.Windows.Forms.Label
    Private lblWelcomeText As System.Windows.Forms.Label
    Private lblWelcomeTitle As System.Windows.Forms.Label
    Private lblCustomCalories As System.Windows.Forms.Label
    Private lblResultTitle As System.Windows.Forms.Label
    Private btnSave As System.Windows.Forms.Button
    Private btnResultBack As System.Windows.Forms.Button
    Private btnCalculate As System.Windows.Forms.Button
    Private btnGoalBack As System.Windows.Forms.Button
    Private WithEvents tabPageResultat As System.Windows.Forms.TabPage
    Private btnStart As System.Windows.Forms.Button
    Private btnExit As System.Windows.Forms.Button
    Private WithEvents tabPageObjAct As System.Windows.Forms.TabPage
    Private WithEvents tabPageBienvenue As System.Windows.Forms.TabPage
    Private tabControl As System.Windows.Forms.TabControl
    Private lblBasalUnit As System.Windows.Forms.Label
    Private lblBasalCaption As System.Windows.Forms.Label
    Private numTargetWeight As Composants.NumericUpDownBorder
    Private lblTargetWeight As System.Windows.Forms.Label
    Private numCustomCalories As Composants.NumericUpDownBorder
    Private chkCustomMode As System.Windows.Forms.CheckBox
    Private toolTip As System.Windows.Forms.ToolTip
    Private lblBirthDate As System.Windows.Forms.Label
    Private lblGoal As System.Windows.Forms.Label
    Private lblActivityDescription As System.Windows.Forms.Label
    Private cboGoal As Composants.ComboBoxBorder
    Private numHeight As Composants.NumericUpDownBorder
    Private lblHeight As System.Windows.Forms.Label
    Private cboSex As Composants.ComboBoxBorder
    Private numWeight As Composants.NumericUpDownBorder
    Private lblWeight As System.Windows.Forms.Label
    Private lblSex As System.Windows.Forms.Label
    Private lblName As System.Windows.Forms.Label
    Private txtName As Composants.RichTextBoxBorder
    Private lblTargetUnit As System.Windows.Forms.Label
    Private lblTargetCaption As System.Windows.Forms.Label
    Private grpResults As System.Windows.Forms.GroupBox

End Class
