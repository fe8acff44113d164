Imports Composants

Partial Class AllocationForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllocationForm))
        Me.txtAliment = New Composants.TextBoxBorder()
        Me.lbl_Aliment = New System.Windows.Forms.Label()
        Me.btn_Valider = New System.Windows.Forms.PictureBox()
        Me.cbo_Recommander_Consommer = New Composants.ComboBoxBorder()
        PercentBox = New Composants.NumericUpDownBorder()
        Me.lbl_ParMil = New System.Windows.Forms.Label()
        Me.lbl_RecommanderConsommer = New System.Windows.Forms.Label()
        Me.info = New System.Windows.Forms.ToolTip(Me.components)
        Me.picWarning = New System.Windows.Forms.PictureBox()
        Me.btn_Import = New System.Windows.Forms.PictureBox()
        Me.cbo_Poids_Calorique_ParPortion = New Composants.ComboBoxBorder()
        Me.lbl_PoidsCalorique_ParPortion = New System.Windows.Forms.Label()
        Me.ptxtAliment = New Composants.TextBoxBorder()
        CType(Me.btn_Valider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PercentBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Import, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtAliment
        '
        Me.txtAliment.BackColor = System.Drawing.Color.White
        Me.txtAliment.BorderColor = System.Drawing.Color.Gainsboro
        Me.txtAliment.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.txtAliment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAliment.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.txtAliment.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAliment.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtAliment.ForeColor = System.Drawing.Color.Black
        Me.txtAliment.Location = New System.Drawing.Point(171, 25)
        Me.txtAliment.Name = "txtAliment"
        Me.txtAliment.ReadOnly = True
        Me.txtAliment.Size = New System.Drawing.Size(167, 21)
        Me.txtAliment.TabIndex = 57
        '
        'lbl_Aliment
        '
        Me.lbl_Aliment.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Aliment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Aliment.Location = New System.Drawing.Point(12, 26)
        Me.lbl_Aliment.Name = "lbl_Aliment"
        Me.lbl_Aliment.Size = New System.Drawing.Size(133, 23)
        Me.lbl_Aliment.TabIndex = 2
        Me.lbl_Aliment.Text = "lbl_Aliment"
        '
        'btn_Valider
        '
        Me.btn_Valider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Valider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Valider.Image = CType(resources.GetObject("btn_Valider.Image"), System.Drawing.Image)
        Me.btn_Valider.Location = New System.Drawing.Point(167, 204)
        Me.btn_Valider.Name = "btn_Valider"
        Me.btn_Valider.Size = New System.Drawing.Size(33, 33)
        Me.btn_Valider.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_Valider.TabIndex = 57
        Me.btn_Valider.TabStop = False
        Me.info.SetToolTip(Me.btn_Valider, "btn_Valider")
        AddHandler Me.btn_Valider.Click, AddressOf Me.OnConfirmClick
        '
        'cbo_Recommander_Consommer
        '
        Me.cbo_Recommander_Consommer.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbo_Recommander_Consommer.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cbo_Recommander_Consommer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Recommander_Consommer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbo_Recommander_Consommer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Recommander_Consommer.ForeColor = System.Drawing.Color.Black
        Me.cbo_Recommander_Consommer.FormattingEnabled = True
        Me.cbo_Recommander_Consommer.Items.AddRange(New Object() {StringResources.LabelStrings.LabelOne, StringResources.LabelStrings.LabelTwo, StringResources.LabelStrings.LabelThree, StringResources.LabelStrings.LabelFour, StringResources.LabelStrings.LabelFive, StringResources.LabelStrings.LabelSix})
        Me.cbo_Recommander_Consommer.Location = New System.Drawing.Point(171, 161)
        Me.cbo_Recommander_Consommer.Name = "cbo_Recommander_Consommer"
        Me.cbo_Recommander_Consommer.Size = New System.Drawing.Size(168, 24)
        Me.cbo_Recommander_Consommer.TabIndex = 56
        '
        'nud_ParMil
        '
        PercentBox.BorderColor = System.Drawing.Color.Gainsboro
        PercentBox.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        PercentBox.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        PercentBox.DecimalPlaces = 1
        PercentBox.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PercentBox.ForeColor = System.Drawing.Color.Black
        PercentBox.Location = New System.Drawing.Point(171, 116)
        PercentBox.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        PercentBox.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        PercentBox.Name = "nud_ParMil"
        PercentBox.Size = New System.Drawing.Size(71, 21)
        PercentBox.TabIndex = 0
        PercentBox.Value = New Decimal(New Integer() {100, 0, 0, 0})
        AddHandler PercentBox.ValueChanged, AddressOf Me.OnPercentChanged
        AddHandler PercentBox.KeyDown, AddressOf Me.OnPercentKeyDown
        '
        'lbl_ParMil
        '
        Me.lbl_ParMil.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ParMil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_ParMil.Location = New System.Drawing.Point(12, 118)
        Me.lbl_ParMil.Name = "lbl_ParMil"
        Me.lbl_ParMil.Size = New System.Drawing.Size(133, 23)
        Me.lbl_ParMil.TabIndex = 53
        Me.lbl_ParMil.Text = "lbl_ParMil"
        '
        'lbl_RecommanderConsommer
        '
        Me.lbl_RecommanderConsommer.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_RecommanderConsommer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_RecommanderConsommer.Location = New System.Drawing.Point(12, 162)
        Me.lbl_RecommanderConsommer.Name = "lbl_RecommanderConsommer"
        Me.lbl_RecommanderConsommer.Size = New System.Drawing.Size(64, 23)
        Me.lbl_RecommanderConsommer.TabIndex = 59
        Me.lbl_RecommanderConsommer.Text = "lbl_RecommanderConsommer"
        '
        'picWarning
        '
        Me.picWarning.Image = CType(resources.GetObject("picWarning.Image"), System.Drawing.Image)
        Me.picWarning.Location = New System.Drawing.Point(338, 113)
        Me.picWarning.Name = "picWarning"
        Me.picWarning.Size = New System.Drawing.Size(24, 24)
        Me.picWarning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarning.TabIndex = 61
        Me.picWarning.TabStop = False
        Me.info.SetToolTip(Me.picWarning, "Surplus ! ")
        Me.picWarning.Visible = False
        '
        'btn_Import
        '
        Me.btn_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Import.Image = CType(resources.GetObject("btn_Import.Image"), System.Drawing.Image)
        Me.btn_Import.Location = New System.Drawing.Point(322, 197)
        Me.btn_Import.Name = "btn_Import"
        Me.btn_Import.Size = New System.Drawing.Size(33, 33)
        Me.btn_Import.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_Import.TabIndex = 62
        Me.btn_Import.TabStop = False
        Me.info.SetToolTip(Me.btn_Import, "Importer")
        Me.btn_Import.Visible = False
        AddHandler Me.btn_Import.Click, AddressOf Me.OnEditClick
        '
        'cbo_Poids_Calorique_ParPortion
        '
        Me.cbo_Poids_Calorique_ParPortion.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbo_Poids_Calorique_ParPortion.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cbo_Poids_Calorique_ParPortion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Poids_Calorique_ParPortion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbo_Poids_Calorique_ParPortion.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Poids_Calorique_ParPortion.ForeColor = System.Drawing.Color.Black
        Me.cbo_Poids_Calorique_ParPortion.FormattingEnabled = True
        Me.cbo_Poids_Calorique_ParPortion.Items.AddRange(New Object() {"Poids", "Nombre de portions"})
        Me.cbo_Poids_Calorique_ParPortion.Location = New System.Drawing.Point(253, 114)
        Me.cbo_Poids_Calorique_ParPortion.Name = "cbo_Poids_Calorique_ParPortion"
        Me.cbo_Poids_Calorique_ParPortion.Size = New System.Drawing.Size(79, 24)
        Me.cbo_Poids_Calorique_ParPortion.TabIndex = 60
        AddHandler Me.cbo_Poids_Calorique_ParPortion.SelectedIndexChanged, AddressOf Me.OnModeChanged
        '
        'lbl_PoidsCalorique_ParPortion
        '
        Me.lbl_PoidsCalorique_ParPortion.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_PoidsCalorique_ParPortion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_PoidsCalorique_ParPortion.Location = New System.Drawing.Point(12, 71)
        Me.lbl_PoidsCalorique_ParPortion.Name = "lbl_PoidsCalorique_ParPortion"
        Me.lbl_PoidsCalorique_ParPortion.Size = New System.Drawing.Size(153, 28)
        Me.lbl_PoidsCalorique_ParPortion.TabIndex = 63
        Me.lbl_PoidsCalorique_ParPortion.Text = "lbl_PoidsCalorique_ParPortion"
        '
        'ptxtAliment
        '
        Me.ptxtAliment.BackColor = System.Drawing.Color.White
        Me.ptxtAliment.BorderColor = System.Drawing.Color.Gainsboro
        Me.ptxtAliment.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ptxtAliment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ptxtAliment.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.ptxtAliment.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ptxtAliment.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ptxtAliment.ForeColor = System.Drawing.Color.Black
        Me.ptxtAliment.Location = New System.Drawing.Point(171, 69)
        Me.ptxtAliment.Name = "ptxtAliment"
        Me.ptxtAliment.ReadOnly = True
        Me.ptxtAliment.Size = New System.Drawing.Size(167, 21)
        Me.ptxtAliment.TabIndex = 64
        '
        'ChoixValeurConseillerApp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(364, 245)
        Me.Controls.Add(Me.lbl_PoidsCalorique_ParPortion)
        Me.Controls.Add(Me.ptxtAliment)
        Me.Controls.Add(Me.btn_Import)
        Me.Controls.Add(Me.picWarning)
        Me.Controls.Add(Me.cbo_Poids_Calorique_ParPortion)
        Me.Controls.Add(Me.lbl_RecommanderConsommer)
        Me.Controls.Add(Me.btn_Valider)
        Me.Controls.Add(Me.cbo_Recommander_Consommer)
        Me.Controls.Add(PercentBox)
        Me.Controls.Add(Me.lbl_ParMil)
        Me.Controls.Add(Me.lbl_Aliment)
        Me.Controls.Add(Me.txtAliment)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChoixValeurConseillerApp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choix Quantité"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        CType(Me.btn_Valider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PercentBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Import, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private ptxtAliment As Composants.TextBoxBorder
    Private lbl_PoidsCalorique_ParPortion As System.Windows.Forms.Label
    Private btn_Import As System.Windows.Forms.PictureBox
    Private picWarning As System.Windows.Forms.PictureBox
    Private cbo_Poids_Calorique_ParPortion As Composants.ComboBoxBorder
    Private lbl_RecommanderConsommer As System.Windows.Forms.Label
    Private info As System.Windows.Forms.ToolTip
    Private lbl_ParMil As System.Windows.Forms.Label
    Public Shared PercentBox As Composants.NumericUpDownBorder
    Private cbo_Recommander_Consommer As Composants.ComboBoxBorder
    Private btn_Valider As System.Windows.Forms.PictureBox
    Private lbl_Aliment As System.Windows.Forms.Label
    Private txtAliment As Composants.TextBoxBorder
End Class
