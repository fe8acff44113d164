Partial Public NotInheritable Class ChampRecherche
    Inherits UserControl


    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChampRecherche))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.pictureBoxEffacer = New System.Windows.Forms.PictureBox()
        Me.pictureBoxRechercher = New System.Windows.Forms.PictureBox()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.pictureBoxOption = New System.Windows.Forms.PictureBox()
        CType(Me.pictureBoxEffacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBoxRechercher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.pictureBoxOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.DimGray
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(136, 15)
        Me.TextBox1.TabIndex = 0
        AddHandler Me.TextBox1.TextChanged, New System.EventHandler(AddressOf Me.TextBox1TextChanged)
        AddHandler Me.TextBox1.KeyPress, New System.Windows.Forms.KeyPressEventHandler(AddressOf Me.TextBox1KeyPress)
        '
        'pictureBoxEffacer
        '
        Me.pictureBoxEffacer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictureBoxEffacer.Image = CType(resources.GetObject("pictureBoxEffacer.Image"), System.Drawing.Image)
        Me.pictureBoxEffacer.Location = New System.Drawing.Point(145, 3)
        Me.pictureBoxEffacer.Name = "pictureBoxEffacer"
        Me.pictureBoxEffacer.Size = New System.Drawing.Size(16, 17)
        Me.pictureBoxEffacer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBoxEffacer.TabIndex = 1
        Me.pictureBoxEffacer.TabStop = False
        Me.pictureBoxEffacer.Visible = False
        AddHandler Me.pictureBoxEffacer.Click, New System.EventHandler(AddressOf Me.PictureBox1Click)
        '
        'pictureBoxRechercher
        '
        Me.pictureBoxRechercher.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictureBoxRechercher.Image = CType(resources.GetObject("pictureBoxRechercher.Image"), System.Drawing.Image)
        Me.pictureBoxRechercher.Location = New System.Drawing.Point(189, 3)
        Me.pictureBoxRechercher.Name = "pictureBoxRechercher"
        Me.pictureBoxRechercher.Size = New System.Drawing.Size(16, 17)
        Me.pictureBoxRechercher.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBoxRechercher.TabIndex = 2
        Me.pictureBoxRechercher.TabStop = False
        AddHandler Me.pictureBoxRechercher.Click, New System.EventHandler(AddressOf Me.PictureBoxRechercherClick)
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.ColumnCount = 4
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tableLayoutPanel1.Controls.Add(Me.pictureBoxRechercher, 3, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.pictureBoxEffacer, 1, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.TextBox1, 0, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.pictureBoxOption, 2, 0)
        Me.tableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        Me.tableLayoutPanel1.RowCount = 1
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.Size = New System.Drawing.Size(208, 23)
        Me.tableLayoutPanel1.TabIndex = 3
        '
        'pictureBoxOption
        '
        Me.pictureBoxOption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictureBoxOption.Image = CType(resources.GetObject("pictureBoxOption.Image"), System.Drawing.Image)
        Me.pictureBoxOption.Location = New System.Drawing.Point(167, 3)
        Me.pictureBoxOption.Name = "pictureBoxOption"
        Me.pictureBoxOption.Size = New System.Drawing.Size(16, 17)
        Me.pictureBoxOption.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBoxOption.TabIndex = 4
        Me.pictureBoxOption.TabStop = False
        AddHandler Me.pictureBoxOption.Click, New System.EventHandler(AddressOf Me.PictureBoxParametreClick)
        '
        'ChampRecherche
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.tableLayoutPanel1)
        Me.Name = "ChampRecherche"
        Me.Size = New System.Drawing.Size(208, 23)
        CType(Me.pictureBoxEffacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBoxRechercher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.pictureBoxOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Private tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

    Private toolTip1 As System.Windows.Forms.ToolTip
    Private pictureBoxRechercher As System.Windows.Forms.PictureBox
    Private pictureBoxEffacer As System.Windows.Forms.PictureBox
    Private TextBox1 As System.Windows.Forms.TextBox
    Private pictureBoxOption As System.Windows.Forms.PictureBox


End Class
