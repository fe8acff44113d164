Partial Class CatalogForm
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CatalogForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.tableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.groupBox6 = New System.Windows.Forms.GroupBox()
        Me.tableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        ListBox6 = New System.Windows.Forms.ListBox()
        Me.tableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me._clearSearchIcon = New System.Windows.Forms.PictureBox()
        Me.SearchChamp = New Composants.ChampRecherche()
        Me.groupBox5 = New System.Windows.Forms.GroupBox()
        Me.ItemGrid = New Composants.MyDataGridView()
        Me.tableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.removePic = New System.Windows.Forms.PictureBox()
        Me.updatePic = New System.Windows.Forms.PictureBox()
        Me.deletePic = New System.Windows.Forms.PictureBox()
        Me.tooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.AccepterButton1 = New System.Windows.Forms.Button()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.tableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tableLayoutPanel16.SuspendLayout()
        Me.tableLayoutPanel8.SuspendLayout()
        Me.groupBox6.SuspendLayout()
        Me.tableLayoutPanel9.SuspendLayout()
        Me.tableLayoutPanel3.SuspendLayout()
        CType(Me._clearSearchIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox5.SuspendLayout()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tableLayoutPanel5.SuspendLayout()
        CType(Me.removePic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updatePic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deletePic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tableLayoutPanel1.SuspendLayout()
        Me.tableLayoutPanel10.SuspendLayout()
        Me.tableLayoutPanel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'tableLayoutPanel16
        '
        Me.tableLayoutPanel16.ColumnCount = 7
        Me.tableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 43.0!))
        Me.tableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.0!))
        Me.tableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.0!))
        Me.tableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 43.0!))
        Me.tableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tableLayoutPanel16.Controls.Add(Me.tableLayoutPanel8, 1, 1)
        Me.tableLayoutPanel16.Controls.Add(Me.groupBox5, 5, 1)
        Me.tableLayoutPanel16.Controls.Add(Me.tableLayoutPanel5, 3, 1)
        Me.tableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel16.Location = New System.Drawing.Point(3, 58)
        Me.tableLayoutPanel16.Name = "tableLayoutPanel16"
        Me.tableLayoutPanel16.RowCount = 3
        Me.tableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tableLayoutPanel16.Size = New System.Drawing.Size(844, 430)
        Me.tableLayoutPanel16.TabIndex = 69
        '
        'tableLayoutPanel8
        '
        Me.tableLayoutPanel8.ColumnCount = 1
        Me.tableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel8.Controls.Add(Me.groupBox6, 0, 0)
        Me.tableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel8.Location = New System.Drawing.Point(43, 23)
        Me.tableLayoutPanel8.Name = "tableLayoutPanel8"
        Me.tableLayoutPanel8.RowCount = 1
        Me.tableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 384.0!))
        Me.tableLayoutPanel8.Size = New System.Drawing.Size(340, 384)
        Me.tableLayoutPanel8.TabIndex = 69
        '
        'groupBox6
        '
        Me.groupBox6.BackColor = System.Drawing.Color.Transparent
        Me.groupBox6.Controls.Add(Me.tableLayoutPanel9)
        Me.groupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.groupBox6.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox6.ForeColor = System.Drawing.Color.Gray
        Me.groupBox6.Location = New System.Drawing.Point(3, 3)
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.Size = New System.Drawing.Size(334, 378)
        Me.groupBox6.TabIndex = 61
        Me.groupBox6.TabStop = False
        Me.groupBox6.Text = " Créations "
        '
        'tableLayoutPanel9
        '
        Me.tableLayoutPanel9.ColumnCount = 3
        Me.tableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.tableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tableLayoutPanel9.Controls.Add(ListBox6, 1, 2)
        Me.tableLayoutPanel9.Controls.Add(Me.tableLayoutPanel3, 1, 1)
        Me.tableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel9.Location = New System.Drawing.Point(3, 27)
        Me.tableLayoutPanel9.Name = "tableLayoutPanel9"
        Me.tableLayoutPanel9.RowCount = 4
        Me.tableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tableLayoutPanel9.Size = New System.Drawing.Size(328, 348)
        Me.tableLayoutPanel9.TabIndex = 70
        '
        'ListBox6
        '
        ListBox6.BackColor = System.Drawing.Color.White
        ListBox6.Dock = System.Windows.Forms.DockStyle.Fill
        ListBox6.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        ListBox6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ListBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        ListBox6.FormattingEnabled = True
        ListBox6.HorizontalScrollbar = True
        ListBox6.Location = New System.Drawing.Point(19, 48)
        ListBox6.Name = "ListBox6"
        ListBox6.Size = New System.Drawing.Size(289, 277)
        ListBox6.TabIndex = 47
        AddHandler ListBox6.SelectedIndexChanged, AddressOf Me.OnItemSelected
        AddHandler ListBox6.DoubleClick, AddressOf Me.OnItemDoubleClicked
        '
        'tableLayoutPanel3
        '
        Me.tableLayoutPanel3.ColumnCount = 2
        Me.tableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tableLayoutPanel3.Controls.Add(Me._clearSearchIcon, 1, 0)
        Me.tableLayoutPanel3.Controls.Add(Me.SearchChamp, 0, 0)
        Me.tableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel3.Location = New System.Drawing.Point(19, 13)
        Me.tableLayoutPanel3.Name = "tableLayoutPanel3"
        Me.tableLayoutPanel3.RowCount = 1
        Me.tableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel3.Size = New System.Drawing.Size(289, 29)
        Me.tableLayoutPanel3.TabIndex = 69
        '
        '_clearSearchIcon
        '
        Me._clearSearchIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._clearSearchIcon.BackgroundImage = CType(resources.GetObject("clearComboBoxPic.BackgroundImage"), System.Drawing.Image)
        Me._clearSearchIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me._clearSearchIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me._clearSearchIcon.Location = New System.Drawing.Point(262, 3)
        Me._clearSearchIcon.Name = "clearComboBoxPic"
        Me._clearSearchIcon.Size = New System.Drawing.Size(24, 23)
        Me._clearSearchIcon.TabIndex = 46
        Me._clearSearchIcon.TabStop = False
        Me._clearSearchIcon.Visible = False
        AddHandler Me._clearSearchIcon.Click, AddressOf Me.OnClearSearch
        '
        'SearchChamp
        '
        Me.SearchChamp.BackColor = System.Drawing.Color.White
        Me.SearchChamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SearchChamp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchChamp.Location = New System.Drawing.Point(3, 3)
        Me.SearchChamp.MyFont = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchChamp.Name = "SearchChamp"
        Me.SearchChamp.ParametreValue = Composants.ChampRecherche.Parametres.Logiciel
        Me.SearchChamp.Size = New System.Drawing.Size(253, 23)
        Me.SearchChamp.TabIndex = 68
        Me.SearchChamp.TextValue = ""
        '
        'groupBox5
        '
        Me.groupBox5.BackColor = System.Drawing.Color.Transparent
        Me.groupBox5.Controls.Add(Me.ItemGrid)
        Me.groupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.groupBox5.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox5.ForeColor = System.Drawing.Color.Gray
        Me.groupBox5.Location = New System.Drawing.Point(459, 23)
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.Size = New System.Drawing.Size(340, 384)
        Me.groupBox5.TabIndex = 59
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = " Recette"
        '
        'ItemGrid
        '
        Me.ItemGrid.AllowUserToAddRows = False
        Me.ItemGrid.AllowUserToDeleteRows = False
        Me.ItemGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ItemGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.ItemGrid.BackgoundBegin = System.Drawing.Color.White
        Me.ItemGrid.BackgoundEnd = System.Drawing.Color.White
        Me.ItemGrid.BackgroundColor = System.Drawing.Color.White
        Me.ItemGrid.BorderLine = System.Drawing.Color.Gainsboro
        Me.ItemGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Teal
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ItemGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ItemGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.ItemGrid.EnableHeadersVisualStyles = False
        Me.ItemGrid.GridColor = System.Drawing.Color.LightGray
        Me.ItemGrid.HeaderColumnBegin = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ItemGrid.HeaderColumnEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ItemGrid.HeaderRowBegin = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ItemGrid.HeaderRowEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ItemGrid.Location = New System.Drawing.Point(23, 41)
        Me.ItemGrid.MultiSelect = False
        Me.ItemGrid.Name = "RecetteDataGridView2"
        Me.ItemGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Consolas", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ItemGrid.RowHeadersVisible = False
        Me.ItemGrid.RowTemplate.Height = 34
        Me.ItemGrid.SelectBegin = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ItemGrid.Selected = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ItemGrid.SelectEnd = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ItemGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ItemGrid.Size = New System.Drawing.Size(289, 323)
        Me.ItemGrid.TabIndex = 26
        '
        'tableLayoutPanel5
        '
        Me.tableLayoutPanel5.ColumnCount = 1
        Me.tableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel5.Controls.Add(Me.removePic, 0, 5)
        Me.tableLayoutPanel5.Controls.Add(Me.updatePic, 0, 3)
        Me.tableLayoutPanel5.Controls.Add(Me.deletePic, 0, 1)
        Me.tableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel5.Location = New System.Drawing.Point(405, 23)
        Me.tableLayoutPanel5.Name = "tableLayoutPanel5"
        Me.tableLayoutPanel5.RowCount = 7
        Me.tableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel5.Size = New System.Drawing.Size(32, 384)
        Me.tableLayoutPanel5.TabIndex = 70
        '
        'removePic
        '
        Me.removePic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.removePic.Image = CType(resources.GetObject("removePic.Image"), System.Drawing.Image)
        Me.removePic.Location = New System.Drawing.Point(3, 239)
        Me.removePic.Name = "removePic"
        Me.removePic.Size = New System.Drawing.Size(26, 26)
        Me.removePic.TabIndex = 27
        Me.removePic.TabStop = False
        AddHandler Me.removePic.Click, AddressOf Me.OnAddItem
        '
        'updatePic
        '
        Me.updatePic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.updatePic.Image = CType(resources.GetObject("updatePic.Image"), System.Drawing.Image)
        Me.updatePic.Location = New System.Drawing.Point(3, 173)
        Me.updatePic.Name = "updatePic"
        Me.updatePic.Size = New System.Drawing.Size(26, 26)
        Me.updatePic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.updatePic.TabIndex = 62
        Me.updatePic.TabStop = False
        Me.tooltip.SetToolTip(Me.updatePic, "Modifier la sélection")
        AddHandler Me.updatePic.Click, AddressOf Me.OnEditItem
        '
        'deletePic
        '
        Me.deletePic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.deletePic.Image = CType(resources.GetObject("deletePic.Image"), System.Drawing.Image)
        Me.deletePic.Location = New System.Drawing.Point(3, 113)
        Me.deletePic.Name = "deletePic"
        Me.deletePic.Size = New System.Drawing.Size(26, 26)
        Me.deletePic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.deletePic.TabIndex = 63
        Me.deletePic.TabStop = False
        Me.tooltip.SetToolTip(Me.deletePic, "Supprimer la sélection")
        AddHandler Me.deletePic.Click, AddressOf Me.OnDeleteItem
        '
        'AccepterButton1
        '
        Me.AccepterButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.AccepterButton1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.AccepterButton1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.AccepterButton1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.AccepterButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AccepterButton1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccepterButton1.ForeColor = System.Drawing.Color.White
        Me.AccepterButton1.Image = CType(resources.GetObject("AccepterButton1.Image"), System.Drawing.Image)
        Me.AccepterButton1.Location = New System.Drawing.Point(350, 3)
        Me.AccepterButton1.Name = "AccepterButton1"
        Me.AccepterButton1.Size = New System.Drawing.Size(144, 47)
        Me.AccepterButton1.TabIndex = 71
        Me.AccepterButton1.Text = "Enregistrer"
        Me.AccepterButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AccepterButton1.UseVisualStyleBackColor = False
        AddHandler Me.AccepterButton1.Click, AddressOf Me.OnSave
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.ColumnCount = 1
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.Controls.Add(Me.tableLayoutPanel16, 0, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.tableLayoutPanel10, 0, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.tableLayoutPanel12, 0, 1)
        Me.tableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        Me.tableLayoutPanel1.RowCount = 4
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tableLayoutPanel1.Size = New System.Drawing.Size(850, 551)
        Me.tableLayoutPanel1.TabIndex = 70
        '
        'tableLayoutPanel10
        '
        Me.tableLayoutPanel10.ColumnCount = 3
        Me.tableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel10.Controls.Add(Me.AccepterButton1, 1, 0)
        Me.tableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel10.Location = New System.Drawing.Point(3, 494)
        Me.tableLayoutPanel10.Name = "tableLayoutPanel10"
        Me.tableLayoutPanel10.RowCount = 1
        Me.tableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel10.Size = New System.Drawing.Size(844, 54)
        Me.tableLayoutPanel10.TabIndex = 70
        '
        'tableLayoutPanel12
        '
        Me.tableLayoutPanel12.ColumnCount = 2
        Me.tableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel12.Controls.Add(Me.TextBox1, 1, 0)
        Me.tableLayoutPanel12.Controls.Add(Me.Label1, 0, 0)
        Me.tableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel12.Location = New System.Drawing.Point(3, 23)
        Me.tableLayoutPanel12.Name = "tableLayoutPanel12"
        Me.tableLayoutPanel12.RowCount = 1
        Me.tableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel12.Size = New System.Drawing.Size(844, 29)
        Me.tableLayoutPanel12.TabIndex = 71
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(425, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox1.TabIndex = 71
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(266, 4)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Numéro électronique "
        '
        'CatalogForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(850, 551)
        Me.Controls.Add(Me.tableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(866, 511)
        Me.Name = "CatalogForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        Me.tableLayoutPanel16.ResumeLayout(False)
        Me.tableLayoutPanel8.ResumeLayout(False)
        Me.groupBox6.ResumeLayout(False)
        Me.tableLayoutPanel9.ResumeLayout(False)
        Me.tableLayoutPanel3.ResumeLayout(False)
        CType(Me._clearSearchIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox5.ResumeLayout(False)
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tableLayoutPanel5.ResumeLayout(False)
        CType(Me.removePic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updatePic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deletePic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel10.ResumeLayout(False)
        Me.tableLayoutPanel12.ResumeLayout(False)
        Me.tableLayoutPanel12.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private tableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Private TextBox1 As System.Windows.Forms.TextBox
    Private tableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Private groupBox6 As System.Windows.Forms.GroupBox
    Public Shared WithEvents ListBox6 As System.Windows.Forms.ListBox
    Private tableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Private AccepterButton1 As System.Windows.Forms.Button
    Private tooltip As System.Windows.Forms.ToolTip
    Private deletePic As System.Windows.Forms.PictureBox
    Private removePic As System.Windows.Forms.PictureBox
    Private tableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Private Label1 As System.Windows.Forms.Label
    Public ItemGrid As Composants.MyDataGridView
    Private updatePic As System.Windows.Forms.PictureBox
    Private groupBox5 As System.Windows.Forms.GroupBox
    Private SearchChamp As Composants.ChampRecherche
    Friend _clearSearchIcon As System.Windows.Forms.PictureBox
    Private tableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Private tableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Private tableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
End Class
