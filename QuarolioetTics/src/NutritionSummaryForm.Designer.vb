Partial Class NutritionSummaryForm
    Inherits System.Windows.Forms.Form

    Private lblCarbsCaption As Label
    Private lblProteinCaption As Label
    Private lblFatCaption As Label
    Private lblTitle As Label
    Private lblCaloriesValue As Label
    Private lblProteinValue As Label
    Private lblFatValue As Label
    Private lblCarbsValue As Label
    Private lblCaloriesCaption As Label
    Private picCaloriesStatus As PictureBox
    Private picProteinStatus As PictureBox
    Private picFatStatus As PictureBox
    Private picCarbsStatus As PictureBox
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent() ' création du formulaire
        Me.lblCarbsValue = New System.Windows.Forms.Label()
        Me.lblFatValue = New System.Windows.Forms.Label()
        Me.lblProteinValue = New System.Windows.Forms.Label()
        Me.lblCaloriesValue = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblCarbsCaption = New System.Windows.Forms.Label()
        Me.lblFatCaption = New System.Windows.Forms.Label()
        Me.lblProteinCaption = New System.Windows.Forms.Label()
        Me.lblCaloriesCaption = New System.Windows.Forms.Label()
        Me.picCaloriesStatus = New System.Windows.Forms.PictureBox()
        Me.picProteinStatus = New System.Windows.Forms.PictureBox()
        Me.picFatStatus = New System.Windows.Forms.PictureBox()
        Me.picCarbsStatus = New System.Windows.Forms.PictureBox()
        CType(Me.picCaloriesStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProteinStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFatStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCarbsStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCarbsValue
        '
        Me.lblCarbsValue.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCarbsValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCarbsValue.Location = New System.Drawing.Point(112, 117)
        Me.lblCarbsValue.Name = ResourceStrings.GetString(1875679678)
        Me.lblCarbsValue.Size = New System.Drawing.Size(106, 23)
        Me.lblCarbsValue.TabIndex = 47
        Me.lblCarbsValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFatValue
        '
        Me.lblFatValue.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFatValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFatValue.Location = New System.Drawing.Point(112, 145)
        Me.lblFatValue.Name = ResourceStrings.GetString(1875679561)
        Me.lblFatValue.Size = New System.Drawing.Size(106, 23)
        Me.lblFatValue.TabIndex = 46
        Me.lblFatValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblProteinValue
        '
        Me.lblProteinValue.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProteinValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblProteinValue.Location = New System.Drawing.Point(112, 89)
        Me.lblProteinValue.Name = ResourceStrings.GetString(1875679576)
        Me.lblProteinValue.Size = New System.Drawing.Size(106, 23)
        Me.lblProteinValue.TabIndex = 45
        Me.lblProteinValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCaloriesValue
        '
        Me.lblCaloriesValue.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaloriesValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCaloriesValue.Location = New System.Drawing.Point(112, 61)
        Me.lblCaloriesValue.Name = ResourceStrings.GetString(1875679595)
        Me.lblCaloriesValue.Size = New System.Drawing.Size(106, 23)
        Me.lblCaloriesValue.TabIndex = 44
        Me.lblCaloriesValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 14.25!)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(14, 19)
        Me.lblTitle.Name = ResourceStrings.GetString(1875661408)
        Me.lblTitle.Size = New System.Drawing.Size(259, 23)
        Me.lblTitle.TabIndex = 43
        Me.lblTitle.Text = ResourceStrings.GetString(1875679610)
        '
        'lblCarbsCaption
        '
        Me.lblCarbsCaption.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCarbsCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCarbsCaption.Location = New System.Drawing.Point(29, 117)
        Me.lblCarbsCaption.Name = ResourceStrings.GetString(1875661181)
        Me.lblCarbsCaption.Size = New System.Drawing.Size(65, 23)
        Me.lblCarbsCaption.TabIndex = 41
        Me.lblCarbsCaption.Text = ResourceStrings.GetString(1875703815)
        '
        'lblFatCaption
        '
        Me.lblFatCaption.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFatCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFatCaption.Location = New System.Drawing.Point(29, 145)
        Me.lblFatCaption.Name = ResourceStrings.GetString(1875661143)
        Me.lblFatCaption.Size = New System.Drawing.Size(65, 23)
        Me.lblFatCaption.TabIndex = 40
        Me.lblFatCaption.Text = ResourceStrings.GetString(1875703927)
        '
        'lblProteinCaption
        '
        Me.lblProteinCaption.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProteinCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblProteinCaption.Location = New System.Drawing.Point(29, 89)
        Me.lblProteinCaption.Name = ResourceStrings.GetString(1875661825)
        Me.lblProteinCaption.Size = New System.Drawing.Size(77, 23)
        Me.lblProteinCaption.TabIndex = 39
        Me.lblProteinCaption.Text = ResourceStrings.GetString(1875703828)
        '
        'lblCaloriesCaption
        '
        Me.lblCaloriesCaption.Font = New System.Drawing.Font(ResourceStrings.GetString(1875662649), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaloriesCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCaloriesCaption.Location = New System.Drawing.Point(29, 61)
        Me.lblCaloriesCaption.Name = ResourceStrings.GetString(1875662002)
        Me.lblCaloriesCaption.Size = New System.Drawing.Size(65, 23)
        Me.lblCaloriesCaption.TabIndex = 38
        Me.lblCaloriesCaption.Text = ResourceStrings.GetString(1875704408)
        '
        'picCaloriesStatus
        '
        Me.picCaloriesStatus.Location = New System.Drawing.Point(234, 58)
        Me.picCaloriesStatus.Name = ResourceStrings.GetString(1875679502)
        Me.picCaloriesStatus.Size = New System.Drawing.Size(18, 18)
        Me.picCaloriesStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCaloriesStatus.TabIndex = 48
        Me.picCaloriesStatus.TabStop = False
        '
        'picProteinStatus
        '
        Me.picProteinStatus.Location = New System.Drawing.Point(234, 86)
        Me.picProteinStatus.Name = ResourceStrings.GetString(1875679522)
        Me.picProteinStatus.Size = New System.Drawing.Size(18, 18)
        Me.picProteinStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProteinStatus.TabIndex = 49
        Me.picProteinStatus.TabStop = False
        '
        'picFatStatus
        '
        Me.picFatStatus.Location = New System.Drawing.Point(234, 142)
        Me.picFatStatus.Name = ResourceStrings.GetString(1875679542)
        Me.picFatStatus.Size = New System.Drawing.Size(18, 18)
        Me.picFatStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFatStatus.TabIndex = 50
        Me.picFatStatus.TabStop = False
        '
        'picCarbsStatus
        '
        Me.picCarbsStatus.Location = New System.Drawing.Point(234, 114)
        Me.picCarbsStatus.Name = ResourceStrings.GetString(1875679434)
        Me.picCarbsStatus.Size = New System.Drawing.Size(18, 18)
        Me.picCarbsStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCarbsStatus.TabIndex = 51
        Me.picCarbsStatus.TabStop = False
        '
        'NutritionSummaryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(285, 180)
        Me.Controls.Add(Me.picCarbsStatus)
        Me.Controls.Add(Me.picFatStatus)
        Me.Controls.Add(Me.picProteinStatus)
        Me.Controls.Add(Me.picCaloriesStatus)
        Me.Controls.Add(Me.lblCarbsValue)
        Me.Controls.Add(Me.lblFatValue)
        Me.Controls.Add(Me.lblProteinValue)
        Me.Controls.Add(Me.lblCaloriesValue)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblCarbsCaption)
        Me.Controls.Add(Me.lblFatCaption)
        Me.Controls.Add(Me.lblProteinCaption)
        Me.Controls.Add(Me.lblCaloriesCaption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = ResourceStrings.GetString(1875679454)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(1875679610)
        CType(Me.picCaloriesStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProteinStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFatStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCarbsStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
