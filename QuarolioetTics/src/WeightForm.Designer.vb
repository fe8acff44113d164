Partial Class WeightForm
    Inherits System.Windows.Forms.Form

    'La méthode substituée dispose d'abord de votre formulaire afin de nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WeightForm))
        Me.labProgessionPourcentage = New System.Windows.Forms.Label
        Me.labTextProgessionPourcentage = New System.Windows.Forms.Label
        Me.labTexteProgressionValeur = New System.Windows.Forms.Label
        Me.updValeurProgression = New Composants.NumericUpDownBorder
        Me.LabTexteKcalConso = New System.Windows.Forms.Label
        Me.LabProgessionKcalConso = New System.Windows.Forms.Label
        Me.updObjectif = New Composants.NumericUpDownBorder
        Me.LabTextObjectif = New System.Windows.Forms.Label
        Me.LabTextProgression = New System.Windows.Forms.Label
        Me.lab_Special = New System.Windows.Forms.Label
        Me.PictureValider = New System.Windows.Forms.PictureBox
        CType(Me.updValeurProgression, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updObjectif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureValider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labProgessionPourcentage
        '
        Me.labProgessionPourcentage.Font = New System.Drawing.Font("Tw Cen MT Condensed", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labProgessionPourcentage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labProgessionPourcentage.Location = New System.Drawing.Point(217, 166)
        Me.labProgessionPourcentage.Name = "labProgessionPourcentage"
        Me.labProgessionPourcentage.Size = New System.Drawing.Size(34, 23)
        Me.labProgessionPourcentage.TabIndex = 67
        Me.labProgessionPourcentage.Text = "jour"
        '
        'labTextProgessionPourcentage
        '
        Me.labTextProgessionPourcentage.Font = New System.Drawing.Font("Tw Cen MT Condensed", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTextProgessionPourcentage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labTextProgessionPourcentage.Location = New System.Drawing.Point(111, 166)
        Me.labTextProgessionPourcentage.Name = "labTextProgessionPourcentage"
        Me.labTextProgessionPourcentage.Size = New System.Drawing.Size(100, 23)
        Me.labTextProgessionPourcentage.TabIndex = 66
        Me.labTextProgessionPourcentage.Text = "Par"
        '
        'labTexteProgressionValeur
        '
        Me.labTexteProgressionValeur.Font = New System.Drawing.Font("Tw Cen MT Condensed", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTexteProgressionValeur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labTexteProgressionValeur.Location = New System.Drawing.Point(277, 123)
        Me.labTexteProgressionValeur.Name = "labTexteProgressionValeur"
        Me.labTexteProgressionValeur.Size = New System.Drawing.Size(45, 23)
        Me.labTexteProgressionValeur.TabIndex = 65
        Me.labTexteProgressionValeur.Text = "Kg"
        '
        'updValeurProgression
        '
        Me.updValeurProgression.Font = New System.Drawing.Font("Tw Cen MT", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updValeurProgression.ForeColor = System.Drawing.Color.Black
        Me.updValeurProgression.Location = New System.Drawing.Point(179, 122)
        Me.updValeurProgression.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.updValeurProgression.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.updValeurProgression.Name = "updValeurProgression"
        Me.updValeurProgression.Size = New System.Drawing.Size(78, 21)
        Me.updValeurProgression.TabIndex = 64
        Me.updValeurProgression.Value = New Decimal(New Integer() {100, 0, 0, 0})
        AddHandler Me.updValeurProgression.ValueChanged, AddressOf Me.OnDivisorChanged
        AddHandler Me.updValeurProgression.KeyUp, AddressOf Me.OnDivisorKeyUp
        '
        'LabTexteKcalConso
        '
        Me.LabTexteKcalConso.Font = New System.Drawing.Font("Tw Cen MT Condensed", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabTexteKcalConso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabTexteKcalConso.Location = New System.Drawing.Point(27, 123)
        Me.LabTexteKcalConso.Name = "LabTexteKcalConso"
        Me.LabTexteKcalConso.Size = New System.Drawing.Size(62, 23)
        Me.LabTexteKcalConso.TabIndex = 63
        Me.LabTexteKcalConso.Text = "Garder :"
        '
        'LabProgessionKcalConso
        '
        Me.LabProgessionKcalConso.Font = New System.Drawing.Font("Tw Cen MT Condensed", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabProgessionKcalConso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabProgessionKcalConso.Location = New System.Drawing.Point(277, 72)
        Me.LabProgessionKcalConso.Name = "LabProgessionKcalConso"
        Me.LabProgessionKcalConso.Size = New System.Drawing.Size(45, 23)
        Me.LabProgessionKcalConso.TabIndex = 62
        Me.LabProgessionKcalConso.Text = "jours"
        '
        'updObjectif
        '
        Me.updObjectif.Font = New System.Drawing.Font("Tw Cen MT", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updObjectif.ForeColor = System.Drawing.Color.Black
        Me.updObjectif.Location = New System.Drawing.Point(179, 71)
        Me.updObjectif.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.updObjectif.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.updObjectif.Name = "updObjectif"
        Me.updObjectif.Size = New System.Drawing.Size(78, 21)
        Me.updObjectif.TabIndex = 61
        Me.updObjectif.Value = New Decimal(New Integer() {100, 0, 0, 0})
        AddHandler Me.updObjectif.ValueChanged, AddressOf Me.OnQuantityChanged
        AddHandler Me.updObjectif.KeyUp, AddressOf Me.OnQuantityKeyUp
        '
        'LabTextObjectif
        '
        Me.LabTextObjectif.Font = New System.Drawing.Font("Tw Cen MT Condensed", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabTextObjectif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabTextObjectif.Location = New System.Drawing.Point(25, 72)
        Me.LabTextObjectif.Name = "LabTextObjectif"
        Me.LabTextObjectif.Size = New System.Drawing.Size(145, 23)
        Me.LabTextObjectif.TabIndex = 60
        Me.LabTextObjectif.Text = "Objectif de Kcal par jours :"
        '
        'LabTextProgression
        '
        Me.LabTextProgression.Font = New System.Drawing.Font("Tw Cen MT Condensed", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabTextProgression.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabTextProgression.Location = New System.Drawing.Point(26, 24)
        Me.LabTextProgression.Name = "LabTextProgression"
        Me.LabTextProgression.Size = New System.Drawing.Size(145, 20)
        Me.LabTextProgression.TabIndex = 59
        Me.LabTextProgression.Text = "Progression de :"
        '
        'lab_Special
        '
        Me.lab_Special.Font = New System.Drawing.Font("Tw Cen MT Condensed", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab_Special.ForeColor = System.Drawing.Color.Black
        Me.lab_Special.Location = New System.Drawing.Point(179, 24)
        Me.lab_Special.Name = "lab_Special"
        Me.lab_Special.Size = New System.Drawing.Size(143, 23)
        Me.lab_Special.TabIndex = 68
        Me.lab_Special.Text = "Poids du rapport"
        '
        'PictureValider
        '
        Me.PictureValider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureValider.Image = CType(resources.GetObject("PictureValider.Image"), System.Drawing.Image)
        Me.PictureValider.Location = New System.Drawing.Point(148, 202)
        Me.PictureValider.Name = "PictureValider"
        Me.PictureValider.Size = New System.Drawing.Size(47, 47)
        Me.PictureValider.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureValider.TabIndex = 70
        Me.PictureValider.TabStop = False
        AddHandler Me.PictureValider.Click, AddressOf Me.ConfirmAndClose
        '
        'WeightForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(337, 262)
        Me.Controls.Add(Me.PictureValider)
        Me.Controls.Add(Me.lab_Special)
        Me.Controls.Add(Me.labProgessionPourcentage)
        Me.Controls.Add(Me.labTextProgessionPourcentage)
        Me.Controls.Add(Me.labTexteProgressionValeur)
        Me.Controls.Add(Me.updValeurProgression)
        Me.Controls.Add(Me.LabTexteKcalConso)
        Me.Controls.Add(Me.LabProgessionKcalConso)
        Me.Controls.Add(Me.updObjectif)
        Me.Controls.Add(Me.LabTextObjectif)
        Me.Controls.Add(Me.LabTextProgression)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WeightForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion de la progression de :"
        AddHandler Me.Load, AddressOf Me.OnLoaded
        CType(Me.updValeurProgression, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updObjectif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureValider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private labProgessionPourcentage As System.Windows.Forms.Label
    Private labTextProgessionPourcentage As System.Windows.Forms.Label
    Private labTexteProgressionValeur As System.Windows.Forms.Label
    Private updValeurProgression As Composants.NumericUpDownBorder
    Private LabTexteKcalConso As System.Windows.Forms.Label
    Private LabProgessionKcalConso As System.Windows.Forms.Label
    Private updObjectif As Composants.NumericUpDownBorder
    Private LabTextObjectif As System.Windows.Forms.Label
    Private LabTextProgression As System.Windows.Forms.Label
    Private lab_Special As System.Windows.Forms.Label
    Private PictureValider As System.Windows.Forms.PictureBox

End Class
