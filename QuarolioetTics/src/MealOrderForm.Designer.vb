Partial Class MealOrderForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private chkUseDefault As System.Windows.Forms.CheckBox
    Private picMoveDown As System.Windows.Forms.PictureBox
    Private picMoveUp As System.Windows.Forms.PictureBox
    Private picSave As System.Windows.Forms.PictureBox
    Private lstCategories As System.Windows.Forms.ListBox

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MealOrderForm))
        Me.lstCategories = New System.Windows.Forms.ListBox()
        Me.picSave = New System.Windows.Forms.PictureBox()
        Me.picMoveUp = New System.Windows.Forms.PictureBox()
        Me.picMoveDown = New System.Windows.Forms.PictureBox()
        Me.chkUseDefault = New System.Windows.Forms.CheckBox()
        CType(Me.picSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMoveUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMoveDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstCategories
        '
        Me.lstCategories.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCategories.ForeColor = System.Drawing.Color.Black
        Me.lstCategories.FormattingEnabled = True
        Me.lstCategories.ItemHeight = 16
        Me.lstCategories.Location = New System.Drawing.Point(33, 51)
        Me.lstCategories.Name = ResourceStrings.GetString(1875649534)
        Me.lstCategories.Size = New System.Drawing.Size(194, 196)
        Me.lstCategories.TabIndex = 0
        '
        'picSave
        '
        Me.picSave.BackColor = System.Drawing.Color.Transparent
        Me.picSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSave.Image = CType(resources.GetObject(ResourceStrings.GetString(1875659044)), System.Drawing.Image)
        Me.picSave.Location = New System.Drawing.Point(131, 265)
        Me.picSave.Name = ResourceStrings.GetString(1875659068)
        Me.picSave.Size = New System.Drawing.Size(39, 39)
        Me.picSave.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSave.TabIndex = 1
        Me.picSave.TabStop = False
        AddHandler Me.picSave.Click, AddressOf Me.SaveOrder
        '
        'picMoveUp
        '
        Me.picMoveUp.BackColor = System.Drawing.Color.Transparent
        Me.picMoveUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMoveUp.Image = CType(resources.GetObject(ResourceStrings.GetString(1875661094)), System.Drawing.Image)
        Me.picMoveUp.Location = New System.Drawing.Point(231, 107)
        Me.picMoveUp.Name = ResourceStrings.GetString(1875661118)
        Me.picMoveUp.Size = New System.Drawing.Size(32, 32)
        Me.picMoveUp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMoveUp.TabIndex = 2
        Me.picMoveUp.TabStop = False
        AddHandler Me.picMoveUp.Click, AddressOf Me.MoveItemUp
        '
        'picMoveDown
        '
        Me.picMoveDown.BackColor = System.Drawing.Color.Transparent
        Me.picMoveDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMoveDown.Image = CType(resources.GetObject(ResourceStrings.GetString(1875659116)), System.Drawing.Image)
        Me.picMoveDown.Location = New System.Drawing.Point(230, 145)
        Me.picMoveDown.Name = ResourceStrings.GetString(1875659012)
        Me.picMoveDown.Size = New System.Drawing.Size(32, 32)
        Me.picMoveDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMoveDown.TabIndex = 3
        Me.picMoveDown.TabStop = False
        AddHandler Me.picMoveDown.Click, AddressOf Me.MoveItemDown
        '
        'chkUseDefault
        '
        Me.chkUseDefault.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseDefault.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkUseDefault.Location = New System.Drawing.Point(43, 12)
        Me.chkUseDefault.Name = ResourceStrings.GetString(1875659299)
        Me.chkUseDefault.Size = New System.Drawing.Size(219, 24)
        Me.chkUseDefault.TabIndex = 4
        Me.chkUseDefault.Text = ResourceStrings.GetString(1875681050)
        Me.chkUseDefault.UseVisualStyleBackColor = True
        AddHandler Me.chkUseDefault.CheckedChanged, AddressOf Me.UseDefaultChanged
        '
        'MealOrderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(290, 316)
        Me.Controls.Add(Me.chkUseDefault)
        Me.Controls.Add(Me.picMoveDown)
        Me.Controls.Add(Me.picMoveUp)
        Me.Controls.Add(Me.picSave)
        Me.Controls.Add(Me.lstCategories)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.GetString(1875681081)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(1875680976)
        AddHandler Me.Load, AddressOf Me.LoadOrder
        CType(Me.picSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMoveUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMoveDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
