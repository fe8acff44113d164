Partial Class NutritionForm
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

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NutritionForm))
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label_F9 = New System.Windows.Forms.Label()
        Me.Label_F8 = New System.Windows.Forms.Label()
        Me.Label_F7 = New System.Windows.Forms.Label()
        Me.Label_F6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.PieData22 = New Composants.Pie()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label_F5 = New System.Windows.Forms.Label()
        Me.Label_F4 = New System.Windows.Forms.Label()
        Me.Label_F3 = New System.Windows.Forms.Label()
        Me.Label_F2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PieData7 = New Composants.Pie()
        Me.PictureBoxNext = New System.Windows.Forms.PictureBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBoxPrevious = New System.Windows.Forms.PictureBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.PieData13 = New Composants.Pie()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PieData8 = New Composants.Pie()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label10005 = New System.Windows.Forms.Label()
        Me.Label30003 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.PieData14 = New Composants.Pie()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Pie1 = New Composants.Pie()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Onglet2 = New Composants.Onglet()
        Me.Onglet3 = New Composants.Onglet()
        Me.Onglet4 = New Composants.Onglet()
        Me.Onglet5 = New Composants.Onglet()
        Me.Onglet1 = New Composants.Onglet()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl2.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBoxNext, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBoxPrevious, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl2
        '
        Me.TabControl2.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.ImageList = Me.ImageList1
        Me.TabControl2.ItemSize = New System.Drawing.Size(0, 1)
        Me.TabControl2.Location = New System.Drawing.Point(-5, 53)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Padding = New System.Drawing.Point(10, 4)
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(561, 254)
        Me.TabControl2.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl2.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.PictureBox4)
        Me.TabPage8.Controls.Add(Me.GroupBox4)
        Me.TabPage8.Controls.Add(Me.GroupBox2)
        Me.TabPage8.Controls.Add(Me.PictureBoxNext)
        Me.TabPage8.ImageKey = "CA"
        Me.TabPage8.Location = New System.Drawing.Point(4, 4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(553, 245)
        Me.TabPage8.TabIndex = 4
        Me.TabPage8.Text = "Calorie"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(493, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 83
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Voir la comparaison par portion de repas")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label_F9)
        Me.GroupBox4.Controls.Add(Me.Label_F8)
        Me.GroupBox4.Controls.Add(Me.Label_F7)
        Me.GroupBox4.Controls.Add(Me.Label_F6)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.PieData22)
        Me.GroupBox4.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Gray
        Me.GroupBox4.Location = New System.Drawing.Point(284, 25)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(257, 189)
        Me.GroupBox4.TabIndex = 64
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Calorie du jour"
        '
        'Label_F9
        '
        Me.Label_F9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label_F9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label_F9.Location = New System.Drawing.Point(79, 153)
        Me.Label_F9.Name = "Label_F9"
        Me.Label_F9.Size = New System.Drawing.Size(99, 18)
        Me.Label_F9.TabIndex = 86
        Me.Label_F9.Text = "200  Kcal (00 %)"
        '
        'Label_F8
        '
        Me.Label_F8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label_F8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label_F8.Location = New System.Drawing.Point(79, 116)
        Me.Label_F8.Name = "Label_F8"
        Me.Label_F8.Size = New System.Drawing.Size(62, 18)
        Me.Label_F8.TabIndex = 85
        Me.Label_F8.Text = "200 Kcal"
        '
        'Label_F7
        '
        Me.Label_F7.BackColor = System.Drawing.Color.White
        Me.Label_F7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label_F7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label_F7.Location = New System.Drawing.Point(79, 78)
        Me.Label_F7.Name = "Label_F7"
        Me.Label_F7.Size = New System.Drawing.Size(62, 16)
        Me.Label_F7.TabIndex = 84
        Me.Label_F7.Text = "200 Kcal"
        '
        'Label_F6
        '
        Me.Label_F6.BackColor = System.Drawing.Color.White
        Me.Label_F6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label_F6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label_F6.Location = New System.Drawing.Point(79, 39)
        Me.Label_F6.Name = "Label_F6"
        Me.Label_F6.Size = New System.Drawing.Size(62, 18)
        Me.Label_F6.TabIndex = 83
        Me.Label_F6.Text = "200 Kcal"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(14, 153)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 18)
        Me.Label10.TabIndex = 76
        Me.Label10.Text = "Incidence"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(14, 116)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(61, 18)
        Me.Label29.TabIndex = 76
        Me.Label29.Text = "Apport"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(14, 78)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 16)
        Me.Label30.TabIndex = 77
        Me.Label30.Text = "A couvrir"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(14, 39)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 18)
        Me.Label31.TabIndex = 74
        Me.Label31.Text = "Objectif"
        '
        'PieData22
        '
        Me.PieData22.Location = New System.Drawing.Point(141, 39)
        Me.PieData22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PieData22.Name = "PieData22"
        Me.PieData22.Size = New System.Drawing.Size(120, 121)
        Me.PieData22.TabIndex = 61
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label_F5)
        Me.GroupBox2.Controls.Add(Me.Label_F4)
        Me.GroupBox2.Controls.Add(Me.Label_F3)
        Me.GroupBox2.Controls.Add(Me.Label_F2)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.PieData7)
        Me.GroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Gray
        Me.GroupBox2.Location = New System.Drawing.Point(13, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 189)
        Me.GroupBox2.TabIndex = 63
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Calorie"
        '
        'Label_F5
        '
        Me.Label_F5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label_F5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label_F5.Location = New System.Drawing.Point(74, 153)
        Me.Label_F5.Name = "Label_F5"
        Me.Label_F5.Size = New System.Drawing.Size(104, 18)
        Me.Label_F5.TabIndex = 81
        Me.Label_F5.Text = "200 Kcal (00 %)"
        '
        'Label_F4
        '
        Me.Label_F4.BackColor = System.Drawing.Color.Transparent
        Me.Label_F4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label_F4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label_F4.Location = New System.Drawing.Point(74, 116)
        Me.Label_F4.Name = "Label_F4"
        Me.Label_F4.Size = New System.Drawing.Size(56, 18)
        Me.Label_F4.TabIndex = 80
        Me.Label_F4.Text = "200 Kcal"
        '
        'Label_F3
        '
        Me.Label_F3.BackColor = System.Drawing.Color.White
        Me.Label_F3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label_F3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label_F3.Location = New System.Drawing.Point(74, 78)
        Me.Label_F3.Name = "Label_F3"
        Me.Label_F3.Size = New System.Drawing.Size(56, 16)
        Me.Label_F3.TabIndex = 79
        Me.Label_F3.Text = "200 Kcal"
        '
        'Label_F2
        '
        Me.Label_F2.BackColor = System.Drawing.Color.White
        Me.Label_F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_F2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label_F2.Location = New System.Drawing.Point(74, 39)
        Me.Label_F2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_F2.Name = "Label_F2"
        Me.Label_F2.Size = New System.Drawing.Size(56, 17)
        Me.Label_F2.TabIndex = 78
        Me.Label_F2.Text = "200 Kcal"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(8, 153)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 18)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "Incidence"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(8, 116)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 18)
        Me.Label26.TabIndex = 76
        Me.Label26.Text = "Apport"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(8, 78)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 16)
        Me.Label28.TabIndex = 77
        Me.Label28.Text = "A couvrir"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(8, 39)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 17)
        Me.Label27.TabIndex = 74
        Me.Label27.Text = "Objectif"
        '
        'PieData7
        '
        Me.PieData7.Location = New System.Drawing.Point(134, 41)
        Me.PieData7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PieData7.Name = "PieData7"
        Me.PieData7.Size = New System.Drawing.Size(120, 121)
        Me.PieData7.TabIndex = 60
        '
        'PictureBoxNext
        '
        Me.PictureBoxNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxNext.Image = CType(resources.GetObject("PictureBoxNext.Image"), System.Drawing.Image)
        Me.PictureBoxNext.Location = New System.Drawing.Point(523, 0)
        Me.PictureBoxNext.Name = "PictureBoxNext"
        Me.PictureBoxNext.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxNext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxNext.TabIndex = 82
        Me.PictureBoxNext.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxNext, "Voir La liste des repas")
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PictureBoxPrevious)
        Me.TabPage1.Controls.Add(Me.Panel11)
        Me.TabPage1.Controls.Add(Me.Panel9)
        Me.TabPage1.Controls.Add(Me.Panel8)
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.Panel27)
        Me.TabPage1.Controls.Add(Me.PieData13)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.ImageKey = "CA"
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(553, 245)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Protéine"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PictureBoxPrevious
        '
        Me.PictureBoxPrevious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxPrevious.Image = CType(resources.GetObject("PictureBoxPrevious.Image"), System.Drawing.Image)
        Me.PictureBoxPrevious.Location = New System.Drawing.Point(4, 3)
        Me.PictureBoxPrevious.Name = "PictureBoxPrevious"
        Me.PictureBoxPrevious.Size = New System.Drawing.Size(30, 30)
        Me.PictureBoxPrevious.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPrevious.TabIndex = 81
        Me.PictureBoxPrevious.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Tan
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label34)
        Me.Panel11.Controls.Add(Me.Label35)
        Me.Panel11.Location = New System.Drawing.Point(233, 182)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(290, 25)
        Me.Panel11.TabIndex = 79
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(14, 5)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(88, 18)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "Incidence"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(170, 5)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(135, 17)
        Me.Label35.TabIndex = 57
        Me.Label35.Text = "200"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label40)
        Me.Panel9.Controls.Add(Me.Label41)
        Me.Panel9.Location = New System.Drawing.Point(233, 149)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(290, 25)
        Me.Panel9.TabIndex = 78
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(14, 5)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(50, 23)
        Me.Label40.TabIndex = 54
        Me.Label40.Text = "Apport"
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(170, 5)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(135, 17)
        Me.Label41.TabIndex = 57
        Me.Label41.Text = "200"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label42)
        Me.Panel8.Controls.Add(Me.Label43)
        Me.Panel8.Location = New System.Drawing.Point(233, 116)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(290, 25)
        Me.Panel8.TabIndex = 77
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(14, 5)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(128, 32)
        Me.Label42.TabIndex = 53
        Me.Label42.Text = "Objectif"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(170, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(135, 17)
        Me.Label43.TabIndex = 50
        Me.Label43.Text = "200"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label44)
        Me.Panel7.Controls.Add(Me.Label45)
        Me.Panel7.Location = New System.Drawing.Point(233, 83)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(290, 25)
        Me.Panel7.TabIndex = 76
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(14, 5)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(59, 23)
        Me.Label44.TabIndex = 52
        Me.Label44.Text = "Eaten"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(170, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(135, 17)
        Me.Label45.TabIndex = 49
        Me.Label45.Text = "200"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label46)
        Me.Panel6.Controls.Add(Me.Label47)
        Me.Panel6.Location = New System.Drawing.Point(233, 50)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(290, 25)
        Me.Panel6.TabIndex = 75
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(14, 5)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 23)
        Me.Label46.TabIndex = 58
        Me.Label46.Text = "A Couvrir"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(170, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(135, 17)
        Me.Label47.TabIndex = 48
        Me.Label47.Text = "200"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label38)
        Me.Panel27.Controls.Add(Me.Label39)
        Me.Panel27.Location = New System.Drawing.Point(233, 17)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(290, 25)
        Me.Panel27.TabIndex = 74
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(14, 5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 14)
        Me.Label38.TabIndex = 51
        Me.Label38.Text = "Minimum"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(170, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(135, 17)
        Me.Label39.TabIndex = 47
        Me.Label39.Text = "200"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PieData13
        '
        Me.PieData13.Location = New System.Drawing.Point(15, 20)
        Me.PieData13.Name = "PieData13"
        Me.PieData13.Size = New System.Drawing.Size(202, 188)
        Me.PieData13.TabIndex = 59
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel10)
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Controls.Add(Me.Panel5)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.PieData8)
        Me.TabPage3.ForeColor = System.Drawing.Color.Black
        Me.TabPage3.ImageKey = "CA"
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(553, 245)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Glucide"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Tan
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label32)
        Me.Panel10.Controls.Add(Me.Label33)
        Me.Panel10.Location = New System.Drawing.Point(233, 182)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(290, 25)
        Me.Panel10.TabIndex = 78
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(14, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 16)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "Incidence"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(170, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(135, 17)
        Me.Label33.TabIndex = 70
        Me.Label33.Text = "200"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Location = New System.Drawing.Point(233, 116)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(290, 25)
        Me.Panel4.TabIndex = 74
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(14, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(126, 32)
        Me.Label23.TabIndex = 67
        Me.Label23.Text = "Objectif"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(170, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(135, 17)
        Me.Label22.TabIndex = 64
        Me.Label22.Text = "200"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label37)
        Me.Panel5.Controls.Add(Me.Label36)
        Me.Panel5.Location = New System.Drawing.Point(233, 149)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(290, 25)
        Me.Panel5.TabIndex = 77
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(14, 5)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(50, 23)
        Me.Label37.TabIndex = 68
        Me.Label37.Text = "Apport"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(170, 4)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(135, 17)
        Me.Label36.TabIndex = 70
        Me.Label36.Text = "200"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Location = New System.Drawing.Point(233, 83)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(290, 25)
        Me.Panel3.TabIndex = 76
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(14, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 23)
        Me.Label19.TabIndex = 66
        Me.Label19.Text = "Eaten"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(170, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(135, 17)
        Me.Label21.TabIndex = 63
        Me.Label21.Text = "200"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Location = New System.Drawing.Point(233, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(290, 25)
        Me.Panel2.TabIndex = 75
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(14, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 23)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "A Couvrir"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(170, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(135, 17)
        Me.Label20.TabIndex = 62
        Me.Label20.Text = "200"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Location = New System.Drawing.Point(233, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(290, 25)
        Me.Panel1.TabIndex = 74
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(14, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 14)
        Me.Label13.TabIndex = 65
        Me.Label13.Text = "Minimum"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(170, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 17)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "200"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PieData8
        '
        Me.PieData8.Location = New System.Drawing.Point(15, 20)
        Me.PieData8.Name = "PieData8"
        Me.PieData8.Size = New System.Drawing.Size(202, 188)
        Me.PieData8.TabIndex = 60
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel17)
        Me.TabPage4.Controls.Add(Me.Panel14)
        Me.TabPage4.Controls.Add(Me.Panel13)
        Me.TabPage4.Controls.Add(Me.Panel15)
        Me.TabPage4.Controls.Add(Me.Panel16)
        Me.TabPage4.Controls.Add(Me.Panel12)
        Me.TabPage4.Controls.Add(Me.PieData14)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.ImageKey = "CA"
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(553, 245)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Lipide"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Tan
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label53)
        Me.Panel17.Controls.Add(Me.Label60)
        Me.Panel17.Location = New System.Drawing.Point(233, 182)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(290, 25)
        Me.Panel17.TabIndex = 78
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(14, 5)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(100, 16)
        Me.Label53.TabIndex = 68
        Me.Label53.Text = "Incidence"
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(170, 4)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(135, 17)
        Me.Label60.TabIndex = 70
        Me.Label60.Text = "200"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label10005)
        Me.Panel14.Controls.Add(Me.Label30003)
        Me.Panel14.Location = New System.Drawing.Point(233, 149)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(290, 25)
        Me.Panel14.TabIndex = 77
        '
        'Label10005
        '
        Me.Label10005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10005.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10005.Location = New System.Drawing.Point(14, 5)
        Me.Label10005.Name = "Label10005"
        Me.Label10005.Size = New System.Drawing.Size(50, 23)
        Me.Label10005.TabIndex = 68
        Me.Label10005.Text = "Apport"
        '
        'Label30003
        '
        Me.Label30003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30003.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30003.Location = New System.Drawing.Point(170, 4)
        Me.Label30003.Name = "Label30003"
        Me.Label30003.Size = New System.Drawing.Size(135, 17)
        Me.Label30003.TabIndex = 70
        Me.Label30003.Text = "200"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label55)
        Me.Panel13.Controls.Add(Me.Label63)
        Me.Panel13.Location = New System.Drawing.Point(233, 116)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(290, 25)
        Me.Panel13.TabIndex = 74
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(14, 5)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(137, 18)
        Me.Label55.TabIndex = 67
        Me.Label55.Text = "Objectif"
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(170, 3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(135, 17)
        Me.Label63.TabIndex = 64
        Me.Label63.Text = "200"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label52)
        Me.Panel15.Controls.Add(Me.Label56)
        Me.Panel15.Location = New System.Drawing.Point(233, 17)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(290, 25)
        Me.Panel15.TabIndex = 76
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(14, 5)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(100, 14)
        Me.Label52.TabIndex = 65
        Me.Label52.Text = "Minimum"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(170, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(135, 17)
        Me.Label56.TabIndex = 61
        Me.Label56.Text = "200"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label66)
        Me.Panel16.Controls.Add(Me.Label68)
        Me.Panel16.Location = New System.Drawing.Point(233, 50)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(290, 25)
        Me.Panel16.TabIndex = 75
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(14, 5)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(100, 23)
        Me.Label66.TabIndex = 71
        Me.Label66.Text = "A Couvrir"
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(170, 3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(135, 17)
        Me.Label68.TabIndex = 62
        Me.Label68.Text = "200"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label50)
        Me.Panel12.Controls.Add(Me.Label64)
        Me.Panel12.Location = New System.Drawing.Point(233, 83)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(290, 25)
        Me.Panel12.TabIndex = 74
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(14, 5)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(59, 23)
        Me.Label50.TabIndex = 66
        Me.Label50.Text = "Eaten"
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(170, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(135, 17)
        Me.Label64.TabIndex = 63
        Me.Label64.Text = "200"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PieData14
        '
        Me.PieData14.Location = New System.Drawing.Point(15, 20)
        Me.PieData14.Name = "PieData14"
        Me.PieData14.Size = New System.Drawing.Size(202, 188)
        Me.PieData14.TabIndex = 60
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel26)
        Me.TabPage2.Controls.Add(Me.Panel19)
        Me.TabPage2.Controls.Add(Me.Panel22)
        Me.TabPage2.Controls.Add(Me.Panel21)
        Me.TabPage2.Controls.Add(Me.Panel23)
        Me.TabPage2.Controls.Add(Me.Panel18)
        Me.TabPage2.Controls.Add(Me.Pie1)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.ImageKey = "CA"
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(553, 245)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Page 1"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Tan
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label88)
        Me.Panel26.Controls.Add(Me.Label86)
        Me.Panel26.Location = New System.Drawing.Point(233, 182)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(290, 25)
        Me.Panel26.TabIndex = 76
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(14, 5)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(100, 16)
        Me.Label88.TabIndex = 68
        Me.Label88.Text = "Incidence"
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(170, 4)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(135, 17)
        Me.Label86.TabIndex = 70
        Me.Label86.Text = "200"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label69)
        Me.Panel19.Controls.Add(Me.Label80)
        Me.Panel19.Location = New System.Drawing.Point(233, 50)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(290, 25)
        Me.Panel19.TabIndex = 74
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(14, 5)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(100, 18)
        Me.Label69.TabIndex = 71
        Me.Label69.Text = "A Couvrir"
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(170, 3)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(135, 17)
        Me.Label80.TabIndex = 62
        Me.Label80.Text = "200"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label75)
        Me.Panel22.Controls.Add(Me.Label82)
        Me.Panel22.Location = New System.Drawing.Point(233, 116)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(290, 25)
        Me.Panel22.TabIndex = 75
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(14, 5)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(138, 16)
        Me.Label75.TabIndex = 67
        Me.Label75.Text = "Objectif"
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(170, 3)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(135, 17)
        Me.Label82.TabIndex = 64
        Me.Label82.Text = "200"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label71)
        Me.Panel21.Controls.Add(Me.Label84)
        Me.Panel21.Location = New System.Drawing.Point(233, 83)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(290, 25)
        Me.Panel21.TabIndex = 74
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(14, 5)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(86, 18)
        Me.Label71.TabIndex = 66
        Me.Label71.Text = "Eaten"
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(170, 3)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(135, 17)
        Me.Label84.TabIndex = 63
        Me.Label84.Text = "200"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label77)
        Me.Panel23.Controls.Add(Me.Label79)
        Me.Panel23.Location = New System.Drawing.Point(233, 149)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(290, 25)
        Me.Panel23.TabIndex = 73
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(14, 5)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(50, 22)
        Me.Label77.TabIndex = 68
        Me.Label77.Text = "Apport"
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(170, 4)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(135, 17)
        Me.Label79.TabIndex = 70
        Me.Label79.Text = "200"
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label62)
        Me.Panel18.Controls.Add(Me.Label67)
        Me.Panel18.Location = New System.Drawing.Point(233, 17)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(290, 25)
        Me.Panel18.TabIndex = 72
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(170, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(135, 17)
        Me.Label62.TabIndex = 61
        Me.Label62.Text = "200"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(14, 5)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(100, 14)
        Me.Label67.TabIndex = 65
        Me.Label67.Text = "Minimum"
        '
        'Pie1
        '
        Me.Pie1.Location = New System.Drawing.Point(15, 20)
        Me.Pie1.Name = "Pie1"
        Me.Pie1.Size = New System.Drawing.Size(202, 188)
        Me.Pie1.TabIndex = 60
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "CA")
        Me.ImageList1.Images.SetKeyName(1, "G")
        Me.ImageList1.Images.SetKeyName(2, "P")
        Me.ImageList1.Images.SetKeyName(3, "L")
        Me.ImageList1.Images.SetKeyName(4, "V")
        '
        'Onglet2
        '
        Me.Onglet2.colorSelect = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Onglet2.colorTexte = System.Drawing.Color.Gray
        Me.Onglet2.HeightLine = 5
        Me.Onglet2.IsSelected = True
        Me.Onglet2.Location = New System.Drawing.Point(5, 12)
        Me.Onglet2.myFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Onglet2.Name = "Onglet2"
        Me.Onglet2.Size = New System.Drawing.Size(160, 32)
        Me.Onglet2.TabIndex = 1
        Me.Onglet2.Texte = "Macro nutriment"
        '
        'Onglet3
        '
        Me.Onglet3.colorSelect = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Onglet3.colorTexte = System.Drawing.Color.Gray
        Me.Onglet3.HeightLine = 5
        Me.Onglet3.IsSelected = False
        Me.Onglet3.Location = New System.Drawing.Point(172, 12)
        Me.Onglet3.myFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Onglet3.Name = "Onglet3"
        Me.Onglet3.Size = New System.Drawing.Size(90, 32)
        Me.Onglet3.TabIndex = 2
        Me.Onglet3.Texte = "Bilan"
        '
        'Onglet4
        '
        Me.Onglet4.colorSelect = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Onglet4.colorTexte = System.Drawing.Color.Gray
        Me.Onglet4.HeightLine = 5
        Me.Onglet4.IsSelected = False
        Me.Onglet4.Location = New System.Drawing.Point(364, 12)
        Me.Onglet4.myFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Onglet4.Name = "Onglet4"
        Me.Onglet4.Size = New System.Drawing.Size(90, 32)
        Me.Onglet4.TabIndex = 3
        Me.Onglet4.Texte = "Cholesterol"
        '
        'Onglet5
        '
        Me.Onglet5.colorSelect = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Onglet5.colorTexte = System.Drawing.Color.Gray
        Me.Onglet5.HeightLine = 5
        Me.Onglet5.IsSelected = False
        Me.Onglet5.Location = New System.Drawing.Point(463, 12)
        Me.Onglet5.myFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Onglet5.Name = "Onglet5"
        Me.Onglet5.Size = New System.Drawing.Size(80, 32)
        Me.Onglet5.TabIndex = 4
        Me.Onglet5.Texte = "Vitamine"
        '
        'Onglet1
        '
        Me.Onglet1.colorSelect = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Onglet1.colorTexte = System.Drawing.Color.Gray
        Me.Onglet1.HeightLine = 5
        Me.Onglet1.IsSelected = False
        Me.Onglet1.Location = New System.Drawing.Point(272, 12)
        Me.Onglet1.myFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Onglet1.Name = "Onglet1"
        Me.Onglet1.Size = New System.Drawing.Size(83, 32)
        Me.Onglet1.TabIndex = 5
        Me.Onglet1.Texte = "Repas"
        '
        'NutritionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(551, 300)
        Me.Controls.Add(Me.Onglet1)
        Me.Controls.Add(Me.Onglet5)
        Me.Controls.Add(Me.Onglet4)
        Me.Controls.Add(Me.Onglet3)
        Me.Controls.Add(Me.Onglet2)
        Me.Controls.Add(Me.TabControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NutritionForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consommation dû jour"
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBoxNext, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.PictureBoxPrevious, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_F9 As System.Windows.Forms.Label
    Friend WithEvents Label_F8 As System.Windows.Forms.Label
    Friend WithEvents Label_F7 As System.Windows.Forms.Label
    Friend WithEvents Label_F6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents PieData22 As Composants.Pie
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_F5 As System.Windows.Forms.Label
    Friend WithEvents Label_F4 As System.Windows.Forms.Label
    Friend WithEvents Label_F3 As System.Windows.Forms.Label
    Friend WithEvents Label_F2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents PieData7 As Composants.Pie
    Friend WithEvents PictureBoxNext As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBoxPrevious As System.Windows.Forms.PictureBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents PieData13 As Composants.Pie
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PieData8 As Composants.Pie
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label10005 As System.Windows.Forms.Label
    Friend WithEvents Label30003 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents PieData14 As Composants.Pie
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Pie1 As Composants.Pie
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Onglet2 As Composants.Onglet
    Friend WithEvents Onglet3 As Composants.Onglet
    Friend WithEvents Onglet4 As Composants.Onglet
    Friend WithEvents Onglet5 As Composants.Onglet
    Friend WithEvents Onglet1 As Composants.Onglet
End Class
