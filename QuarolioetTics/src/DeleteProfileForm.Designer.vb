Partial Class DeleteProfileForm
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer
    Private txts As Composants.TextBoxBorder
    Private lblProchaineDiette As System.Windows.Forms.Label
    Private toolTipAjouter As System.Windows.Forms.ToolTip
    Private lblProchainesQuarolio As System.Windows.Forms.Label
    Private imgAjouter As System.Windows.Forms.PictureBox
    Private cmbs As Composants.ComboBoxBorder

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeleteProfileForm))
        Me.cmbs = New Composants.ComboBoxBorder()
        Me.imgAjouter = New System.Windows.Forms.PictureBox()
        Me.lblProchainesQuarolio = New System.Windows.Forms.Label()
        Me.lblProchaineDiette = New System.Windows.Forms.Label()
        Me.toolTipAjouter = New System.Windows.Forms.ToolTip(Me.components)
        Me.txts = New Composants.TextBoxBorder()
        CType(Me.imgAjouter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbs
        '
        Me.cmbs.BorderColor = System.Drawing.Color.Gainsboro
        Me.cmbs.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cmbs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbs.DropDownWidth = 300
        Me.cmbs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbs.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbs.ForeColor = System.Drawing.Color.Black
        Me.cmbs.FormattingEnabled = True
        Me.cmbs.Location = New System.Drawing.Point(151, 64)
        Me.cmbs.Name = "cmbs"
        Me.cmbs.Size = New System.Drawing.Size(145, 23)
        Me.cmbs.Sorted = True
        Me.cmbs.TabIndex = 0
        '
        'imgAjouter
        '
        Me.imgAjouter.BackColor = System.Drawing.Color.Transparent
        Me.imgAjouter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgAjouter.Image = CType(resources.GetObject("imgAjouter.Image"), System.Drawing.Image)
        Me.imgAjouter.Location = New System.Drawing.Point(146, 113)
        Me.imgAjouter.Name = "imgAjouter"
        Me.imgAjouter.Size = New System.Drawing.Size(35, 35)
        Me.imgAjouter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAjouter.TabIndex = 1
        Me.imgAjouter.TabStop = False
        Me.toolTipAjouter.SetToolTip(Me.imgAjouter, "Ajouter un nouvel intéret")
        AddHandler Me.imgAjouter.Click, AddressOf Me.DeleteProfile
        '
        'lblProchainesQuarolio
        '
        Me.lblProchainesQuarolio.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProchainesQuarolio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblProchainesQuarolio.Location = New System.Drawing.Point(12, 23)
        Me.lblProchainesQuarolio.Name = "lblProchainesQuarolio"
        Me.lblProchainesQuarolio.Size = New System.Drawing.Size(129, 23)
        Me.lblProchainesQuarolio.TabIndex = 25
        Me.lblProchainesQuarolio.Text = "Prochaine(s) diette(s) :"
        '
        'lblProchaineDiette
        '
        Me.lblProchaineDiette.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProchaineDiette.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblProchaineDiette.Location = New System.Drawing.Point(12, 61)
        Me.lblProchaineDiette.Name = "lblProchaineDiette"
        Me.lblProchaineDiette.Size = New System.Drawing.Size(129, 44)
        Me.lblProchaineDiette.TabIndex = 27
        Me.lblProchaineDiette.Text = "Prochain intéret :"
        '
        'txts
        '
        Me.txts.BackColor = System.Drawing.Color.White
        Me.txts.BorderColor = System.Drawing.Color.Gainsboro
        Me.txts.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.txts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txts.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.txts.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txts.Font = New System.Drawing.Font("Open Sans Light", 8.25!)
        Me.txts.ForeColor = System.Drawing.Color.Black
        Me.txts.Location = New System.Drawing.Point(151, 23)
        Me.txts.Name = "txts"
        Me.txts.ReadOnly = True
        Me.txts.Size = New System.Drawing.Size(145, 21)
        Me.txts.TabIndex = 28
        '
        'DeleteProfileForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(323, 160)
        Me.Controls.Add(Me.txts)
        Me.Controls.Add(Me.lblProchaineDiette)
        Me.Controls.Add(Me.lblProchainesQuarolio)
        Me.Controls.Add(Me.imgAjouter)
        Me.Controls.Add(Me.cmbs)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(329, 184)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(329, 184)
        Me.Name = "DeleteProfileForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajouter un nouvel intéret"
        AddHandler Me.Load, AddressOf Me.LoadProfiles
        CType(Me.imgAjouter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
