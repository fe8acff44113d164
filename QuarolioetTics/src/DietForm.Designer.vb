Partial Class DietForm

    Private components As System.ComponentModel.IContainer
    Private PB_DeleteAll As System.Windows.Forms.PictureBox
    Private ckbx_PoidsReference As System.Windows.Forms.CheckBox
    Private lbl_DeficitCalo As System.Windows.Forms.Label
    Private lbl_DeficitCalo_Valeur As System.Windows.Forms.Label
    Private lbl_DepenseEne As System.Windows.Forms.Label
    Private lbl_DepenseEne_Valeur As System.Windows.Forms.Label
    Private lbl_PoidsDepart As System.Windows.Forms.Label
    Private lbl_PoidsDepart_Valeur As System.Windows.Forms.Label
    Private lbl_UniteTaille As System.Windows.Forms.Label
    Private lbl_UnitePoids As System.Windows.Forms.Label
    Private lbl_UnitePoidsSouhaite As System.Windows.Forms.Label
    Private onglet_Menu_Options As Composants.Onglet
    Private onglet_Menu_Creer As Composants.Onglet
    Private onglet_Menu_Detail As Composants.Onglet
    Private lbl_Aut_Cal As System.Windows.Forms.Label
    Private nud_Aut_Prot As Composants.NumericUpDownBorder
    Private nud_Aut_Lip As Composants.NumericUpDownBorder
    Private nud_Aut_Glu As Composants.NumericUpDownBorder
    Private lbl_Aut_Prot As System.Windows.Forms.Label
    Private lbl_Aut_Glu As System.Windows.Forms.Label
    Private lbl_Aut_Lip As System.Windows.Forms.Label
    Private dtp_DateNaiss As System.Windows.Forms.DateTimePicker
    Private gb_ModifierProfil As System.Windows.Forms.GroupBox
    Private gb_Objectif As System.Windows.Forms.GroupBox
    Private lbl_Ratio_P_Valeur As System.Windows.Forms.Label
    Private lbl_Ratio_L_Valeur As System.Windows.Forms.Label
    Private lbl_Ratio_G_Valeur As System.Windows.Forms.Label
    Private lbl_Ratio_P As System.Windows.Forms.Label
    Private lbl_Ratio_G As System.Windows.Forms.Label
    Private lbl_Ratio_L As System.Windows.Forms.Label
    Private lbl_DateNaissance As System.Windows.Forms.Label
    Private lbl_DateNaissance_Valeur As System.Windows.Forms.Label
    Private gb_Nutritif As System.Windows.Forms.GroupBox
    Friend SettingsPicture As System.Windows.Forms.PictureBox
    Private cbb_Aliment As Composants.ComboBoxBorder
    Private lbl_Aliment As System.Windows.Forms.Label
    Private PB_SaveAliment As System.Windows.Forms.PictureBox
    Private gb_Aliments As System.Windows.Forms.GroupBox
    Private lbl_Objectif_Valeur As System.Windows.Forms.Label
    Private lbl_Objectif As System.Windows.Forms.Label
    Private pnl_1 As System.Windows.Forms.Panel
    Private pnl_2 As System.Windows.Forms.Panel
    Private pnl_3 As System.Windows.Forms.Panel
    Private PB_SaveCouleurs As System.Windows.Forms.PictureBox
    Private lbl_Couleur_1 As System.Windows.Forms.Label
    Private lbl_Couleur_2 As System.Windows.Forms.Label
    Private lbl_Couleur_3 As System.Windows.Forms.Label
    Private cbb_Couleur_1 As Composants.ComboBoxBorder
    Private cbb_Couleur_2 As Composants.ComboBoxBorder
    Private cbb_Couleur_3 As Composants.ComboBoxBorder
    Private gb_Couleurs As System.Windows.Forms.GroupBox
    Private ils_Onglets As System.Windows.Forms.ImageList
    Private page_Options As System.Windows.Forms.TabPage
    Private lbl_UniteCal As System.Windows.Forms.Label
    Private nud_Calories As Composants.NumericUpDownBorder
    Private ckbx_Manuel As System.Windows.Forms.CheckBox
    Private nud_Duree As Composants.NumericUpDownBorder
    Private lbl_Duree As System.Windows.Forms.Label
    Private lbl_UniteDuree As System.Windows.Forms.Label
    Private PB_ModifierProfil As System.Windows.Forms.PictureBox
    Private lbl_Sexe As System.Windows.Forms.Label
    Private lbl_Sexe_Valeur As System.Windows.Forms.Label
    Private PB_Profil As System.Windows.Forms.PictureBox
    Private gb_InfosProfil As System.Windows.Forms.GroupBox
    Private lbl_PoidsSouhaite As System.Windows.Forms.Label
    Private lbl_PoidsSouhaite_Valeur As System.Windows.Forms.Label
    Private PB_Enregistrer As System.Windows.Forms.PictureBox
    Private lbl_DateNaiss As System.Windows.Forms.Label
    Private cbb_Activite As Composants.ComboBoxBorder
    Private lbl_Objectif_Choix As System.Windows.Forms.Label
    Private lbl_Activite As System.Windows.Forms.Label
    Private cbb_Objectif As Composants.ComboBoxBorder
    Private nud_Taille As Composants.NumericUpDownBorder
    Private lbl_Taille As System.Windows.Forms.Label
    Private cbb_Sexe As Composants.ComboBoxBorder
    Private nud_Poids As Composants.NumericUpDownBorder
    Private lbl_Poids As System.Windows.Forms.Label
    Private lbl_Sexe_Choix As System.Windows.Forms.Label
    Private nud_PoidsSouhaite As Composants.NumericUpDownBorder
    Private lbl_PoidsSouhaite_Choix As System.Windows.Forms.Label
    Private ToolTip_DetailProfil As System.Windows.Forms.ToolTip
    Private lbl_IMC As System.Windows.Forms.Label
    Private lbl_IMC_Valeur As System.Windows.Forms.Label
    Private page_Creer As System.Windows.Forms.TabPage
    Private page_Detail As System.Windows.Forms.TabPage
    Private tab_DetailProfil As System.Windows.Forms.TabControl
    Private lbl_CalAutorisees_Valeur As System.Windows.Forms.Label
    Private lbl_TailleProfil_Valeur As System.Windows.Forms.Label
    Private lbl_CalAutorisees As System.Windows.Forms.Label
    Private lbl_TailleProfil As System.Windows.Forms.Label
    Private lbl_PoidsProfil_Valeur As System.Windows.Forms.Label
    Private lbl_PoidsProfil As System.Windows.Forms.Label
    Private lbl_TitreProfil As System.Windows.Forms.Label
    Private lbl_NomProfil As System.Windows.Forms.Label

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DietForm))
        Me.tab_DetailProfil = New System.Windows.Forms.TabControl()
        Me.page_Detail = New System.Windows.Forms.TabPage()
        Me.gb_Nutritif = New System.Windows.Forms.GroupBox()
        Me.lbl_DeficitCalo_Valeur = New System.Windows.Forms.Label()
        Me.lbl_DeficitCalo = New System.Windows.Forms.Label()
        Me.lbl_DepenseEne_Valeur = New System.Windows.Forms.Label()
        Me.lbl_DepenseEne = New System.Windows.Forms.Label()
        Me.lbl_PoidsDepart_Valeur = New System.Windows.Forms.Label()
        Me.lbl_PoidsDepart = New System.Windows.Forms.Label()
        Me.lbl_CalAutorisees = New System.Windows.Forms.Label()
        Me.lbl_CalAutorisees_Valeur = New System.Windows.Forms.Label()
        Me.lbl_Ratio_G_Valeur = New System.Windows.Forms.Label()
        Me.lbl_Ratio_L_Valeur = New System.Windows.Forms.Label()
        Me.lbl_Ratio_P_Valeur = New System.Windows.Forms.Label()
        Me.lbl_Ratio_L = New System.Windows.Forms.Label()
        Me.lbl_Ratio_G = New System.Windows.Forms.Label()
        Me.lbl_Ratio_P = New System.Windows.Forms.Label()
        Me.lbl_Objectif_Valeur = New System.Windows.Forms.Label()
        Me.lbl_Objectif = New System.Windows.Forms.Label()
        Me.lbl_IMC = New System.Windows.Forms.Label()
        Me.lbl_PoidsSouhaite_Valeur = New System.Windows.Forms.Label()
        Me.lbl_IMC_Valeur = New System.Windows.Forms.Label()
        Me.lbl_PoidsSouhaite = New System.Windows.Forms.Label()
        Me.PB_ModifierProfil = New System.Windows.Forms.PictureBox()
        Me.PB_Profil = New System.Windows.Forms.PictureBox()
        Me.gb_InfosProfil = New System.Windows.Forms.GroupBox()
        Me.lbl_DateNaissance_Valeur = New System.Windows.Forms.Label()
        Me.lbl_DateNaissance = New System.Windows.Forms.Label()
        Me.lbl_Sexe = New System.Windows.Forms.Label()
        Me.lbl_Sexe_Valeur = New System.Windows.Forms.Label()
        Me.lbl_PoidsProfil = New System.Windows.Forms.Label()
        Me.lbl_PoidsProfil_Valeur = New System.Windows.Forms.Label()
        Me.lbl_TailleProfil = New System.Windows.Forms.Label()
        Me.lbl_TailleProfil_Valeur = New System.Windows.Forms.Label()
        Me.lbl_TitreProfil = New System.Windows.Forms.Label()
        Me.lbl_NomProfil = New System.Windows.Forms.Label()
        Me.page_Creer = New System.Windows.Forms.TabPage()
        Me.PB_DeleteAll = New System.Windows.Forms.PictureBox()
        Me.gb_Objectif = New System.Windows.Forms.GroupBox()
        Me.lbl_UnitePoidsSouhaite = New System.Windows.Forms.Label()
        Me.lbl_Aut_Cal = New System.Windows.Forms.Label()
        Me.nud_Aut_Glu = New Composants.NumericUpDownBorder()
        Me.nud_Aut_Lip = New Composants.NumericUpDownBorder()
        Me.nud_Aut_Prot = New Composants.NumericUpDownBorder()
        Me.lbl_Aut_Lip = New System.Windows.Forms.Label()
        Me.lbl_Aut_Glu = New System.Windows.Forms.Label()
        Me.lbl_Aut_Prot = New System.Windows.Forms.Label()
        Me.lbl_PoidsSouhaite_Choix = New System.Windows.Forms.Label()
        Me.lbl_Objectif_Choix = New System.Windows.Forms.Label()
        Me.cbb_Objectif = New Composants.ComboBoxBorder()
        Me.lbl_UniteCal = New System.Windows.Forms.Label()
        Me.nud_PoidsSouhaite = New Composants.NumericUpDownBorder()
        Me.ckbx_Manuel = New System.Windows.Forms.CheckBox()
        Me.nud_Calories = New Composants.NumericUpDownBorder()
        Me.nud_Duree = New Composants.NumericUpDownBorder()
        Me.lbl_UniteDuree = New System.Windows.Forms.Label()
        Me.lbl_Duree = New System.Windows.Forms.Label()
        Me.gb_ModifierProfil = New System.Windows.Forms.GroupBox()
        Me.ckbx_PoidsReference = New System.Windows.Forms.CheckBox()
        Me.lbl_UnitePoids = New System.Windows.Forms.Label()
        Me.lbl_UniteTaille = New System.Windows.Forms.Label()
        Me.dtp_DateNaiss = New System.Windows.Forms.DateTimePicker()
        Me.lbl_Sexe_Choix = New System.Windows.Forms.Label()
        Me.cbb_Sexe = New Composants.ComboBoxBorder()
        Me.SettingsPicture = New System.Windows.Forms.PictureBox()
        Me.lbl_DateNaiss = New System.Windows.Forms.Label()
        Me.lbl_Taille = New System.Windows.Forms.Label()
        Me.nud_Taille = New Composants.NumericUpDownBorder()
        Me.nud_Poids = New Composants.NumericUpDownBorder()
        Me.lbl_Poids = New System.Windows.Forms.Label()
        Me.lbl_Activite = New System.Windows.Forms.Label()
        Me.cbb_Activite = New Composants.ComboBoxBorder()
        Me.PB_Enregistrer = New System.Windows.Forms.PictureBox()
        Me.page_Options = New System.Windows.Forms.TabPage()
        Me.gb_Aliments = New System.Windows.Forms.GroupBox()
        Me.PB_SaveAliment = New System.Windows.Forms.PictureBox()
        Me.lbl_Aliment = New System.Windows.Forms.Label()
        Me.cbb_Aliment = New Composants.ComboBoxBorder()
        Me.gb_Couleurs = New System.Windows.Forms.GroupBox()
        Me.pnl_3 = New System.Windows.Forms.Panel()
        Me.pnl_2 = New System.Windows.Forms.Panel()
        Me.pnl_1 = New System.Windows.Forms.Panel()
        Me.PB_SaveCouleurs = New System.Windows.Forms.PictureBox()
        Me.cbb_Couleur_3 = New Composants.ComboBoxBorder()
        Me.cbb_Couleur_2 = New Composants.ComboBoxBorder()
        Me.cbb_Couleur_1 = New Composants.ComboBoxBorder()
        Me.lbl_Couleur_3 = New System.Windows.Forms.Label()
        Me.lbl_Couleur_2 = New System.Windows.Forms.Label()
        Me.lbl_Couleur_1 = New System.Windows.Forms.Label()
        Me.ils_Onglets = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip_DetailProfil = New System.Windows.Forms.ToolTip(Me.components)
        Me.onglet_Menu_Detail = New Composants.Onglet()
        Me.onglet_Menu_Creer = New Composants.Onglet()
        Me.onglet_Menu_Options = New Composants.Onglet()
        Me.tab_DetailProfil.SuspendLayout()
        Me.page_Detail.SuspendLayout()
        Me.gb_Nutritif.SuspendLayout()
        CType(Me.PB_ModifierProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Profil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_InfosProfil.SuspendLayout()
        Me.page_Creer.SuspendLayout()
        CType(Me.PB_DeleteAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Objectif.SuspendLayout()
        CType(Me.nud_Aut_Glu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Aut_Lip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Aut_Prot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_PoidsSouhaite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Calories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Duree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_ModifierProfil.SuspendLayout()
        CType(Me.SettingsPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Taille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Poids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Enregistrer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.page_Options.SuspendLayout()
        Me.gb_Aliments.SuspendLayout()
        CType(Me.PB_SaveAliment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Couleurs.SuspendLayout()
        CType(Me.PB_SaveCouleurs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tab_DetailProfil
        '
        Me.tab_DetailProfil.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tab_DetailProfil.Controls.Add(Me.page_Detail)
        Me.tab_DetailProfil.Controls.Add(Me.page_Creer)
        Me.tab_DetailProfil.Controls.Add(Me.page_Options)
        Me.tab_DetailProfil.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_DetailProfil.ImageList = Me.ils_Onglets
        Me.tab_DetailProfil.ItemSize = New System.Drawing.Size(0, 1)
        Me.tab_DetailProfil.Location = New System.Drawing.Point(-5, 39)
        Me.tab_DetailProfil.Multiline = True
        Me.tab_DetailProfil.Name = ResourceStrings.GetString(1875669412)
        Me.tab_DetailProfil.Padding = New System.Drawing.Point(0, 0)
        Me.tab_DetailProfil.SelectedIndex = 0
        Me.tab_DetailProfil.Size = New System.Drawing.Size(593, 459)
        Me.tab_DetailProfil.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab_DetailProfil.TabIndex = 0
        '
        'page_Detail
        '
        Me.page_Detail.BackColor = System.Drawing.Color.White
        Me.page_Detail.Controls.Add(Me.gb_Nutritif)
        Me.page_Detail.Controls.Add(Me.PB_ModifierProfil)
        Me.page_Detail.Controls.Add(Me.PB_Profil)
        Me.page_Detail.Controls.Add(Me.gb_InfosProfil)
        Me.page_Detail.Controls.Add(Me.lbl_TitreProfil)
        Me.page_Detail.Controls.Add(Me.lbl_NomProfil)
        Me.page_Detail.ImageKey = ResourceStrings.GetString(1875704233)
        Me.page_Detail.Location = New System.Drawing.Point(4, 4)
        Me.page_Detail.Margin = New System.Windows.Forms.Padding(0)
        Me.page_Detail.Name = ResourceStrings.GetString(1875669325)
        Me.page_Detail.Size = New System.Drawing.Size(585, 450)
        Me.page_Detail.TabIndex = 0
        '
        'gb_Nutritif
        '
        Me.gb_Nutritif.Controls.Add(Me.lbl_DeficitCalo_Valeur)
        Me.gb_Nutritif.Controls.Add(Me.lbl_DeficitCalo)
        Me.gb_Nutritif.Controls.Add(Me.lbl_DepenseEne_Valeur)
        Me.gb_Nutritif.Controls.Add(Me.lbl_DepenseEne)
        Me.gb_Nutritif.Controls.Add(Me.lbl_PoidsDepart_Valeur)
        Me.gb_Nutritif.Controls.Add(Me.lbl_PoidsDepart)
        Me.gb_Nutritif.Controls.Add(Me.lbl_CalAutorisees)
        Me.gb_Nutritif.Controls.Add(Me.lbl_CalAutorisees_Valeur)
        Me.gb_Nutritif.Controls.Add(Me.lbl_Ratio_G_Valeur)
        Me.gb_Nutritif.Controls.Add(Me.lbl_Ratio_L_Valeur)
        Me.gb_Nutritif.Controls.Add(Me.lbl_Ratio_P_Valeur)
        Me.gb_Nutritif.Controls.Add(Me.lbl_Ratio_L)
        Me.gb_Nutritif.Controls.Add(Me.lbl_Ratio_G)
        Me.gb_Nutritif.Controls.Add(Me.lbl_Ratio_P)
        Me.gb_Nutritif.Controls.Add(Me.lbl_Objectif_Valeur)
        Me.gb_Nutritif.Controls.Add(Me.lbl_Objectif)
        Me.gb_Nutritif.Controls.Add(Me.lbl_IMC)
        Me.gb_Nutritif.Controls.Add(Me.lbl_PoidsSouhaite_Valeur)
        Me.gb_Nutritif.Controls.Add(Me.lbl_IMC_Valeur)
        Me.gb_Nutritif.Controls.Add(Me.lbl_PoidsSouhaite)
        Me.gb_Nutritif.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Nutritif.ForeColor = System.Drawing.Color.Gray
        Me.gb_Nutritif.Location = New System.Drawing.Point(21, 196)
        Me.gb_Nutritif.Name = ResourceStrings.GetString(1875669773)
        Me.gb_Nutritif.Size = New System.Drawing.Size(535, 227)
        Me.gb_Nutritif.TabIndex = 23
        Me.gb_Nutritif.TabStop = False
        Me.gb_Nutritif.Text = ResourceStrings.GetString(1875704251)
        '
        'lbl_DeficitCalo_Valeur
        '
        Me.lbl_DeficitCalo_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DeficitCalo_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_DeficitCalo_Valeur.Location = New System.Drawing.Point(175, 151)
        Me.lbl_DeficitCalo_Valeur.Name = ResourceStrings.GetString(1875704168)
        Me.lbl_DeficitCalo_Valeur.Size = New System.Drawing.Size(97, 23)
        Me.lbl_DeficitCalo_Valeur.TabIndex = 37
        Me.lbl_DeficitCalo_Valeur.Text = ResourceStrings.GetString(1875661463)
        '
        'lbl_DeficitCalo
        '
        Me.lbl_DeficitCalo.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DeficitCalo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_DeficitCalo.Location = New System.Drawing.Point(20, 152)
        Me.lbl_DeficitCalo.Name = ResourceStrings.GetString(1875666599)
        Me.lbl_DeficitCalo.Size = New System.Drawing.Size(130, 19)
        Me.lbl_DeficitCalo.TabIndex = 36
        Me.lbl_DeficitCalo.Text = ResourceStrings.GetString(1875704191)
        '
        'lbl_DepenseEne_Valeur
        '
        Me.lbl_DepenseEne_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DepenseEne_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_DepenseEne_Valeur.Location = New System.Drawing.Point(177, 112)
        Me.lbl_DepenseEne_Valeur.Name = ResourceStrings.GetString(1875704085)
        Me.lbl_DepenseEne_Valeur.Size = New System.Drawing.Size(101, 23)
        Me.lbl_DepenseEne_Valeur.TabIndex = 35
        Me.lbl_DepenseEne_Valeur.Text = ResourceStrings.GetString(1875661463)
        '
        'lbl_DepenseEne
        '
        Me.lbl_DepenseEne.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DepenseEne.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_DepenseEne.Location = New System.Drawing.Point(20, 113)
        Me.lbl_DepenseEne.Name = ResourceStrings.GetString(1875695005)
        Me.lbl_DepenseEne.Size = New System.Drawing.Size(159, 18)
        Me.lbl_DepenseEne.TabIndex = 34
        Me.lbl_DepenseEne.Text = ResourceStrings.GetString(1875704119)
        '
        'lbl_PoidsDepart_Valeur
        '
        Me.lbl_PoidsDepart_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PoidsDepart_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_PoidsDepart_Valeur.Location = New System.Drawing.Point(423, 76)
        Me.lbl_PoidsDepart_Valeur.Name = ResourceStrings.GetString(1875704019)
        Me.lbl_PoidsDepart_Valeur.Size = New System.Drawing.Size(89, 23)
        Me.lbl_PoidsDepart_Valeur.TabIndex = 33
        Me.lbl_PoidsDepart_Valeur.Text = ResourceStrings.GetString(1875670823)
        '
        'lbl_PoidsDepart
        '
        Me.lbl_PoidsDepart.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PoidsDepart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_PoidsDepart.Location = New System.Drawing.Point(278, 76)
        Me.lbl_PoidsDepart.Name = ResourceStrings.GetString(1875694963)
        Me.lbl_PoidsDepart.Size = New System.Drawing.Size(127, 23)
        Me.lbl_PoidsDepart.TabIndex = 32
        Me.lbl_PoidsDepart.Text = ResourceStrings.GetString(1875704042)
        '
        'lbl_CalAutorisees
        '
        Me.lbl_CalAutorisees.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CalAutorisees.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_CalAutorisees.Location = New System.Drawing.Point(278, 113)
        Me.lbl_CalAutorisees.Name = ResourceStrings.GetString(1875661143)
        Me.lbl_CalAutorisees.Size = New System.Drawing.Size(143, 19)
        Me.lbl_CalAutorisees.TabIndex = 24
        Me.lbl_CalAutorisees.Text = ResourceStrings.GetString(1875703938)
        '
        'lbl_CalAutorisees_Valeur
        '
        Me.lbl_CalAutorisees_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CalAutorisees_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_CalAutorisees_Valeur.Location = New System.Drawing.Point(423, 112)
        Me.lbl_CalAutorisees_Valeur.Name = ResourceStrings.GetString(1875703966)
        Me.lbl_CalAutorisees_Valeur.Size = New System.Drawing.Size(97, 23)
        Me.lbl_CalAutorisees_Valeur.TabIndex = 25
        Me.lbl_CalAutorisees_Valeur.Text = ResourceStrings.GetString(1875661463)
        '
        'lbl_Ratio_G_Valeur
        '
        Me.lbl_Ratio_G_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ratio_G_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_Ratio_G_Valeur.Location = New System.Drawing.Point(173, 187)
        Me.lbl_Ratio_G_Valeur.Name = ResourceStrings.GetString(1875703992)
        Me.lbl_Ratio_G_Valeur.Size = New System.Drawing.Size(89, 23)
        Me.lbl_Ratio_G_Valeur.TabIndex = 31
        Me.lbl_Ratio_G_Valeur.Text = ResourceStrings.GetString(1875670823)
        '
        'lbl_Ratio_L_Valeur
        '
        Me.lbl_Ratio_L_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ratio_L_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_Ratio_L_Valeur.Location = New System.Drawing.Point(423, 188)
        Me.lbl_Ratio_L_Valeur.Name = ResourceStrings.GetString(1875703884)
        Me.lbl_Ratio_L_Valeur.Size = New System.Drawing.Size(89, 23)
        Me.lbl_Ratio_L_Valeur.TabIndex = 30
        Me.lbl_Ratio_L_Valeur.Text = ResourceStrings.GetString(1875670823)
        '
        'lbl_Ratio_P_Valeur
        '
        Me.lbl_Ratio_P_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ratio_P_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_Ratio_P_Valeur.Location = New System.Drawing.Point(423, 152)
        Me.lbl_Ratio_P_Valeur.Name = ResourceStrings.GetString(1875703907)
        Me.lbl_Ratio_P_Valeur.Size = New System.Drawing.Size(89, 23)
        Me.lbl_Ratio_P_Valeur.TabIndex = 29
        Me.lbl_Ratio_P_Valeur.Text = ResourceStrings.GetString(1875670823)
        '
        'lbl_Ratio_L
        '
        Me.lbl_Ratio_L.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ratio_L.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Ratio_L.Location = New System.Drawing.Point(278, 188)
        Me.lbl_Ratio_L.Name = ResourceStrings.GetString(1875661463)
        Me.lbl_Ratio_L.Size = New System.Drawing.Size(72, 23)
        Me.lbl_Ratio_L.TabIndex = 28
        Me.lbl_Ratio_L.Text = ResourceStrings.GetString(1875703927)
        '
        'lbl_Ratio_G
        '
        Me.lbl_Ratio_G.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ratio_G.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Ratio_G.Location = New System.Drawing.Point(20, 188)
        Me.lbl_Ratio_G.Name = ResourceStrings.GetString(1875661181)
        Me.lbl_Ratio_G.Size = New System.Drawing.Size(72, 23)
        Me.lbl_Ratio_G.TabIndex = 27
        Me.lbl_Ratio_G.Text = ResourceStrings.GetString(1875703815)
        '
        'lbl_Ratio_P
        '
        Me.lbl_Ratio_P.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ratio_P.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Ratio_P.Location = New System.Drawing.Point(278, 152)
        Me.lbl_Ratio_P.Name = ResourceStrings.GetString(1875662002)
        Me.lbl_Ratio_P.Size = New System.Drawing.Size(72, 23)
        Me.lbl_Ratio_P.TabIndex = 26
        Me.lbl_Ratio_P.Text = ResourceStrings.GetString(1875703828)
        '
        'lbl_Objectif_Valeur
        '
        Me.lbl_Objectif_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Objectif_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_Objectif_Valeur.Location = New System.Drawing.Point(423, 39)
        Me.lbl_Objectif_Valeur.Name = ResourceStrings.GetString(1875703845)
        Me.lbl_Objectif_Valeur.Size = New System.Drawing.Size(102, 23)
        Me.lbl_Objectif_Valeur.TabIndex = 22
        Me.lbl_Objectif_Valeur.Text = ResourceStrings.GetString(1875672969)
        '
        'lbl_Objectif
        '
        Me.lbl_Objectif.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Objectif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Objectif.Location = New System.Drawing.Point(278, 39)
        Me.lbl_Objectif.Name = ResourceStrings.GetString(1875673006)
        Me.lbl_Objectif.Size = New System.Drawing.Size(72, 23)
        Me.lbl_Objectif.TabIndex = 23
        Me.lbl_Objectif.Text = ResourceStrings.GetString(1875703865)
        '
        'lbl_IMC
        '
        Me.lbl_IMC.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IMC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_IMC.Location = New System.Drawing.Point(20, 38)
        Me.lbl_IMC.Name = ResourceStrings.GetString(1875661500)
        Me.lbl_IMC.Size = New System.Drawing.Size(88, 23)
        Me.lbl_IMC.TabIndex = 16
        Me.lbl_IMC.Text = ResourceStrings.GetString(1875697524)
        '
        'lbl_PoidsSouhaite_Valeur
        '
        Me.lbl_PoidsSouhaite_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PoidsSouhaite_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_PoidsSouhaite_Valeur.Location = New System.Drawing.Point(175, 76)
        Me.lbl_PoidsSouhaite_Valeur.Name = ResourceStrings.GetString(1875704782)
        Me.lbl_PoidsSouhaite_Valeur.Size = New System.Drawing.Size(89, 23)
        Me.lbl_PoidsSouhaite_Valeur.TabIndex = 19
        Me.lbl_PoidsSouhaite_Valeur.Text = ResourceStrings.GetString(1875670823)
        '
        'lbl_IMC_Valeur
        '
        Me.lbl_IMC_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IMC_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_IMC_Valeur.Location = New System.Drawing.Point(175, 39)
        Me.lbl_IMC_Valeur.Name = ResourceStrings.GetString(1875704807)
        Me.lbl_IMC_Valeur.Size = New System.Drawing.Size(87, 23)
        Me.lbl_IMC_Valeur.TabIndex = 17
        Me.lbl_IMC_Valeur.Text = ResourceStrings.GetString(1875669299)
        '
        'lbl_PoidsSouhaite
        '
        Me.lbl_PoidsSouhaite.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PoidsSouhaite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_PoidsSouhaite.Location = New System.Drawing.Point(20, 76)
        Me.lbl_PoidsSouhaite.Name = ResourceStrings.GetString(1875670833)
        Me.lbl_PoidsSouhaite.Size = New System.Drawing.Size(127, 23)
        Me.lbl_PoidsSouhaite.TabIndex = 18
        Me.lbl_PoidsSouhaite.Text = ResourceStrings.GetString(1875669604)
        '
        'PB_ModifierProfil
        '
        Me.PB_ModifierProfil.BackColor = System.Drawing.Color.Transparent
        Me.PB_ModifierProfil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_ModifierProfil.Image = CType(resources.GetObject(ResourceStrings.GetString(1875659116)), System.Drawing.Image)
        Me.PB_ModifierProfil.Location = New System.Drawing.Point(538, 3)
        Me.PB_ModifierProfil.Name = ResourceStrings.GetString(1875659012)
        Me.PB_ModifierProfil.Size = New System.Drawing.Size(32, 33)
        Me.PB_ModifierProfil.TabIndex = 22
        Me.PB_ModifierProfil.TabStop = False
        Me.ToolTip_DetailProfil.SetToolTip(Me.PB_ModifierProfil, ResourceStrings.GetString(1875704822))
        Me.PB_ModifierProfil.Visible = False
        AddHandler Me.PB_ModifierProfil.Click, AddressOf Me.OnHiddenPictureClick
        '
        'PB_Profil
        '
        Me.PB_Profil.Image = CType(resources.GetObject(ResourceStrings.GetString(1875661094)), System.Drawing.Image)
        Me.PB_Profil.Location = New System.Drawing.Point(52, 15)
        Me.PB_Profil.Name = ResourceStrings.GetString(1875661118)
        Me.PB_Profil.Size = New System.Drawing.Size(42, 42)
        Me.PB_Profil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Profil.TabIndex = 21
        Me.PB_Profil.TabStop = False
        '
        'gb_InfosProfil
        '
        Me.gb_InfosProfil.Controls.Add(Me.lbl_DateNaissance_Valeur)
        Me.gb_InfosProfil.Controls.Add(Me.lbl_DateNaissance)
        Me.gb_InfosProfil.Controls.Add(Me.lbl_Sexe)
        Me.gb_InfosProfil.Controls.Add(Me.lbl_Sexe_Valeur)
        Me.gb_InfosProfil.Controls.Add(Me.lbl_PoidsProfil)
        Me.gb_InfosProfil.Controls.Add(Me.lbl_PoidsProfil_Valeur)
        Me.gb_InfosProfil.Controls.Add(Me.lbl_TailleProfil)
        Me.gb_InfosProfil.Controls.Add(Me.lbl_TailleProfil_Valeur)
        Me.gb_InfosProfil.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_InfosProfil.ForeColor = System.Drawing.Color.Gray
        Me.gb_InfosProfil.Location = New System.Drawing.Point(21, 70)
        Me.gb_InfosProfil.Name = ResourceStrings.GetString(1875661937)
        Me.gb_InfosProfil.Size = New System.Drawing.Size(535, 110)
        Me.gb_InfosProfil.TabIndex = 20
        Me.gb_InfosProfil.TabStop = False
        Me.gb_InfosProfil.Text = ResourceStrings.GetString(1875704742)
        '
        'lbl_DateNaissance_Valeur
        '
        Me.lbl_DateNaissance_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DateNaissance_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_DateNaissance_Valeur.Location = New System.Drawing.Point(169, 72)
        Me.lbl_DateNaissance_Valeur.Name = ResourceStrings.GetString(1875704643)
        Me.lbl_DateNaissance_Valeur.Size = New System.Drawing.Size(75, 23)
        Me.lbl_DateNaissance_Valeur.TabIndex = 23
        Me.lbl_DateNaissance_Valeur.Text = ResourceStrings.GetString(1875704643)
        '
        'lbl_DateNaissance
        '
        Me.lbl_DateNaissance.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DateNaissance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_DateNaissance.Location = New System.Drawing.Point(26, 72)
        Me.lbl_DateNaissance.Name = ResourceStrings.GetString(1875658934)
        Me.lbl_DateNaissance.Size = New System.Drawing.Size(137, 23)
        Me.lbl_DateNaissance.TabIndex = 22
        Me.lbl_DateNaissance.Text = ResourceStrings.GetString(1875669941)
        '
        'lbl_Sexe
        '
        Me.lbl_Sexe.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sexe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Sexe.Location = New System.Drawing.Point(29, 34)
        Me.lbl_Sexe.Name = ResourceStrings.GetString(1875669809)
        Me.lbl_Sexe.Size = New System.Drawing.Size(52, 23)
        Me.lbl_Sexe.TabIndex = 21
        Me.lbl_Sexe.Text = ResourceStrings.GetString(1875669996)
        '
        'lbl_Sexe_Valeur
        '
        Me.lbl_Sexe_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sexe_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_Sexe_Valeur.Location = New System.Drawing.Point(169, 34)
        Me.lbl_Sexe_Valeur.Name = ResourceStrings.GetString(1875704664)
        Me.lbl_Sexe_Valeur.Size = New System.Drawing.Size(87, 23)
        Me.lbl_Sexe_Valeur.TabIndex = 20
        Me.lbl_Sexe_Valeur.Text = ResourceStrings.GetString(1875669710)
        '
        'lbl_PoidsProfil
        '
        Me.lbl_PoidsProfil.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PoidsProfil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_PoidsProfil.Location = New System.Drawing.Point(314, 72)
        Me.lbl_PoidsProfil.Name = ResourceStrings.GetString(1875659286)
        Me.lbl_PoidsProfil.Size = New System.Drawing.Size(97, 23)
        Me.lbl_PoidsProfil.TabIndex = 10
        Me.lbl_PoidsProfil.Text = ResourceStrings.GetString(1875704680)
        '
        'lbl_PoidsProfil_Valeur
        '
        Me.lbl_PoidsProfil_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PoidsProfil_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_PoidsProfil_Valeur.Location = New System.Drawing.Point(426, 72)
        Me.lbl_PoidsProfil_Valeur.Name = ResourceStrings.GetString(1875704701)
        Me.lbl_PoidsProfil_Valeur.Size = New System.Drawing.Size(95, 23)
        Me.lbl_PoidsProfil_Valeur.TabIndex = 11
        Me.lbl_PoidsProfil_Valeur.Text = ResourceStrings.GetString(1875662002)
        '
        'lbl_TailleProfil
        '
        Me.lbl_TailleProfil.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TailleProfil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_TailleProfil.Location = New System.Drawing.Point(314, 34)
        Me.lbl_TailleProfil.Name = ResourceStrings.GetString(1875661825)
        Me.lbl_TailleProfil.Size = New System.Drawing.Size(66, 23)
        Me.lbl_TailleProfil.TabIndex = 12
        Me.lbl_TailleProfil.Text = ResourceStrings.GetString(1875669930)
        '
        'lbl_TailleProfil_Valeur
        '
        Me.lbl_TailleProfil_Valeur.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TailleProfil_Valeur.ForeColor = System.Drawing.Color.Black
        Me.lbl_TailleProfil_Valeur.Location = New System.Drawing.Point(426, 34)
        Me.lbl_TailleProfil_Valeur.Name = ResourceStrings.GetString(1875665594)
        Me.lbl_TailleProfil_Valeur.Size = New System.Drawing.Size(96, 23)
        Me.lbl_TailleProfil_Valeur.TabIndex = 14
        Me.lbl_TailleProfil_Valeur.Text = ResourceStrings.GetString(1875661181)
        '
        'lbl_TitreProfil
        '
        Me.lbl_TitreProfil.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TitreProfil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_TitreProfil.Location = New System.Drawing.Point(123, 27)
        Me.lbl_TitreProfil.Name = ResourceStrings.GetString(1875659372)
        Me.lbl_TitreProfil.Size = New System.Drawing.Size(164, 23)
        Me.lbl_TitreProfil.TabIndex = 9
        Me.lbl_TitreProfil.Text = ResourceStrings.GetString(1875704596)
        '
        'lbl_NomProfil
        '
        Me.lbl_NomProfil.Font = New System.Drawing.Font(ResourceStrings.GetString(1875704144), 11.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_NomProfil.ForeColor = System.Drawing.Color.Black
        Me.lbl_NomProfil.Location = New System.Drawing.Point(309, 27)
        Me.lbl_NomProfil.Name = ResourceStrings.GetString(1875640788)
        Me.lbl_NomProfil.Size = New System.Drawing.Size(242, 23)
        Me.lbl_NomProfil.TabIndex = 8
        Me.lbl_NomProfil.Text = ResourceStrings.GetString(1875640788)
        '
        'page_Creer
        '
        Me.page_Creer.BackColor = System.Drawing.Color.White
        Me.page_Creer.Controls.Add(Me.PB_DeleteAll)
        Me.page_Creer.Controls.Add(Me.gb_Objectif)
        Me.page_Creer.Controls.Add(Me.gb_ModifierProfil)
        Me.page_Creer.Controls.Add(Me.PB_Enregistrer)
        Me.page_Creer.Location = New System.Drawing.Point(4, 4)
        Me.page_Creer.Name = ResourceStrings.GetString(1875704625)
        Me.page_Creer.Padding = New System.Windows.Forms.Padding(3)
        Me.page_Creer.Size = New System.Drawing.Size(585, 450)
        Me.page_Creer.TabIndex = 1
        Me.page_Creer.UseVisualStyleBackColor = True
        '
        'PB_DeleteAll
        '
        Me.PB_DeleteAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_DeleteAll.Image = CType(resources.GetObject(ResourceStrings.GetString(1875704512)), System.Drawing.Image)
        Me.PB_DeleteAll.Location = New System.Drawing.Point(314, 389)
        Me.PB_DeleteAll.Name = ResourceStrings.GetString(1875696984)
        Me.PB_DeleteAll.Size = New System.Drawing.Size(42, 42)
        Me.PB_DeleteAll.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_DeleteAll.TabIndex = 80
        Me.PB_DeleteAll.TabStop = False
        Me.ToolTip_DetailProfil.SetToolTip(Me.PB_DeleteAll, ResourceStrings.GetString(1875704536))
        AddHandler Me.PB_DeleteAll.Click, AddressOf Me.ConfirmAndExit
        '
        'gb_Objectif
        '
        Me.gb_Objectif.Controls.Add(Me.lbl_UnitePoidsSouhaite)
        Me.gb_Objectif.Controls.Add(Me.lbl_Aut_Cal)
        Me.gb_Objectif.Controls.Add(Me.nud_Aut_Glu)
        Me.gb_Objectif.Controls.Add(Me.nud_Aut_Lip)
        Me.gb_Objectif.Controls.Add(Me.nud_Aut_Prot)
        Me.gb_Objectif.Controls.Add(Me.lbl_Aut_Lip)
        Me.gb_Objectif.Controls.Add(Me.lbl_Aut_Glu)
        Me.gb_Objectif.Controls.Add(Me.lbl_Aut_Prot)
        Me.gb_Objectif.Controls.Add(Me.lbl_PoidsSouhaite_Choix)
        Me.gb_Objectif.Controls.Add(Me.lbl_Objectif_Choix)
        Me.gb_Objectif.Controls.Add(Me.cbb_Objectif)
        Me.gb_Objectif.Controls.Add(Me.lbl_UniteCal)
        Me.gb_Objectif.Controls.Add(Me.nud_PoidsSouhaite)
        Me.gb_Objectif.Controls.Add(Me.ckbx_Manuel)
        Me.gb_Objectif.Controls.Add(Me.nud_Calories)
        Me.gb_Objectif.Controls.Add(Me.nud_Duree)
        Me.gb_Objectif.Controls.Add(Me.lbl_UniteDuree)
        Me.gb_Objectif.Controls.Add(Me.lbl_Duree)
        Me.gb_Objectif.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Objectif.ForeColor = System.Drawing.Color.Gray
        Me.gb_Objectif.Location = New System.Drawing.Point(22, 167)
        Me.gb_Objectif.Name = ResourceStrings.GetString(1875691553)
        Me.gb_Objectif.Size = New System.Drawing.Size(537, 208)
        Me.gb_Objectif.TabIndex = 79
        Me.gb_Objectif.TabStop = False
        Me.gb_Objectif.Text = ResourceStrings.GetString(1875704251)
        '
        'lbl_UnitePoidsSouhaite
        '
        Me.lbl_UnitePoidsSouhaite.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UnitePoidsSouhaite.Location = New System.Drawing.Point(222, 37)
        Me.lbl_UnitePoidsSouhaite.Name = ResourceStrings.GetString(1875704385)
        Me.lbl_UnitePoidsSouhaite.Size = New System.Drawing.Size(36, 23)
        Me.lbl_UnitePoidsSouhaite.TabIndex = 84
        Me.lbl_UnitePoidsSouhaite.Text = ResourceStrings.GetString(1875665817)
        '
        'lbl_Aut_Cal
        '
        Me.lbl_Aut_Cal.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Aut_Cal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Aut_Cal.Location = New System.Drawing.Point(293, 128)
        Me.lbl_Aut_Cal.Name = ResourceStrings.GetString(1875672969)
        Me.lbl_Aut_Cal.Size = New System.Drawing.Size(73, 21)
        Me.lbl_Aut_Cal.TabIndex = 83
        Me.lbl_Aut_Cal.Text = ResourceStrings.GetString(1875704408)
        '
        'nud_Aut_Glu
        '
        Me.nud_Aut_Glu.BorderColor = System.Drawing.Color.Gainsboro
        Me.nud_Aut_Glu.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.nud_Aut_Glu.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.nud_Aut_Glu.Enabled = False
        Me.nud_Aut_Glu.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_Aut_Glu.ForeColor = System.Drawing.Color.Black
        Me.nud_Aut_Glu.Location = New System.Drawing.Point(151, 164)
        Me.nud_Aut_Glu.Name = ResourceStrings.GetString(1875704425)
        Me.nud_Aut_Glu.Size = New System.Drawing.Size(65, 22)
        Me.nud_Aut_Glu.TabIndex = 82
        Me.nud_Aut_Glu.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_Aut_Lip
        '
        Me.nud_Aut_Lip.BorderColor = System.Drawing.Color.Gainsboro
        Me.nud_Aut_Lip.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.nud_Aut_Lip.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.nud_Aut_Lip.Enabled = False
        Me.nud_Aut_Lip.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_Aut_Lip.ForeColor = System.Drawing.Color.Black
        Me.nud_Aut_Lip.Location = New System.Drawing.Point(388, 165)
        Me.nud_Aut_Lip.Name = ResourceStrings.GetString(1875704325)
        Me.nud_Aut_Lip.Size = New System.Drawing.Size(64, 22)
        Me.nud_Aut_Lip.TabIndex = 81
        Me.nud_Aut_Lip.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_Aut_Prot
        '
        Me.nud_Aut_Prot.BorderColor = System.Drawing.Color.Gainsboro
        Me.nud_Aut_Prot.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.nud_Aut_Prot.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.nud_Aut_Prot.Enabled = False
        Me.nud_Aut_Prot.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_Aut_Prot.ForeColor = System.Drawing.Color.Black
        Me.nud_Aut_Prot.Location = New System.Drawing.Point(151, 127)
        Me.nud_Aut_Prot.Name = ResourceStrings.GetString(1875704352)
        Me.nud_Aut_Prot.Size = New System.Drawing.Size(65, 22)
        Me.nud_Aut_Prot.TabIndex = 80
        Me.nud_Aut_Prot.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_Aut_Lip
        '
        Me.lbl_Aut_Lip.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Aut_Lip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Aut_Lip.Location = New System.Drawing.Point(286, 166)
        Me.lbl_Aut_Lip.Name = ResourceStrings.GetString(1875669710)
        Me.lbl_Aut_Lip.Size = New System.Drawing.Size(80, 21)
        Me.lbl_Aut_Lip.TabIndex = 79
        Me.lbl_Aut_Lip.Text = ResourceStrings.GetString(1875704380)
        '
        'lbl_Aut_Glu
        '
        Me.lbl_Aut_Glu.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Aut_Glu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Aut_Glu.Location = New System.Drawing.Point(16, 165)
        Me.lbl_Aut_Glu.Name = ResourceStrings.GetString(1875670823)
        Me.lbl_Aut_Glu.Size = New System.Drawing.Size(88, 21)
        Me.lbl_Aut_Glu.TabIndex = 78
        Me.lbl_Aut_Glu.Text = ResourceStrings.GetString(1875674578)
        '
        'lbl_Aut_Prot
        '
        Me.lbl_Aut_Prot.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Aut_Prot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Aut_Prot.Location = New System.Drawing.Point(16, 128)
        Me.lbl_Aut_Prot.Name = ResourceStrings.GetString(1875669299)
        Me.lbl_Aut_Prot.Size = New System.Drawing.Size(124, 21)
        Me.lbl_Aut_Prot.TabIndex = 77
        Me.lbl_Aut_Prot.Text = ResourceStrings.GetString(1875674593)
        '
        'lbl_PoidsSouhaite_Choix
        '
        Me.lbl_PoidsSouhaite_Choix.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PoidsSouhaite_Choix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_PoidsSouhaite_Choix.Location = New System.Drawing.Point(16, 37)
        Me.lbl_PoidsSouhaite_Choix.Name = ResourceStrings.GetString(1875661408)
        Me.lbl_PoidsSouhaite_Choix.Size = New System.Drawing.Size(120, 21)
        Me.lbl_PoidsSouhaite_Choix.TabIndex = 49
        Me.lbl_PoidsSouhaite_Choix.Text = ResourceStrings.GetString(1875669604)
        '
        'lbl_Objectif_Choix
        '
        Me.lbl_Objectif_Choix.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Objectif_Choix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Objectif_Choix.Location = New System.Drawing.Point(16, 79)
        Me.lbl_Objectif_Choix.Name = ResourceStrings.GetString(1875668436)
        Me.lbl_Objectif_Choix.Size = New System.Drawing.Size(124, 21)
        Me.lbl_Objectif_Choix.TabIndex = 46
        Me.lbl_Objectif_Choix.Text = ResourceStrings.GetString(1875672527)
        '
        'cbb_Objectif
        '
        Me.cbb_Objectif.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbb_Objectif.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cbb_Objectif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_Objectif.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbb_Objectif.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbb_Objectif.ForeColor = System.Drawing.Color.Black
        Me.cbb_Objectif.Items.AddRange(New Object() {ResourceStrings.GetString(1875669631), ResourceStrings.GetString(1875669520), ResourceStrings.GetString(1875669539)})
        Me.cbb_Objectif.Location = New System.Drawing.Point(147, 77)
        Me.cbb_Objectif.Name = ResourceStrings.GetString(1875674612)
        Me.cbb_Objectif.Size = New System.Drawing.Size(107, 23)
        Me.cbb_Objectif.TabIndex = 47
        AddHandler Me.cbb_Objectif.SelectedIndexChanged, AddressOf Me.SyncTargetWeight
        '
        'lbl_UniteCal
        '
        Me.lbl_UniteCal.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UniteCal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_UniteCal.Location = New System.Drawing.Point(454, 131)
        Me.lbl_UniteCal.Name = ResourceStrings.GetString(1875669161)
        Me.lbl_UniteCal.Size = New System.Drawing.Size(60, 23)
        Me.lbl_UniteCal.TabIndex = 76
        Me.lbl_UniteCal.Text = ResourceStrings.GetString(1875674511)
        '
        'nud_PoidsSouhaite
        '
        Me.nud_PoidsSouhaite.BorderColor = System.Drawing.Color.Gainsboro
        Me.nud_PoidsSouhaite.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.nud_PoidsSouhaite.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.nud_PoidsSouhaite.DecimalPlaces = 2
        Me.nud_PoidsSouhaite.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_PoidsSouhaite.ForeColor = System.Drawing.Color.Black
        Me.nud_PoidsSouhaite.Location = New System.Drawing.Point(151, 36)
        Me.nud_PoidsSouhaite.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nud_PoidsSouhaite.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_PoidsSouhaite.Name = ResourceStrings.GetString(1875674527)
        Me.nud_PoidsSouhaite.Size = New System.Drawing.Size(65, 22)
        Me.nud_PoidsSouhaite.TabIndex = 48
        Me.nud_PoidsSouhaite.Value = New Decimal(New Integer() {1, 0, 0, 0})
        AddHandler Me.nud_PoidsSouhaite.KeyDown, AddressOf Me.BlockDecimalKeyTarget
        '
        'ckbx_Manuel
        '
        Me.ckbx_Manuel.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!)
        Me.ckbx_Manuel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ckbx_Manuel.Location = New System.Drawing.Point(293, 75)
        Me.ckbx_Manuel.Name = ResourceStrings.GetString(1875659299)
        Me.ckbx_Manuel.Size = New System.Drawing.Size(225, 36)
        Me.ckbx_Manuel.TabIndex = 75
        Me.ckbx_Manuel.Text = ResourceStrings.GetString(1875674556)
        Me.ckbx_Manuel.UseVisualStyleBackColor = True
        AddHandler Me.ckbx_Manuel.CheckedChanged, AddressOf Me.ToggleManualInputs
        '
        'nud_Calories
        '
        Me.nud_Calories.BorderColor = System.Drawing.Color.Gainsboro
        Me.nud_Calories.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.nud_Calories.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.nud_Calories.Enabled = False
        Me.nud_Calories.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_Calories.ForeColor = System.Drawing.Color.Black
        Me.nud_Calories.Location = New System.Drawing.Point(388, 128)
        Me.nud_Calories.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nud_Calories.Name = ResourceStrings.GetString(1875674482)
        Me.nud_Calories.Size = New System.Drawing.Size(64, 22)
        Me.nud_Calories.TabIndex = 65
        Me.nud_Calories.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nud_Duree
        '
        Me.nud_Duree.BorderColor = System.Drawing.Color.Gainsboro
        Me.nud_Duree.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.nud_Duree.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.nud_Duree.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_Duree.ForeColor = System.Drawing.Color.Black
        Me.nud_Duree.Location = New System.Drawing.Point(432, 33)
        Me.nud_Duree.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nud_Duree.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_Duree.Name = ResourceStrings.GetString(1875661246)
        Me.nud_Duree.Size = New System.Drawing.Size(40, 22)
        Me.nud_Duree.TabIndex = 72
        Me.ToolTip_DetailProfil.SetToolTip(Me.nud_Duree, ResourceStrings.GetString(1875674373))
        Me.nud_Duree.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_UniteDuree
        '
        Me.lbl_UniteDuree.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UniteDuree.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_UniteDuree.Location = New System.Drawing.Point(478, 35)
        Me.lbl_UniteDuree.Name = ResourceStrings.GetString(1875670805)
        Me.lbl_UniteDuree.Size = New System.Drawing.Size(40, 23)
        Me.lbl_UniteDuree.TabIndex = 74
        Me.lbl_UniteDuree.Text = ResourceStrings.GetString(1875669699)
        '
        'lbl_Duree
        '
        Me.lbl_Duree.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Duree.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Duree.Location = New System.Drawing.Point(284, 27)
        Me.lbl_Duree.Name = ResourceStrings.GetString(1875670795)
        Me.lbl_Duree.Size = New System.Drawing.Size(142, 39)
        Me.lbl_Duree.TabIndex = 73
        Me.lbl_Duree.Text = ResourceStrings.GetString(1875669720)
        '
        'gb_ModifierProfil
        '
        Me.gb_ModifierProfil.Controls.Add(Me.ckbx_PoidsReference)
        Me.gb_ModifierProfil.Controls.Add(Me.lbl_UnitePoids)
        Me.gb_ModifierProfil.Controls.Add(Me.lbl_UniteTaille)
        Me.gb_ModifierProfil.Controls.Add(Me.dtp_DateNaiss)
        Me.gb_ModifierProfil.Controls.Add(Me.lbl_Sexe_Choix)
        Me.gb_ModifierProfil.Controls.Add(Me.cbb_Sexe)
        Me.gb_ModifierProfil.Controls.Add(Me.SettingsPicture)
        Me.gb_ModifierProfil.Controls.Add(Me.lbl_DateNaiss)
        Me.gb_ModifierProfil.Controls.Add(Me.lbl_Taille)
        Me.gb_ModifierProfil.Controls.Add(Me.nud_Taille)
        Me.gb_ModifierProfil.Controls.Add(Me.nud_Poids)
        Me.gb_ModifierProfil.Controls.Add(Me.lbl_Poids)
        Me.gb_ModifierProfil.Controls.Add(Me.lbl_Activite)
        Me.gb_ModifierProfil.Controls.Add(Me.cbb_Activite)
        Me.gb_ModifierProfil.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_ModifierProfil.ForeColor = System.Drawing.Color.Gray
        Me.gb_ModifierProfil.Location = New System.Drawing.Point(21, 6)
        Me.gb_ModifierProfil.Name = ResourceStrings.GetString(1875673047)
        Me.gb_ModifierProfil.Size = New System.Drawing.Size(538, 149)
        Me.gb_ModifierProfil.TabIndex = 78
        Me.gb_ModifierProfil.TabStop = False
        Me.gb_ModifierProfil.Text = ResourceStrings.GetString(1875704742)
        '
        'ckbx_PoidsReference
        '
        Me.ckbx_PoidsReference.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbx_PoidsReference.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ckbx_PoidsReference.Location = New System.Drawing.Point(319, 105)
        Me.ckbx_PoidsReference.Name = ResourceStrings.GetString(1875674391)
        Me.ckbx_PoidsReference.Size = New System.Drawing.Size(211, 36)
        Me.ckbx_PoidsReference.TabIndex = 81
        Me.ckbx_PoidsReference.Text = ResourceStrings.GetString(1875674413)
        Me.ckbx_PoidsReference.UseVisualStyleBackColor = True
        '
        'lbl_UnitePoids
        '
        Me.lbl_UnitePoids.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UnitePoids.Location = New System.Drawing.Point(496, 75)
        Me.lbl_UnitePoids.Name = ResourceStrings.GetString(1875674344)
        Me.lbl_UnitePoids.Size = New System.Drawing.Size(36, 23)
        Me.lbl_UnitePoids.TabIndex = 80
        Me.lbl_UnitePoids.Text = ResourceStrings.GetString(1875665817)
        '
        'lbl_UniteTaille
        '
        Me.lbl_UniteTaille.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UniteTaille.Location = New System.Drawing.Point(496, 31)
        Me.lbl_UniteTaille.Name = ResourceStrings.GetString(1875674242)
        Me.lbl_UniteTaille.Size = New System.Drawing.Size(36, 23)
        Me.lbl_UniteTaille.TabIndex = 79
        Me.lbl_UniteTaille.Text = ResourceStrings.GetString(1875665630)
        '
        'dtp_DateNaiss
        '
        Me.dtp_DateNaiss.CalendarFont = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_DateNaiss.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_DateNaiss.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_DateNaiss.Location = New System.Drawing.Point(157, 74)
        Me.dtp_DateNaiss.Name = ResourceStrings.GetString(1875661919)
        Me.dtp_DateNaiss.Size = New System.Drawing.Size(98, 24)
        Me.dtp_DateNaiss.TabIndex = 78
        Me.dtp_DateNaiss.Value = New Date(1980, 1, 1, 0, 0, 0, 0)
        '
        'lbl_Sexe_Choix
        '
        Me.lbl_Sexe_Choix.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sexe_Choix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Sexe_Choix.Location = New System.Drawing.Point(22, 30)
        Me.lbl_Sexe_Choix.Name = ResourceStrings.GetString(1875661398)
        Me.lbl_Sexe_Choix.Size = New System.Drawing.Size(88, 22)
        Me.lbl_Sexe_Choix.TabIndex = 35
        Me.lbl_Sexe_Choix.Text = ResourceStrings.GetString(1875669996)
        '
        'cbb_Sexe
        '
        Me.cbb_Sexe.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbb_Sexe.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cbb_Sexe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_Sexe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbb_Sexe.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbb_Sexe.ForeColor = System.Drawing.Color.Black
        Me.cbb_Sexe.Items.AddRange(New Object() {ResourceStrings.GetString(1875657028), ResourceStrings.GetString(1875669899)})
        Me.cbb_Sexe.Location = New System.Drawing.Point(157, 31)
        Me.cbb_Sexe.Name = ResourceStrings.GetString(1875674261)
        Me.cbb_Sexe.Size = New System.Drawing.Size(98, 23)
        Me.cbb_Sexe.TabIndex = 36
        '
        'SettingsPicture
        '
        Me.SettingsPicture.BackgroundImage = CType(resources.GetObject(ResourceStrings.GetString(1875699588)), System.Drawing.Image)
        Me.SettingsPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SettingsPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SettingsPicture.Location = New System.Drawing.Point(264, 111)
        Me.SettingsPicture.Name = ResourceStrings.GetString(1875699627)
        Me.SettingsPicture.Size = New System.Drawing.Size(24, 24)
        Me.SettingsPicture.TabIndex = 77
        Me.SettingsPicture.TabStop = False
        AddHandler Me.SettingsPicture.Click, AddressOf Me.OpenSettings
        '
        'lbl_DateNaiss
        '
        Me.lbl_DateNaiss.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DateNaiss.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_DateNaiss.Location = New System.Drawing.Point(22, 66)
        Me.lbl_DateNaiss.Name = ResourceStrings.GetString(1875669340)
        Me.lbl_DateNaiss.Size = New System.Drawing.Size(100, 39)
        Me.lbl_DateNaiss.TabIndex = 44
        Me.lbl_DateNaiss.Text = ResourceStrings.GetString(1875674280)
        '
        'lbl_Taille
        '
        Me.lbl_Taille.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Taille.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Taille.Location = New System.Drawing.Point(315, 33)
        Me.lbl_Taille.Name = ResourceStrings.GetString(1875670745)
        Me.lbl_Taille.Size = New System.Drawing.Size(100, 22)
        Me.lbl_Taille.TabIndex = 42
        Me.lbl_Taille.Text = ResourceStrings.GetString(1875674184)
        '
        'nud_Taille
        '
        Me.nud_Taille.BorderColor = System.Drawing.Color.Gainsboro
        Me.nud_Taille.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.nud_Taille.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.nud_Taille.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_Taille.ForeColor = System.Drawing.Color.Black
        Me.nud_Taille.Location = New System.Drawing.Point(424, 31)
        Me.nud_Taille.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nud_Taille.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nud_Taille.Name = ResourceStrings.GetString(1875674205)
        Me.nud_Taille.Size = New System.Drawing.Size(65, 22)
        Me.nud_Taille.TabIndex = 39
        Me.nud_Taille.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nud_Poids
        '
        Me.nud_Poids.BorderColor = System.Drawing.Color.Gainsboro
        Me.nud_Poids.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.nud_Poids.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.nud_Poids.DecimalPlaces = 2
        Me.nud_Poids.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_Poids.ForeColor = System.Drawing.Color.Black
        Me.nud_Poids.Location = New System.Drawing.Point(424, 74)
        Me.nud_Poids.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nud_Poids.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_Poids.Name = ResourceStrings.GetString(1875665887)
        Me.nud_Poids.Size = New System.Drawing.Size(65, 22)
        Me.nud_Poids.TabIndex = 40
        Me.nud_Poids.Value = New Decimal(New Integer() {1, 0, 0, 0})
        AddHandler Me.nud_Poids.KeyDown, AddressOf Me.BlockDecimalKeyWeight
        '
        'lbl_Poids
        '
        Me.lbl_Poids.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Poids.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Poids.Location = New System.Drawing.Point(315, 75)
        Me.lbl_Poids.Name = ResourceStrings.GetString(1875666640)
        Me.lbl_Poids.Size = New System.Drawing.Size(100, 21)
        Me.lbl_Poids.TabIndex = 43
        Me.lbl_Poids.Text = ResourceStrings.GetString(1875665908)
        '
        'lbl_Activite
        '
        Me.lbl_Activite.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Activite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Activite.Location = New System.Drawing.Point(22, 113)
        Me.lbl_Activite.Name = ResourceStrings.GetString(1875672295)
        Me.lbl_Activite.Size = New System.Drawing.Size(111, 22)
        Me.lbl_Activite.TabIndex = 37
        Me.lbl_Activite.Text = ResourceStrings.GetString(1875674235)
        '
        'cbb_Activite
        '
        Me.cbb_Activite.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbb_Activite.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cbb_Activite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_Activite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbb_Activite.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbb_Activite.ForeColor = System.Drawing.Color.Black
        Me.cbb_Activite.Items.AddRange(New Object() {ResourceStrings.GetString(1875674130), ResourceStrings.GetString(1875674147), ResourceStrings.GetString(1875674163), ResourceStrings.GetString(1875674173), ResourceStrings.GetString(1875675081)})
        Me.cbb_Activite.Location = New System.Drawing.Point(157, 111)
        Me.cbb_Activite.Name = ResourceStrings.GetString(1875675102)
        Me.cbb_Activite.Size = New System.Drawing.Size(98, 23)
        Me.cbb_Activite.TabIndex = 38
        '
        'PB_Enregistrer
        '
        Me.PB_Enregistrer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Enregistrer.Image = CType(resources.GetObject(ResourceStrings.GetString(1875659044)), System.Drawing.Image)
        Me.PB_Enregistrer.Location = New System.Drawing.Point(247, 389)
        Me.PB_Enregistrer.Name = ResourceStrings.GetString(1875659068)
        Me.PB_Enregistrer.Size = New System.Drawing.Size(42, 42)
        Me.PB_Enregistrer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Enregistrer.TabIndex = 50
        Me.PB_Enregistrer.TabStop = False
        Me.ToolTip_DetailProfil.SetToolTip(Me.PB_Enregistrer, ResourceStrings.GetString(1875675121))
        AddHandler Me.PB_Enregistrer.Click, AddressOf Me.SaveDiet
        '
        'page_Options
        '
        Me.page_Options.Controls.Add(Me.gb_Aliments)
        Me.page_Options.Controls.Add(Me.gb_Couleurs)
        Me.page_Options.ImageKey = ResourceStrings.GetString(1875704233)
        Me.page_Options.Location = New System.Drawing.Point(4, 4)
        Me.page_Options.Name = ResourceStrings.GetString(1875669133)
        Me.page_Options.Size = New System.Drawing.Size(585, 450)
        Me.page_Options.TabIndex = 2
        Me.page_Options.UseVisualStyleBackColor = True
        '
        'gb_Aliments
        '
        Me.gb_Aliments.Controls.Add(Me.PB_SaveAliment)
        Me.gb_Aliments.Controls.Add(Me.lbl_Aliment)
        Me.gb_Aliments.Controls.Add(Me.cbb_Aliment)
        Me.gb_Aliments.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Aliments.ForeColor = System.Drawing.Color.Gray
        Me.gb_Aliments.Location = New System.Drawing.Point(22, 171)
        Me.gb_Aliments.Name = ResourceStrings.GetString(1875670992)
        Me.gb_Aliments.Size = New System.Drawing.Size(536, 83)
        Me.gb_Aliments.TabIndex = 1
        Me.gb_Aliments.TabStop = False
        Me.gb_Aliments.Text = ResourceStrings.GetString(1875675031)
        '
        'PB_SaveAliment
        '
        Me.PB_SaveAliment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_SaveAliment.Image = CType(resources.GetObject(ResourceStrings.GetString(1875660465)), System.Drawing.Image)
        Me.PB_SaveAliment.Location = New System.Drawing.Point(444, 26)
        Me.PB_SaveAliment.Name = ResourceStrings.GetString(1875660361)
        Me.PB_SaveAliment.Size = New System.Drawing.Size(40, 40)
        Me.PB_SaveAliment.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_SaveAliment.TabIndex = 41
        Me.PB_SaveAliment.TabStop = False
        Me.ToolTip_DetailProfil.SetToolTip(Me.PB_SaveAliment, ResourceStrings.GetString(1875675044))
        AddHandler Me.PB_SaveAliment.Click, AddressOf Me.SaveFoodChoice
        '
        'lbl_Aliment
        '
        Me.lbl_Aliment.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Aliment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Aliment.Location = New System.Drawing.Point(36, 37)
        Me.lbl_Aliment.Name = ResourceStrings.GetString(1875666343)
        Me.lbl_Aliment.Size = New System.Drawing.Size(126, 23)
        Me.lbl_Aliment.TabIndex = 39
        Me.lbl_Aliment.Text = ResourceStrings.GetString(1875675060)
        '
        'cbb_Aliment
        '
        Me.cbb_Aliment.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbb_Aliment.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cbb_Aliment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_Aliment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbb_Aliment.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbb_Aliment.ForeColor = System.Drawing.Color.Black
        Me.cbb_Aliment.Items.AddRange(New Object() {ResourceStrings.GetString(1875657140), ResourceStrings.GetString(1875671044), ResourceStrings.GetString(1875700906), ResourceStrings.GetString(1875674951), ResourceStrings.GetString(1875674959)})
        Me.cbb_Aliment.Location = New System.Drawing.Point(238, 35)
        Me.cbb_Aliment.Name = ResourceStrings.GetString(1875674967)
        Me.cbb_Aliment.Size = New System.Drawing.Size(108, 23)
        Me.cbb_Aliment.TabIndex = 38
        '
        'gb_Couleurs
        '
        Me.gb_Couleurs.Controls.Add(Me.pnl_3)
        Me.gb_Couleurs.Controls.Add(Me.pnl_2)
        Me.gb_Couleurs.Controls.Add(Me.pnl_1)
        Me.gb_Couleurs.Controls.Add(Me.PB_SaveCouleurs)
        Me.gb_Couleurs.Controls.Add(Me.cbb_Couleur_3)
        Me.gb_Couleurs.Controls.Add(Me.cbb_Couleur_2)
        Me.gb_Couleurs.Controls.Add(Me.cbb_Couleur_1)
        Me.gb_Couleurs.Controls.Add(Me.lbl_Couleur_3)
        Me.gb_Couleurs.Controls.Add(Me.lbl_Couleur_2)
        Me.gb_Couleurs.Controls.Add(Me.lbl_Couleur_1)
        Me.gb_Couleurs.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.gb_Couleurs.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Couleurs.ForeColor = System.Drawing.Color.Gray
        Me.gb_Couleurs.Location = New System.Drawing.Point(22, 8)
        Me.gb_Couleurs.Name = ResourceStrings.GetString(1875672550)
        Me.gb_Couleurs.Size = New System.Drawing.Size(536, 156)
        Me.gb_Couleurs.TabIndex = 0
        Me.gb_Couleurs.TabStop = False
        Me.gb_Couleurs.Text = ResourceStrings.GetString(1875674987)
        '
        'pnl_3
        '
        Me.pnl_3.Location = New System.Drawing.Point(368, 109)
        Me.pnl_3.Name = ResourceStrings.GetString(1875672282)
        Me.pnl_3.Size = New System.Drawing.Size(20, 20)
        Me.pnl_3.TabIndex = 43
        '
        'pnl_2
        '
        Me.pnl_2.Location = New System.Drawing.Point(368, 73)
        Me.pnl_2.Name = ResourceStrings.GetString(1875669148)
        Me.pnl_2.Size = New System.Drawing.Size(20, 20)
        Me.pnl_2.TabIndex = 42
        '
        'pnl_1
        '
        Me.pnl_1.Location = New System.Drawing.Point(368, 38)
        Me.pnl_1.Name = ResourceStrings.GetString(1875663989)
        Me.pnl_1.Size = New System.Drawing.Size(20, 20)
        Me.pnl_1.TabIndex = 41
        '
        'PB_SaveCouleurs
        '
        Me.PB_SaveCouleurs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_SaveCouleurs.Image = CType(resources.GetObject(ResourceStrings.GetString(1875660395)), System.Drawing.Image)
        Me.PB_SaveCouleurs.Location = New System.Drawing.Point(444, 62)
        Me.PB_SaveCouleurs.Name = ResourceStrings.GetString(1875660291)
        Me.PB_SaveCouleurs.Size = New System.Drawing.Size(40, 40)
        Me.PB_SaveCouleurs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_SaveCouleurs.TabIndex = 40
        Me.PB_SaveCouleurs.TabStop = False
        Me.ToolTip_DetailProfil.SetToolTip(Me.PB_SaveCouleurs, ResourceStrings.GetString(1875675044))
        AddHandler Me.PB_SaveCouleurs.Click, AddressOf Me.SaveColorSelection
        '
        'cbb_Couleur_3
        '
        Me.cbb_Couleur_3.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbb_Couleur_3.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cbb_Couleur_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_Couleur_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbb_Couleur_3.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbb_Couleur_3.ForeColor = System.Drawing.Color.Black
        Me.cbb_Couleur_3.Items.AddRange(New Object() {ResourceStrings.GetString(1875675002), ResourceStrings.GetString(1875674887), ResourceStrings.GetString(1875674898), ResourceStrings.GetString(1875674905), ResourceStrings.GetString(1875674922), ResourceStrings.GetString(1875674934), ResourceStrings.GetString(1875674941)})
        Me.cbb_Couleur_3.Location = New System.Drawing.Point(238, 107)
        Me.cbb_Couleur_3.Name = ResourceStrings.GetString(1875674830)
        Me.cbb_Couleur_3.Size = New System.Drawing.Size(108, 23)
        Me.cbb_Couleur_3.TabIndex = 39
        AddHandler Me.cbb_Couleur_3.SelectedIndexChanged, AddressOf Me.ApplyThirdColor
        '
        'cbb_Couleur_2
        '
        Me.cbb_Couleur_2.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbb_Couleur_2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cbb_Couleur_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_Couleur_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbb_Couleur_2.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbb_Couleur_2.ForeColor = System.Drawing.Color.Black
        Me.cbb_Couleur_2.Items.AddRange(New Object() {ResourceStrings.GetString(1875675002), ResourceStrings.GetString(1875674887), ResourceStrings.GetString(1875674898), ResourceStrings.GetString(1875674905), ResourceStrings.GetString(1875674922), ResourceStrings.GetString(1875674934), ResourceStrings.GetString(1875674941)})
        Me.cbb_Couleur_2.Location = New System.Drawing.Point(238, 71)
        Me.cbb_Couleur_2.Name = ResourceStrings.GetString(1875674853)
        Me.cbb_Couleur_2.Size = New System.Drawing.Size(108, 23)
        Me.cbb_Couleur_2.TabIndex = 38
        AddHandler Me.cbb_Couleur_2.SelectedIndexChanged, AddressOf Me.ApplySecondColor
        '
        'cbb_Couleur_1
        '
        Me.cbb_Couleur_1.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbb_Couleur_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cbb_Couleur_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_Couleur_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbb_Couleur_1.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbb_Couleur_1.ForeColor = System.Drawing.Color.Black
        Me.cbb_Couleur_1.Items.AddRange(New Object() {ResourceStrings.GetString(1875675002), ResourceStrings.GetString(1875674887), ResourceStrings.GetString(1875674898), ResourceStrings.GetString(1875674905), ResourceStrings.GetString(1875674922), ResourceStrings.GetString(1875674934), ResourceStrings.GetString(1875674941)})
        Me.cbb_Couleur_1.Location = New System.Drawing.Point(238, 35)
        Me.cbb_Couleur_1.Name = ResourceStrings.GetString(1875674752)
        Me.cbb_Couleur_1.Size = New System.Drawing.Size(108, 24)
        Me.cbb_Couleur_1.TabIndex = 37
        AddHandler Me.cbb_Couleur_1.SelectedIndexChanged, AddressOf Me.ApplyFirstColor
        '
        'lbl_Couleur_3
        '
        Me.lbl_Couleur_3.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Couleur_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Couleur_3.Location = New System.Drawing.Point(36, 109)
        Me.lbl_Couleur_3.Name = ResourceStrings.GetString(1875662579)
        Me.lbl_Couleur_3.Size = New System.Drawing.Size(100, 23)
        Me.lbl_Couleur_3.TabIndex = 2
        Me.lbl_Couleur_3.Text = ResourceStrings.GetString(1875674780)
        '
        'lbl_Couleur_2
        '
        Me.lbl_Couleur_2.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Couleur_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Couleur_2.Location = New System.Drawing.Point(36, 73)
        Me.lbl_Couleur_2.Name = ResourceStrings.GetString(1875662538)
        Me.lbl_Couleur_2.Size = New System.Drawing.Size(126, 23)
        Me.lbl_Couleur_2.TabIndex = 1
        Me.lbl_Couleur_2.Text = ResourceStrings.GetString(1875675060)
        '
        'lbl_Couleur_1
        '
        Me.lbl_Couleur_1.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Couleur_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Couleur_1.Location = New System.Drawing.Point(36, 35)
        Me.lbl_Couleur_1.Name = ResourceStrings.GetString(1875661795)
        Me.lbl_Couleur_1.Size = New System.Drawing.Size(145, 23)
        Me.lbl_Couleur_1.TabIndex = 0
        Me.lbl_Couleur_1.Text = ResourceStrings.GetString(1875674800)
        '
        'ils_Onglets
        '
        Me.ils_Onglets.ImageStream = CType(resources.GetObject(ResourceStrings.GetString(1875660326)), System.Windows.Forms.ImageListStreamer)
        Me.ils_Onglets.TransparentColor = System.Drawing.Color.Transparent
        Me.ils_Onglets.Images.SetKeyName(0, ResourceStrings.GetString(1875674700))
        Me.ils_Onglets.Images.SetKeyName(1, ResourceStrings.GetString(1875674746))
        Me.ils_Onglets.Images.SetKeyName(2, ResourceStrings.GetString(1875674658))
        Me.ils_Onglets.Images.SetKeyName(3, ResourceStrings.GetString(1875673548))
        '
        'onglet_Menu_Detail
        '
        Me.onglet_Menu_Detail.colorSelect = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.onglet_Menu_Detail.colorTexte = System.Drawing.Color.Gray
        Me.onglet_Menu_Detail.HeightLine = 5
        Me.onglet_Menu_Detail.IsSelected = True
        Me.onglet_Menu_Detail.Location = New System.Drawing.Point(59, 3)
        Me.onglet_Menu_Detail.myFont = New System.Drawing.Font(ResourceStrings.GetString(1875667487), 12.0!, System.Drawing.FontStyle.Bold)
        Me.onglet_Menu_Detail.Name = ResourceStrings.GetString(1875697721)
        Me.onglet_Menu_Detail.Size = New System.Drawing.Size(108, 34)
        Me.onglet_Menu_Detail.TabIndex = 1
        Me.onglet_Menu_Detail.Texte = ResourceStrings.GetString(1875673594)
        AddHandler Me.onglet_Menu_Detail.MouseClick, AddressOf Me.SelectFirstTab
        '
        'onglet_Menu_Creer
        '
        Me.onglet_Menu_Creer.colorSelect = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.onglet_Menu_Creer.colorTexte = System.Drawing.Color.Gray
        Me.onglet_Menu_Creer.HeightLine = 5
        Me.onglet_Menu_Creer.IsSelected = False
        Me.onglet_Menu_Creer.Location = New System.Drawing.Point(197, 3)
        Me.onglet_Menu_Creer.myFont = New System.Drawing.Font(ResourceStrings.GetString(1875667487), 12.0!, System.Drawing.FontStyle.Bold)
        Me.onglet_Menu_Creer.Name = ResourceStrings.GetString(1875698635)
        Me.onglet_Menu_Creer.Size = New System.Drawing.Size(188, 34)
        Me.onglet_Menu_Creer.TabIndex = 2
        Me.onglet_Menu_Creer.Texte = ResourceStrings.GetString(1875673480)
        AddHandler Me.onglet_Menu_Creer.MouseClick, AddressOf Me.SelectSecondTab
        '
        'onglet_Menu_Options
        '
        Me.onglet_Menu_Options.colorSelect = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.onglet_Menu_Options.colorTexte = System.Drawing.Color.Gray
        Me.onglet_Menu_Options.HeightLine = 5
        Me.onglet_Menu_Options.IsSelected = False
        Me.onglet_Menu_Options.Location = New System.Drawing.Point(413, 3)
        Me.onglet_Menu_Options.myFont = New System.Drawing.Font(ResourceStrings.GetString(1875667487), 12.0!, System.Drawing.FontStyle.Bold)
        Me.onglet_Menu_Options.Name = ResourceStrings.GetString(1875698645)
        Me.onglet_Menu_Options.Size = New System.Drawing.Size(110, 34)
        Me.onglet_Menu_Options.TabIndex = 3
        Me.onglet_Menu_Options.Texte = ResourceStrings.GetString(1875673509)
        AddHandler Me.onglet_Menu_Options.MouseClick, AddressOf Me.SelectThirdTab
        '
        'DietForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(581, 493)
        Me.Controls.Add(Me.onglet_Menu_Options)
        Me.Controls.Add(Me.onglet_Menu_Creer)
        Me.Controls.Add(Me.onglet_Menu_Detail)
        Me.Controls.Add(Me.tab_DetailProfil)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject(ResourceStrings.GetString(1875672728)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(597, 531)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(587, 531)
        Me.Name = ResourceStrings.GetString(1875673531)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(1875662761)
        AddHandler Me.Load, AddressOf Me.PopulateFields
        Me.tab_DetailProfil.ResumeLayout(False)
        Me.page_Detail.ResumeLayout(False)
        Me.gb_Nutritif.ResumeLayout(False)
        CType(Me.PB_ModifierProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Profil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_InfosProfil.ResumeLayout(False)
        Me.page_Creer.ResumeLayout(False)
        CType(Me.PB_DeleteAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Objectif.ResumeLayout(False)
        CType(Me.nud_Aut_Glu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Aut_Lip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Aut_Prot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PoidsSouhaite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Calories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Duree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_ModifierProfil.ResumeLayout(False)
        CType(Me.SettingsPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Taille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Poids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Enregistrer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.page_Options.ResumeLayout(False)
        Me.gb_Aliments.ResumeLayout(False)
        CType(Me.PB_SaveAliment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Couleurs.ResumeLayout(False)
        CType(Me.PB_SaveCouleurs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
