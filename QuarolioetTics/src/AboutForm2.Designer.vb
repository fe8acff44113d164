Partial Class AboutForm2
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer
    Private PictureBox2 As System.Windows.Forms.PictureBox
    Private twitter As System.Windows.Forms.PictureBox
    Private ToolTip1 As System.Windows.Forms.ToolTip
    Private Facebook As System.Windows.Forms.PictureBox
    Private google As System.Windows.Forms.PictureBox
    Private LinkLabel1 As System.Windows.Forms.LinkLabel
    Private Label1 As System.Windows.Forms.Label
    Private StudentPicture As System.Windows.Forms.PictureBox
    Private GroupBox1 As System.Windows.Forms.GroupBox
    Private GroupBox2 As System.Windows.Forms.GroupBox
    Private ImageList1 As System.Windows.Forms.ImageList
    Private groupcreateurs As System.Windows.Forms.GroupBox

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutForm2))
        Me.groupcreateurs = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.twitter = New System.Windows.Forms.PictureBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.google = New System.Windows.Forms.PictureBox()
        Me.Facebook = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.StudentPicture = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.groupcreateurs.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.twitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.google, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Facebook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.StudentPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupcreateurs
        '
        Me.groupcreateurs.BackColor = System.Drawing.Color.White
        Me.groupcreateurs.Controls.Add(Me.PictureBox2)
        Me.groupcreateurs.Controls.Add(Me.twitter)
        Me.groupcreateurs.Font = New System.Drawing.Font("Open Sans", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupcreateurs.ForeColor = System.Drawing.Color.Gray
        Me.groupcreateurs.Location = New System.Drawing.Point(12, 12)
        Me.groupcreateurs.Name = "groupcreateurs"
        Me.groupcreateurs.Size = New System.Drawing.Size(352, 96)
        Me.groupcreateurs.TabIndex = 0
        Me.groupcreateurs.TabStop = False
        Me.groupcreateurs.Text = "Créateur"
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(215, 27)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Paul Martin")
        AddHandler Me.PictureBox2.Click, AddressOf Me.OpenLargeIcon
        '
        'twitter
        '
        Me.twitter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.twitter.Image = CType(resources.GetObject("twitter.Image"), System.Drawing.Image)
        Me.twitter.Location = New System.Drawing.Point(86, 33)
        Me.twitter.Name = "twitter"
        Me.twitter.Size = New System.Drawing.Size(50, 50)
        Me.twitter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.twitter.TabIndex = 3
        Me.twitter.TabStop = False
        Me.ToolTip1.SetToolTip(Me.twitter, "Louis Moreau")
        AddHandler Me.twitter.Click, AddressOf Me.OpenSmallIcon
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Moins.png")
        Me.ImageList1.Images.SetKeyName(1, "Plus.png")
        Me.ImageList1.Images.SetKeyName(2, "information.png")
        Me.ImageList1.Images.SetKeyName(3, "more.png")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.google)
        Me.GroupBox2.Controls.Add(Me.Facebook)
        Me.GroupBox2.Font = New System.Drawing.Font("Open Sans", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Gray
        Me.GroupBox2.Location = New System.Drawing.Point(12, 114)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 99)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Retourner au travail"
        '
        'google
        '
        Me.google.Cursor = System.Windows.Forms.Cursors.Hand
        Me.google.Image = CType(resources.GetObject("google.Image"), System.Drawing.Image)
        Me.google.Location = New System.Drawing.Point(215, 28)
        Me.google.Name = "google"
        Me.google.Size = New System.Drawing.Size(60, 60)
        Me.google.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.google.TabIndex = 3
        Me.google.TabStop = False
        Me.ToolTip1.SetToolTip(Me.google, "Facebook")
        AddHandler Me.google.Click, AddressOf Me.OpenFirstIcon
        '
        'Facebook
        '
        Me.Facebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Facebook.Image = CType(resources.GetObject("Facebook.Image"), System.Drawing.Image)
        Me.Facebook.Location = New System.Drawing.Point(81, 28)
        Me.Facebook.Name = "Facebook"
        Me.Facebook.Size = New System.Drawing.Size(60, 60)
        Me.Facebook.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Facebook.TabIndex = 2
        Me.Facebook.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Facebook, "google+")
        AddHandler Me.Facebook.Click, AddressOf Me.OpenSecondIcon
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.StudentPicture)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Font = New System.Drawing.Font("Open Sans", 12.75!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Gray
        Me.GroupBox1.Location = New System.Drawing.Point(14, 219)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 115)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Statut Etudiant"
        '
        'StudentPicture
        '
        Me.StudentPicture.BackColor = System.Drawing.Color.Transparent
        Me.StudentPicture.Image = CType(resources.GetObject("StudentPicture.Image"), System.Drawing.Image)
        Me.StudentPicture.Location = New System.Drawing.Point(23, 32)
        Me.StudentPicture.Name = "StudentPicture"
        Me.StudentPicture.Size = New System.Drawing.Size(56, 50)
        Me.StudentPicture.TabIndex = 7
        Me.StudentPicture.TabStop = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(85, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 49)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Cette application est faite dans le cadre de la validation de l'Unité Conception " & _
            "et réalisation d'une Application et apparient au projet tuteuré de deuxième amnée" & _
            " de "
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(136, 89)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(96, 23)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "l'IUT de Montreuil"
        AddHandler Me.LinkLabel1.LinkClicked, AddressOf Me.OpenSiteLink
        '
        'À_propos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(378, 342)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.groupcreateurs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(384, 366)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(384, 366)
        Me.Name = "À_propos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A Propos"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        Me.groupcreateurs.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.twitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.google, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Facebook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.StudentPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
