Partial Class PieSettingsForm
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PieSettingsForm))
        Me.PartTextBoxBorder1 = New Composants.TextBoxBorder()
        Me.NumNBStockIngredient = New Composants.NumericUpDownBorder()
        Me.Pb_addBesoin = New System.Windows.Forms.PictureBox()
        Me.LabUniteStdr = New System.Windows.Forms.Label()
        Me.LabUniteStock = New System.Windows.Forms.Label()
        Me.LabelUnitLib = New System.Windows.Forms.Label()
        Me.LabelNomLib = New System.Windows.Forms.Label()
        Me.NumNBCoutIngredient = New Composants.NumericUpDownBorder()
        Me.LabelCoutIngredient = New System.Windows.Forms.Label()
        Me.NumNBMoyenneIngredient = New Composants.NumericUpDownBorder()
        Me.LabelQteMoy = New System.Windows.Forms.Label()
        Me.NumNBStockMinIng = New Composants.NumericUpDownBorder()
        Me.LabelQteMin = New System.Windows.Forms.Label()
        Me.LabelQteUnite1 = New System.Windows.Forms.Label()
        Me.LabelQteUnite2 = New System.Windows.Forms.Label()
        Me.LabelQteUnite3 = New System.Windows.Forms.Label()
        Me.Pie11 = New Composants.Pie()
        Me.LabUnite = New System.Windows.Forms.Label()
        Me.UcLabelTiret2 = New System.Windows.Forms.Label()
        Me.NumNBQuantite = New Composants.NumericUpDownBorder()
        CType(Me.NumNBStockIngredient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb_addBesoin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNBCoutIngredient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNBMoyenneIngredient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNBStockMinIng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNBQuantite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PartTextBoxBorder1
        '
        Me.PartTextBoxBorder1.BorderColor = System.Drawing.Color.Gainsboro
        Me.PartTextBoxBorder1.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.PartTextBoxBorder1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartTextBoxBorder1.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.PartTextBoxBorder1.Font = New System.Drawing.Font("Lato", 8.25!)
        Me.PartTextBoxBorder1.ForeColor = System.Drawing.Color.Black
        Me.PartTextBoxBorder1.Location = New System.Drawing.Point(188, 21)
        Me.PartTextBoxBorder1.Name = "PartTextBoxBorder1"
        Me.PartTextBoxBorder1.Size = New System.Drawing.Size(174, 21)
        Me.PartTextBoxBorder1.TabIndex = 0
        '
        'NumNBStockIngredient
        '
        Me.NumNBStockIngredient.BorderColor = System.Drawing.Color.Gainsboro
        Me.NumNBStockIngredient.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.NumNBStockIngredient.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.NumNBStockIngredient.Font = New System.Drawing.Font("Lato", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumNBStockIngredient.ForeColor = System.Drawing.Color.Black
        Me.NumNBStockIngredient.Location = New System.Drawing.Point(188, 107)
        Me.NumNBStockIngredient.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumNBStockIngredient.Name = "NumNBStockIngredient"
        Me.NumNBStockIngredient.Size = New System.Drawing.Size(94, 21)
        Me.NumNBStockIngredient.TabIndex = 1
        '
        'Pb_addBesoin
        '
        Me.Pb_addBesoin.BackColor = System.Drawing.Color.Transparent
        Me.Pb_addBesoin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pb_addBesoin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pb_addBesoin.Image = CType(resources.GetObject("Pb_addBesoin.Image"), System.Drawing.Image)
        Me.Pb_addBesoin.Location = New System.Drawing.Point(173, 294)
        Me.Pb_addBesoin.Name = "Pb_addBesoin"
        Me.Pb_addBesoin.Size = New System.Drawing.Size(47, 47)
        Me.Pb_addBesoin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pb_addBesoin.TabIndex = 2
        Me.Pb_addBesoin.TabStop = False
        AddHandler Me.Pb_addBesoin.Click, AddressOf Me.SaveButtonClick
        '
        'LabUniteStdr
        '
        Me.LabUniteStdr.Font = New System.Drawing.Font("Open Sans Light", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabUniteStdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabUniteStdr.Location = New System.Drawing.Point(248, 335)
        Me.LabUniteStdr.Name = "LabUniteStdr"
        Me.LabUniteStdr.Size = New System.Drawing.Size(145, 19)
        Me.LabUniteStdr.TabIndex = 30
        Me.LabUniteStdr.Text = "/100g"
        '
        'LabUniteStock
        '
        Me.LabUniteStock.Font = New System.Drawing.Font("Lato", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabUniteStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabUniteStock.Location = New System.Drawing.Point(16, 108)
        Me.LabUniteStock.Name = "LabUniteStock"
        Me.LabUniteStock.Size = New System.Drawing.Size(145, 23)
        Me.LabUniteStock.TabIndex = 29
        Me.LabUniteStock.Text = "Stock Ingrédient :"
        '
        'LabelUnitLib
        '
        Me.LabelUnitLib.Font = New System.Drawing.Font("Lato", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnitLib.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelUnitLib.Location = New System.Drawing.Point(16, 23)
        Me.LabelUnitLib.Name = "LabelUnitLib"
        Me.LabelUnitLib.Size = New System.Drawing.Size(145, 23)
        Me.LabelUnitLib.TabIndex = 28
        Me.LabelUnitLib.Text = "Libellé unité de mesure :"
        '
        'LabelNomLib
        '
        Me.LabelNomLib.Font = New System.Drawing.Font("Lato", 9.75!)
        Me.LabelNomLib.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelNomLib.Location = New System.Drawing.Point(16, 152)
        Me.LabelNomLib.Name = "LabelNomLib"
        Me.LabelNomLib.Size = New System.Drawing.Size(88, 19)
        Me.LabelNomLib.TabIndex = 32
        Me.LabelNomLib.Text = "Nom Ingrédient :"
        '
        'NumNBCoutIngredient
        '
        Me.NumNBCoutIngredient.BorderColor = System.Drawing.Color.Gainsboro
        Me.NumNBCoutIngredient.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.NumNBCoutIngredient.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.NumNBCoutIngredient.DecimalPlaces = 2
        Me.NumNBCoutIngredient.Font = New System.Drawing.Font("Lato", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumNBCoutIngredient.ForeColor = System.Drawing.Color.Black
        Me.NumNBCoutIngredient.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumNBCoutIngredient.Location = New System.Drawing.Point(136, 153)
        Me.NumNBCoutIngredient.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumNBCoutIngredient.Name = "NumNBCoutIngredient"
        Me.NumNBCoutIngredient.Size = New System.Drawing.Size(62, 21)
        Me.NumNBCoutIngredient.TabIndex = 31
        AddHandler Me.NumNBCoutIngredient.ValueChanged, AddressOf Me.FirstValueChanged
        AddHandler Me.NumNBCoutIngredient.KeyDown, AddressOf Me.FirstInputKeyDown
        '
        'LabelCoutIngredient
        '
        Me.LabelCoutIngredient.Font = New System.Drawing.Font("Lato", 9.75!)
        Me.LabelCoutIngredient.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelCoutIngredient.Location = New System.Drawing.Point(16, 197)
        Me.LabelCoutIngredient.Name = "LabelCoutIngredient"
        Me.LabelCoutIngredient.Size = New System.Drawing.Size(96, 18)
        Me.LabelCoutIngredient.TabIndex = 35
        Me.LabelCoutIngredient.Text = "Coût Ingrédient :"
        '
        'NumNBMoyenneIngredient
        '
        Me.NumNBMoyenneIngredient.BorderColor = System.Drawing.Color.Gainsboro
        Me.NumNBMoyenneIngredient.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.NumNBMoyenneIngredient.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.NumNBMoyenneIngredient.DecimalPlaces = 2
        Me.NumNBMoyenneIngredient.Font = New System.Drawing.Font("Lato", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumNBMoyenneIngredient.ForeColor = System.Drawing.Color.Black
        Me.NumNBMoyenneIngredient.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumNBMoyenneIngredient.Location = New System.Drawing.Point(136, 197)
        Me.NumNBMoyenneIngredient.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumNBMoyenneIngredient.Name = "NumNBMoyenneIngredient"
        Me.NumNBMoyenneIngredient.Size = New System.Drawing.Size(62, 21)
        Me.NumNBMoyenneIngredient.TabIndex = 34
        AddHandler Me.NumNBMoyenneIngredient.ValueChanged, AddressOf Me.SecondValueChanged
        AddHandler Me.NumNBMoyenneIngredient.KeyDown, AddressOf Me.SecondInputKeyDown
        '
        'LabelQteMoy
        '
        Me.LabelQteMoy.Font = New System.Drawing.Font("Lato", 9.75!)
        Me.LabelQteMoy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelQteMoy.Location = New System.Drawing.Point(16, 243)
        Me.LabelQteMoy.Name = "LabelQteMoy"
        Me.LabelQteMoy.Size = New System.Drawing.Size(88, 19)
        Me.LabelQteMoy.TabIndex = 38
        Me.LabelQteMoy.Text = "Stock Moyen :"
        '
        'NumNBStockMinIng
        '
        Me.NumNBStockMinIng.BorderColor = System.Drawing.Color.Gainsboro
        Me.NumNBStockMinIng.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.NumNBStockMinIng.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.NumNBStockMinIng.DecimalPlaces = 2
        Me.NumNBStockMinIng.Font = New System.Drawing.Font("Lato", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumNBStockMinIng.ForeColor = System.Drawing.Color.Black
        Me.NumNBStockMinIng.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumNBStockMinIng.Location = New System.Drawing.Point(136, 243)
        Me.NumNBStockMinIng.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumNBStockMinIng.Name = "NumNBStockMinIng"
        Me.NumNBStockMinIng.Size = New System.Drawing.Size(62, 21)
        Me.NumNBStockMinIng.TabIndex = 37
        AddHandler Me.NumNBStockMinIng.ValueChanged, AddressOf Me.ThirdValueChanged
        AddHandler Me.NumNBStockMinIng.KeyDown, AddressOf Me.ThirdInputKeyDown
        '
        'LabelQteMin
        '
        Me.LabelQteMin.Font = New System.Drawing.Font("Lato", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQteMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelQteMin.Location = New System.Drawing.Point(289, 108)
        Me.LabelQteMin.Name = "LabelQteMin"
        Me.LabelQteMin.Size = New System.Drawing.Size(32, 23)
        Me.LabelQteMin.TabIndex = 40
        Me.LabelQteMin.Text = "/100g"
        '
        'LabelQteUnite1
        '
        Me.LabelQteUnite1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelQteUnite1.Location = New System.Drawing.Point(210, 155)
        Me.LabelQteUnite1.Name = "LabelQteUnite1"
        Me.LabelQteUnite1.Size = New System.Drawing.Size(23, 11)
        Me.LabelQteUnite1.TabIndex = 41
        Me.LabelQteUnite1.Text = "€/g"
        '
        'LabelQteUnite2
        '
        Me.LabelQteUnite2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelQteUnite2.Location = New System.Drawing.Point(210, 199)
        Me.LabelQteUnite2.Name = "LabelQteUnite2"
        Me.LabelQteUnite2.Size = New System.Drawing.Size(20, 19)
        Me.LabelQteUnite2.TabIndex = 42
        Me.LabelQteUnite2.Text = "€/g"
        '
        'LabelQteUnite3
        '
        Me.LabelQteUnite3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelQteUnite3.Location = New System.Drawing.Point(210, 245)
        Me.LabelQteUnite3.Name = "LabelQteUnite3"
        Me.LabelQteUnite3.Size = New System.Drawing.Size(22, 13)
        Me.LabelQteUnite3.TabIndex = 43
        Me.LabelQteUnite3.Text = "€/g"
        '
        'Pie11
        '
        Me.Pie11.Location = New System.Drawing.Point(245, 138)
        Me.Pie11.Name = "Pie11"
        Me.Pie11.Size = New System.Drawing.Size(135, 135)
        Me.Pie11.TabIndex = 47
        '
        'LabUnite
        '
        Me.LabUnite.Font = New System.Drawing.Font("Lato", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabUnite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabUnite.Location = New System.Drawing.Point(289, 65)
        Me.LabUnite.Name = "LabUnite"
        Me.LabUnite.Size = New System.Drawing.Size(63, 23)
        Me.LabUnite.TabIndex = 50
        Me.LabUnite.Text = "€ / Kg"
        '
        'UcLabelTiret2
        '
        Me.UcLabelTiret2.Font = New System.Drawing.Font("Lato", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcLabelTiret2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UcLabelTiret2.Location = New System.Drawing.Point(16, 65)
        Me.UcLabelTiret2.Name = "UcLabelTiret2"
        Me.UcLabelTiret2.Size = New System.Drawing.Size(145, 23)
        Me.UcLabelTiret2.TabIndex = 49
        Me.UcLabelTiret2.Text = "Coût d'achat Ingrédient :"
        '
        'NumNBQuantite
        '
        Me.NumNBQuantite.BorderColor = System.Drawing.Color.Gainsboro
        Me.NumNBQuantite.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.NumNBQuantite.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.NumNBQuantite.DecimalPlaces = 1
        Me.NumNBQuantite.Font = New System.Drawing.Font("Lato", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumNBQuantite.ForeColor = System.Drawing.Color.Black
        Me.NumNBQuantite.Location = New System.Drawing.Point(188, 64)
        Me.NumNBQuantite.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumNBQuantite.Name = "NumNBQuantite"
        Me.NumNBQuantite.Size = New System.Drawing.Size(94, 21)
        Me.NumNBQuantite.TabIndex = 48
        '
        'PieSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(392, 353)
        Me.Controls.Add(Me.LabelQteMoy)
        Me.Controls.Add(Me.NumNBStockMinIng)
        Me.Controls.Add(Me.LabelCoutIngredient)
        Me.Controls.Add(Me.LabelQteUnite3)
        Me.Controls.Add(Me.NumNBMoyenneIngredient)
        Me.Controls.Add(Me.LabelNomLib)
        Me.Controls.Add(Me.LabelQteUnite2)
        Me.Controls.Add(Me.NumNBCoutIngredient)
        Me.Controls.Add(Me.LabUnite)
        Me.Controls.Add(Me.LabelQteUnite1)
        Me.Controls.Add(Me.UcLabelTiret2)
        Me.Controls.Add(Me.NumNBQuantite)
        Me.Controls.Add(Me.Pie11)
        Me.Controls.Add(Me.LabelQteMin)
        Me.Controls.Add(Me.LabUniteStdr)
        Me.Controls.Add(Me.LabUniteStock)
        Me.Controls.Add(Me.LabelUnitLib)
        Me.Controls.Add(Me.Pb_addBesoin)
        Me.Controls.Add(Me.NumNBStockIngredient)
        Me.Controls.Add(Me.PartTextBoxBorder1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PieSettingsForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajouter un ingrédient :"
        AddHandler Me.Load, AddressOf Me.LoadValues
        CType(Me.NumNBStockIngredient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb_addBesoin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNBCoutIngredient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNBMoyenneIngredient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNBStockMinIng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNBQuantite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private PartTextBoxBorder1 As Composants.TextBoxBorder
    Private NumNBStockIngredient As Composants.NumericUpDownBorder
    Private Pb_addBesoin As System.Windows.Forms.PictureBox
    Private LabUniteStdr As System.Windows.Forms.Label
    Private LabUniteStock As System.Windows.Forms.Label
    Private LabelUnitLib As System.Windows.Forms.Label
    Private LabelNomLib As System.Windows.Forms.Label
    Private NumNBCoutIngredient As Composants.NumericUpDownBorder
    Private LabelCoutIngredient As System.Windows.Forms.Label
    Private NumNBMoyenneIngredient As Composants.NumericUpDownBorder
    Private LabelQteMoy As System.Windows.Forms.Label
    Private NumNBStockMinIng As Composants.NumericUpDownBorder
    Private LabelQteMin As System.Windows.Forms.Label
    Private LabelQteUnite1 As System.Windows.Forms.Label
    Private LabelQteUnite2 As System.Windows.Forms.Label
    Private LabelQteUnite3 As System.Windows.Forms.Label
    Private Pie11 As Composants.Pie
    Private LabUnite As System.Windows.Forms.Label
    Private UcLabelTiret2 As System.Windows.Forms.Label
    Private NumNBQuantite As Composants.NumericUpDownBorder

End Class
