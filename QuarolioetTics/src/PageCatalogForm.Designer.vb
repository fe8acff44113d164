Partial Friend NotInheritable Class PageCatalogForm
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PageCatalogForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        listBox6 = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.ClearSearchIcon = New System.Windows.Forms.PictureBox()
        Me.Champ_Recherche1 = New Composants.ChampRecherche()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Icone_Supprimer = New System.Windows.Forms.PictureBox()
        Me.PageGrid = New Composants.MyDataGridView()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.pct_Down = New System.Windows.Forms.PictureBox()
        Me.pct_Up = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.ClearSearchIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Icone_Supprimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.pct_Down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct_Up, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 7
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 43.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 43.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel2, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox2, 5, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 3, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(850, 473)
        Me.TableLayoutPanel3.TabIndex = 69
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(43, 23)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 427.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(343, 427)
        Me.TableLayoutPanel2.TabIndex = 69
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Gray
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(337, 421)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Historique des versions Auto-Contrôle"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel6.Controls.Add(listBox6, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel7, 1, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 27)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(331, 391)
        Me.TableLayoutPanel6.TabIndex = 70
        '
        'listBox6
        '
        listBox6.BackColor = System.Drawing.Color.White
        listBox6.Dock = System.Windows.Forms.DockStyle.Fill
        listBox6.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        listBox6.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        listBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        listBox6.FormattingEnabled = True
        listBox6.HorizontalScrollbar = True
        listBox6.Location = New System.Drawing.Point(19, 48)
        listBox6.Name = ResourceStrings.GetString(1875642295)
        listBox6.Size = New System.Drawing.Size(291, 320)
        listBox6.TabIndex = 47
        AddHandler listBox6.SelectedIndexChanged, AddressOf Me.OnItemSelectionChanged
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.ClearSearchIcon, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Champ_Recherche1, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(19, 13)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(291, 29)
        Me.TableLayoutPanel7.TabIndex = 69
        '
        'ClearSearchIcon
        '
        Me.ClearSearchIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearSearchIcon.BackgroundImage = CType(resources.GetObject("pct_Loupe.BackgroundImage"), System.Drawing.Image)
        Me.ClearSearchIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClearSearchIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ClearSearchIcon.Location = New System.Drawing.Point(264, 3)
        Me.ClearSearchIcon.Name = "pct_Loupe"
        Me.ClearSearchIcon.Size = New System.Drawing.Size(24, 23)
        Me.ClearSearchIcon.TabIndex = 46
        Me.ClearSearchIcon.TabStop = False
        Me.ClearSearchIcon.Visible = False
        AddHandler Me.ClearSearchIcon.Click, AddressOf Me.ClearSearch
        '
        'Champ_Recherche1
        '
        Me.Champ_Recherche1.BackColor = System.Drawing.Color.White
        Me.Champ_Recherche1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Champ_Recherche1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Champ_Recherche1.Location = New System.Drawing.Point(3, 3)
        Me.Champ_Recherche1.MyFont = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Champ_Recherche1.Name = "Champ_Recherche1"
        Me.Champ_Recherche1.ParametreValue = Composants.ChampRecherche.Parametres.All
        Me.Champ_Recherche1.Size = New System.Drawing.Size(255, 23)
        Me.Champ_Recherche1.TabIndex = 68
        Me.Champ_Recherche1.TextValue = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.PageGrid)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Gray
        Me.GroupBox2.Location = New System.Drawing.Point(462, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(343, 427)
        Me.GroupBox2.TabIndex = 59
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Liste tampons Auto-Contrôle"
        '
        'Icone_Supprimer
        '
        Me.Icone_Supprimer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Icone_Supprimer.Image = CType(resources.GetObject("Icone_Supprimer.Image"), System.Drawing.Image)
        Me.Icone_Supprimer.Location = New System.Drawing.Point(3, 260)
        Me.Icone_Supprimer.Name = "Icone_Supprimer"
        Me.Icone_Supprimer.Size = New System.Drawing.Size(26, 26)
        Me.Icone_Supprimer.TabIndex = 27
        Me.Icone_Supprimer.TabStop = False
        AddHandler Me.Icone_Supprimer.Click, AddressOf Me.ShowInfo
        '
        'PageGrid
        '
        Me.PageGrid.AllowUserToDeleteRows = False
        Me.PageGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PageGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.PageGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.PageGrid.BackgoundBegin = System.Drawing.Color.White
        Me.PageGrid.BackgoundEnd = System.Drawing.Color.White
        Me.PageGrid.BackgroundColor = System.Drawing.Color.White
        Me.PageGrid.BorderLine = System.Drawing.Color.Gainsboro
        Me.PageGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Teal
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PageGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.PageGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PageGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.PageGrid.EnableHeadersVisualStyles = False
        Me.PageGrid.GridColor = System.Drawing.Color.LightGray
        Me.PageGrid.HeaderColumnBegin = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.PageGrid.HeaderColumnEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.PageGrid.HeaderRowBegin = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.PageGrid.HeaderRowEnd = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.PageGrid.Location = New System.Drawing.Point(23, 41)
        Me.PageGrid.MultiSelect = False
        Me.PageGrid.Name = "DataGridView1"
        Me.PageGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PageGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.PageGrid.RowHeadersVisible = False
        Me.PageGrid.RowTemplate.Height = 34
        Me.PageGrid.SelectBegin = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.PageGrid.Selected = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PageGrid.SelectEnd = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.PageGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PageGrid.Size = New System.Drawing.Size(292, 366)
        Me.PageGrid.TabIndex = 26
        AddHandler Me.PageGrid.RowsAdded, AddressOf Me.OnRowsAdded
        AddHandler Me.PageGrid.RowsRemoved, AddressOf Me.OnRowsRemoved
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Icone_Supprimer, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.pct_Down, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.pct_Up, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(408, 23)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 7
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(32, 427)
        Me.TableLayoutPanel4.TabIndex = 70
        '
        'pct_Down
        '
        Me.pct_Down.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pct_Down.Image = CType(resources.GetObject("pct_Down.Image"), System.Drawing.Image)
        Me.pct_Down.Location = New System.Drawing.Point(3, 194)
        Me.pct_Down.Name = "pct_Down"
        Me.pct_Down.Size = New System.Drawing.Size(26, 26)
        Me.pct_Down.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_Down.TabIndex = 62
        Me.pct_Down.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pct_Down, "Descendre dans la liste")
        AddHandler Me.pct_Down.Click, AddressOf Me.DeleteSelected
        '
        'pct_Up
        '
        Me.pct_Up.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pct_Up.Image = CType(resources.GetObject("pct_Up.Image"), System.Drawing.Image)
        Me.pct_Up.Location = New System.Drawing.Point(3, 134)
        Me.pct_Up.Name = "pct_Up"
        Me.pct_Up.Size = New System.Drawing.Size(26, 26)
        Me.pct_Up.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_Up.TabIndex = 63
        Me.pct_Up.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pct_Up, "Monter dans la liste")
        AddHandler Me.pct_Up.Click, AddressOf Me.EditSelected
        '
        'Frametamponcontrole
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(850, 473)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.MinimumSize = New System.Drawing.Size(866, 511)
        Me.Name = "Frametamponcontrole"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Historique des versions Auto-Contrôles"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        CType(Me.ClearSearchIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Icone_Supprimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.pct_Down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct_Up, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private ToolTip1 As System.Windows.Forms.ToolTip
    Private pct_Up As System.Windows.Forms.PictureBox
    Private pct_Down As System.Windows.Forms.PictureBox
    Private TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Public PageGrid As Composants.MyDataGridView
    Private Icone_Supprimer As System.Windows.Forms.PictureBox
    Private GroupBox2 As System.Windows.Forms.GroupBox
    Private Champ_Recherche1 As Composants.ChampRecherche
    Friend ClearSearchIcon As System.Windows.Forms.PictureBox
    Private TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Public Shared WithEvents listBox6 As System.Windows.Forms.ListBox
    Private TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Private GroupBox1 As System.Windows.Forms.GroupBox
    Private TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel

End Class
