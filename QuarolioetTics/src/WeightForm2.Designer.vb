Partial Class WeightForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WeightForm2))
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PoidsMensurationAvantBras = New Composants.NumericUpDownBorder()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PoidsMensurationCuisse = New Composants.NumericUpDownBorder()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PoidsMensurationBiceps = New Composants.NumericUpDownBorder()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PoidsMensurationBassin = New Composants.NumericUpDownBorder()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PoidsMensurationPoitrine = New Composants.NumericUpDownBorder()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Btn_AjouterPoids = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PoidsMensurationPoids = New Composants.NumericUpDownBorder()
        CType(Me.PoidsMensurationAvantBras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PoidsMensurationCuisse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PoidsMensurationBiceps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PoidsMensurationBassin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PoidsMensurationPoitrine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Btn_AjouterPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PoidsMensurationPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!)
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(12, 9)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 23)
        Me.Label29.TabIndex = 45
        Me.Label29.Text = "Mesure :"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(246, 249)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 23)
        Me.Label28.TabIndex = 44
        Me.Label28.Text = "Cm"
        '
        'PoidsMensurationAvantBras
        '
        Me.PoidsMensurationAvantBras.BorderColor = System.Drawing.Color.Gainsboro
        Me.PoidsMensurationAvantBras.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.PoidsMensurationAvantBras.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.PoidsMensurationAvantBras.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoidsMensurationAvantBras.ForeColor = System.Drawing.Color.Black
        Me.PoidsMensurationAvantBras.Location = New System.Drawing.Point(170, 248)
        Me.PoidsMensurationAvantBras.Name = "PoidsMensurationAvantBras"
        Me.PoidsMensurationAvantBras.Size = New System.Drawing.Size(65, 21)
        Me.PoidsMensurationAvantBras.TabIndex = 43
        AddHandler Me.PoidsMensurationAvantBras.ValueChanged, AddressOf ValidateRoundedMeasurement
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(246, 219)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 23)
        Me.Label27.TabIndex = 42
        Me.Label27.Text = "Cm"
        '
        'PoidsMensurationCuisse
        '
        Me.PoidsMensurationCuisse.BorderColor = System.Drawing.Color.Gainsboro
        Me.PoidsMensurationCuisse.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.PoidsMensurationCuisse.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.PoidsMensurationCuisse.DecimalPlaces = 2
        Me.PoidsMensurationCuisse.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoidsMensurationCuisse.ForeColor = System.Drawing.Color.Black
        Me.PoidsMensurationCuisse.Location = New System.Drawing.Point(170, 218)
        Me.PoidsMensurationCuisse.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.PoidsMensurationCuisse.Name = "PoidsMensurationCuisse"
        Me.PoidsMensurationCuisse.Size = New System.Drawing.Size(65, 21)
        Me.PoidsMensurationCuisse.TabIndex = 41
        AddHandler Me.PoidsMensurationCuisse.ValueChanged, AddressOf ValidateSecondMeasurement
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(246, 189)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 23)
        Me.Label26.TabIndex = 40
        Me.Label26.Text = "Cm"
        '
        'PoidsMensurationBiceps
        '
        Me.PoidsMensurationBiceps.BorderColor = System.Drawing.Color.Gainsboro
        Me.PoidsMensurationBiceps.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.PoidsMensurationBiceps.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.PoidsMensurationBiceps.DecimalPlaces = 2
        Me.PoidsMensurationBiceps.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoidsMensurationBiceps.ForeColor = System.Drawing.Color.Black
        Me.PoidsMensurationBiceps.Location = New System.Drawing.Point(170, 188)
        Me.PoidsMensurationBiceps.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.PoidsMensurationBiceps.Name = "PoidsMensurationBiceps"
        Me.PoidsMensurationBiceps.Size = New System.Drawing.Size(65, 21)
        Me.PoidsMensurationBiceps.TabIndex = 39
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(246, 159)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 23)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "Cm"
        '
        'PoidsMensurationBassin
        '
        Me.PoidsMensurationBassin.BorderColor = System.Drawing.Color.Gainsboro
        Me.PoidsMensurationBassin.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.PoidsMensurationBassin.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.PoidsMensurationBassin.DecimalPlaces = 2
        Me.PoidsMensurationBassin.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoidsMensurationBassin.ForeColor = System.Drawing.Color.Black
        Me.PoidsMensurationBassin.Location = New System.Drawing.Point(170, 158)
        Me.PoidsMensurationBassin.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.PoidsMensurationBassin.Name = "PoidsMensurationBassin"
        Me.PoidsMensurationBassin.Size = New System.Drawing.Size(65, 21)
        Me.PoidsMensurationBassin.TabIndex = 37
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(246, 131)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 23)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "Cm"
        '
        'PoidsMensurationPoitrine
        '
        Me.PoidsMensurationPoitrine.BorderColor = System.Drawing.Color.Gainsboro
        Me.PoidsMensurationPoitrine.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.PoidsMensurationPoitrine.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.PoidsMensurationPoitrine.DecimalPlaces = 2
        Me.PoidsMensurationPoitrine.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoidsMensurationPoitrine.ForeColor = System.Drawing.Color.Black
        Me.PoidsMensurationPoitrine.Location = New System.Drawing.Point(170, 128)
        Me.PoidsMensurationPoitrine.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.PoidsMensurationPoitrine.Name = "PoidsMensurationPoitrine"
        Me.PoidsMensurationPoitrine.Size = New System.Drawing.Size(65, 21)
        Me.PoidsMensurationPoitrine.TabIndex = 35
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(12, 89)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 23)
        Me.Label22.TabIndex = 34
        Me.Label22.Text = "Mensurations"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(32, 249)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(125, 23)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "Avant de bras :"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(32, 219)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(116, 23)
        Me.Label20.TabIndex = 32
        Me.Label20.Text = "Poids des jambes :"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(32, 189)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(101, 23)
        Me.Label19.TabIndex = 31
        Me.Label19.Text = "Biceps droit :"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(32, 159)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(116, 23)
        Me.Label18.TabIndex = 30
        Me.Label18.Text = "Bassin :"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(32, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 23)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Poitrine : "
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(246, 52)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 23)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "Kg"
        '
        'Btn_AjouterPoids
        '
        Me.Btn_AjouterPoids.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AjouterPoids.Image = CType(resources.GetObject("Btn_AjouterPoids.Image"), System.Drawing.Image)
        Me.Btn_AjouterPoids.Location = New System.Drawing.Point(130, 292)
        Me.Btn_AjouterPoids.Name = "Btn_AjouterPoids"
        Me.Btn_AjouterPoids.Size = New System.Drawing.Size(44, 44)
        Me.Btn_AjouterPoids.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Btn_AjouterPoids.TabIndex = 25
        Me.Btn_AjouterPoids.TabStop = False
        AddHandler Me.Btn_AjouterPoids.Click, AddressOf OnSaveClicked
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(32, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 23)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Corps physique :"
        '
        'PoidsMensurationPoids
        '
        Me.PoidsMensurationPoids.BorderColor = System.Drawing.Color.Gainsboro
        Me.PoidsMensurationPoids.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.PoidsMensurationPoids.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.PoidsMensurationPoids.DecimalPlaces = 2
        Me.PoidsMensurationPoids.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoidsMensurationPoids.ForeColor = System.Drawing.Color.Black
        Me.PoidsMensurationPoids.Location = New System.Drawing.Point(173, 50)
        Me.PoidsMensurationPoids.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.PoidsMensurationPoids.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.PoidsMensurationPoids.Name = "PoidsMensurationPoids"
        Me.PoidsMensurationPoids.Size = New System.Drawing.Size(65, 21)
        Me.PoidsMensurationPoids.TabIndex = 23
        Me.PoidsMensurationPoids.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'WeightForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(302, 346)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.PoidsMensurationAvantBras)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.PoidsMensurationCuisse)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.PoidsMensurationBiceps)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.PoidsMensurationBassin)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.PoidsMensurationPoitrine)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Btn_AjouterPoids)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PoidsMensurationPoids)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(308, 370)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(308, 370)
        Me.Name = "WeightForm2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajouter une mesure"
        AddHandler Me.Load, AddressOf OnFormLoad
        CType(Me.PoidsMensurationAvantBras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PoidsMensurationCuisse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PoidsMensurationBiceps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PoidsMensurationBassin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PoidsMensurationPoitrine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Btn_AjouterPoids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PoidsMensurationPoids, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private Label29 As System.Windows.Forms.Label
    Private Label28 As System.Windows.Forms.Label
    Private PoidsMensurationAvantBras As Composants.NumericUpDownBorder
    Private Label27 As System.Windows.Forms.Label
    Private PoidsMensurationCuisse As Composants.NumericUpDownBorder
    Private Label26 As System.Windows.Forms.Label
    Private PoidsMensurationBiceps As Composants.NumericUpDownBorder
    Private Label25 As System.Windows.Forms.Label
    Private PoidsMensurationBassin As Composants.NumericUpDownBorder
    Private Label24 As System.Windows.Forms.Label
    Private PoidsMensurationPoitrine As Composants.NumericUpDownBorder
    Private Label22 As System.Windows.Forms.Label
    Private Label21 As System.Windows.Forms.Label
    Private Label20 As System.Windows.Forms.Label
    Private Label19 As System.Windows.Forms.Label
    Private Label18 As System.Windows.Forms.Label
    Private Label12 As System.Windows.Forms.Label
    Private Label31 As System.Windows.Forms.Label
    Private Btn_AjouterPoids As System.Windows.Forms.PictureBox
    Private Label10 As System.Windows.Forms.Label
    Private PoidsMensurationPoids As Composants.NumericUpDownBorder
End Class
