Imports Composants

Partial Class PieSplitForm
    Inherits Form

    ' Composants de vues
#Region "Composants de vues"
    Private components As System.ComponentModel.IContainer
    Private combobox As ComboBoxBorder
    Private labelFats As Label
    Private labelCarbsdry As Label
    Private labelProteins1 As Label
    Private labelCalories As Label
    Private labelPoints As Label
    Private labelProteins As Label
    Private label4 As Label
    Private label1 As Label
    Private labelFiber As Label
    Private titleComposition As Label
    Private Pie6 As Pie
    Private toolTip As ToolTip
    Private imageSave As PictureBox
    Public Shared TotalValueLabel As Label
    Private labelServingSizeGf As NumericUpDownBorder
    Private titleServing As Label
    Private titleGf As Label
    Private titleServingSize As Label
#End Region

    ' Redefinie pour nettoyer les ressources utilisees
#Region "Redefinie pour nettoyer les ressources utilisees"
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

    ' Vues
#Region "Vues"
    Private Sub InitializeComponent()
        ' Composants de vues
        Me.components = New System.ComponentModel.Container()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(PieSplitForm))
        Me.imageSave = New PictureBox()
        Me.toolTip = New ToolTip(Me.components)
        Me.titleGf = New Label()
        Me.titleServing = New Label()
        TotalValueLabel = New Label()
        Me.labelServingSizeGf = New NumericUpDownBorder()
        Me.titleServingSize = New Label()
        Me.Pie6 = New Pie()
        Me.titleComposition = New Label()
        Me.combobox = New ComboBoxBorder()
        Me.label4 = New Label()
        Me.label1 = New Label()
        Me.labelFiber = New Label()
        Me.labelCalories = New Label()
        Me.labelPoints = New Label()
        Me.labelProteins = New Label()
        Me.labelFats = New Label()
        Me.labelCarbsdry = New Label()
        Me.labelProteins1 = New Label()
        DirectCast(Me.imageSave, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.labelServingSizeGf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' imageSave
        ' 
        Me.imageSave.BackColor = Color.Transparent
        Me.imageSave.Cursor = Cursors.Hand
        Me.imageSave.Image = DirectCast(resources.GetObject("imageSave.Image"), Image)
        Me.imageSave.Location = New Point(139, 263)
        Me.imageSave.Name = "imageSave"
        Me.imageSave.Size = New Size(32, 32)
        Me.imageSave.SizeMode = PictureBoxSizeMode.StretchImage
        Me.imageSave.TabIndex = 33
        Me.imageSave.TabStop = False
        Me.toolTip.SetToolTip(Me.imageSave, "Enregistrer l'Aliment")
        AddHandler Me.imageSave.Click, New EventHandler(AddressOf Me.ConfirmClick)
        ' 
        ' titleGf
        ' 
        Me.titleGf.Font = New Font("Calibri", 9.75F)
        Me.titleGf.ForeColor = Color.Gray
        Me.titleGf.Location = New Point(17, 22)
        Me.titleGf.Name = "titleGf"
        Me.titleGf.Size = New Size(133, 23)
        Me.titleGf.TabIndex = 36
        Me.titleGf.Text = "Quantité"
        ' 
        ' titleServing
        ' 
        Me.titleServing.Font = New Font("Calibri", 9.75F)
        Me.titleServing.ForeColor = Color.FromArgb(0, 172, 236)
        Me.titleServing.Location = New Point(193, 22)
        Me.titleServing.Name = "titleServing"
        Me.titleServing.Size = New Size(36, 23)
        Me.titleServing.TabIndex = 38
        Me.titleServing.Text = "Gf"
        ' 
        ' labelCommercialName
        ' 
        TotalValueLabel.Font = New Font("Calibri", 9.75F)
        TotalValueLabel.ForeColor = Color.FromArgb(0, 172, 236)
        TotalValueLabel.Location = New Point(140, 22)
        TotalValueLabel.Name = "labelCommercialName"
        TotalValueLabel.Size = New Size(48, 23)
        TotalValueLabel.TabIndex = 37
        TotalValueLabel.Text = "20"
        TotalValueLabel.TextAlign = ContentAlignment.TopRight
        ' 
        ' labelServingSizeGf
        ' 
        Me.labelServingSizeGf.BorderColor = Color.Gainsboro
        Me.labelServingSizeGf.BorderSelectedColor = Color.FromArgb(1, 137, 228)
        Me.labelServingSizeGf.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.labelServingSizeGf.DecimalPlaces = 1
        Me.labelServingSizeGf.Font = New Font("Segoe UI", 8.25F)
        Me.labelServingSizeGf.Location = New Point(104, 218)
        Me.labelServingSizeGf.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.labelServingSizeGf.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.labelServingSizeGf.Name = "labelServingSizeGf"
        Me.labelServingSizeGf.Size = New Size(70, 21)
        Me.labelServingSizeGf.TabIndex = 35
        Me.labelServingSizeGf.Value = New Decimal(New Integer() {100, 0, 0, 0})
        AddHandler Me.labelServingSizeGf.KeyDown, New KeyEventHandler(AddressOf Me.HandleKeyDown)
        ' 
        ' titleServingSize
        ' 
        Me.titleServingSize.Font = New Font("Calibri", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Me.titleServingSize.ForeColor = Color.Gray
        Me.titleServingSize.Location = New Point(17, 219)
        Me.titleServingSize.Name = "titleServingSize"
        Me.titleServingSize.Size = New Size(79, 21)
        Me.titleServingSize.TabIndex = 34
        Me.titleServingSize.Text = "MODIF %"
        ' 
        ' Pie6
        ' 
        Me.Pie6.Location = New Point(178, 66)
        Me.Pie6.Name = "Pie6"
        Me.Pie6.Size = New Size(118, 118)
        Me.Pie6.TabIndex = 41
        ' 
        ' titleComposition
        ' 
        Me.titleComposition.Font = New Font("Segoe UI Semibold", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Me.titleComposition.ForeColor = Color.FromArgb(64, 64, 64)
        Me.titleComposition.Location = New Point(161, 302)
        Me.titleComposition.Name = "titleComposition"
        Me.titleComposition.Size = New Size(145, 17)
        Me.titleComposition.TabIndex = 54
        Me.titleComposition.Text = "Composition des gras"
        ' 
        ' combobox
        ' 
        Me.combobox.BorderColor = Color.Gainsboro
        Me.combobox.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.combobox.DropDownStyle = ComboBoxStyle.DropDownList
        Me.combobox.FlatStyle = FlatStyle.Flat
        Me.combobox.Font = New Font("Calibri", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Me.combobox.ForeColor = Color.Black
        Me.combobox.FormattingEnabled = True
        Me.combobox.Items.AddRange(New Object() {"G " & Chr(47) & " champs", "G " & Chr(47) & " total"})
        Me.combobox.Location = New Point(188, 216)
        Me.combobox.Name = "combobox"
        Me.combobox.Size = New Size(79, 24)
        Me.combobox.TabIndex = 63
        AddHandler Me.combobox.SelectedIndexChanged, New EventHandler(AddressOf Me.ModeChanged)
        ' 
        ' label4
        ' 
        Me.label4.Font = New Font("Calibri", 9.75F)
        Me.label4.ForeColor = Color.FromArgb(0, 172, 236)
        Me.label4.Location = New Point(93, 165)
        Me.label4.Name = "label4"
        Me.label4.Size = New Size(45, 23)
        Me.label4.TabIndex = 66
        Me.label4.Text = "Fibres :"
        Me.label4.TextAlign = ContentAlignment.TopRight
        ' 
        ' label1
        ' 
        Me.label1.Font = New Font("Calibri", 9.75F)
        Me.label1.ForeColor = Color.FromArgb(0, 172, 236)
        Me.label1.Location = New Point(141, 165)
        Me.label1.Name = "label1"
        Me.label1.Size = New Size(19, 21)
        Me.label1.TabIndex = 65
        Me.label1.Text = "20"
        ' 
        ' labelFiber
        ' 
        Me.labelFiber.Font = New Font("Calibri", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Me.labelFiber.ForeColor = Color.Gray
        Me.labelFiber.Location = New Point(18, 164)
        Me.labelFiber.Name = "labelFiber"
        Me.labelFiber.Size = New Size(71, 21)
        Me.labelFiber.TabIndex = 64
        Me.labelFiber.Text = "Carbs nets :"
        ' 
        ' labelCalories
        ' 
        Me.labelCalories.Font = New Font("Calibri", 9.75F)
        Me.labelCalories.ForeColor = Color.FromArgb(0, 172, 236)
        Me.labelCalories.Location = New Point(93, 115)
        Me.labelCalories.Name = "labelCalories"
        Me.labelCalories.Size = New Size(45, 23)
        Me.labelCalories.TabIndex = 69
        Me.labelCalories.Text = "Fibres :"
        Me.labelCalories.TextAlign = ContentAlignment.TopRight
        ' 
        ' labelPoints
        ' 
        Me.labelPoints.Font = New Font("Calibri", 9.75F)
        Me.labelPoints.ForeColor = Color.FromArgb(0, 172, 236)
        Me.labelPoints.Location = New Point(141, 115)
        Me.labelPoints.Name = "labelPoints"
        Me.labelPoints.Size = New Size(19, 21)
        Me.labelPoints.TabIndex = 68
        Me.labelPoints.Text = "20"
        ' 
        ' labelProteins
        ' 
        Me.labelProteins.Font = New Font("Calibri", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Me.labelProteins.ForeColor = Color.Gray
        Me.labelProteins.Location = New Point(18, 114)
        Me.labelProteins.Name = "labelProteins"
        Me.labelProteins.Size = New Size(76, 21)
        Me.labelProteins.TabIndex = 67
        Me.labelProteins.Text = "Calories :"
        ' 
        ' labelFats
        ' 
        Me.labelFats.Font = New Font("Calibri", 9.75F)
        Me.labelFats.ForeColor = Color.FromArgb(0, 172, 236)
        Me.labelFats.Location = New Point(93, 68)
        Me.labelFats.Name = "labelFats"
        Me.labelFats.Size = New Size(45, 23)
        Me.labelFats.TabIndex = 72
        Me.labelFats.Text = "Fibres :"
        Me.labelFats.TextAlign = ContentAlignment.TopRight
        ' 
        ' labelCarbsdry
        ' 
        Me.labelCarbsdry.Font = New Font("Calibri", 9.75F)
        Me.labelCarbsdry.ForeColor = Color.FromArgb(0, 172, 236)
        Me.labelCarbsdry.Location = New Point(141, 68)
        Me.labelCarbsdry.Name = "labelCarbsdry"
        Me.labelCarbsdry.Size = New Size(19, 21)
        Me.labelCarbsdry.TabIndex = 71
        Me.labelCarbsdry.Text = "20"
        ' 
        ' labelProteins1
        ' 
        Me.labelProteins1.Font = New Font("Calibri", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Me.labelProteins1.ForeColor = Color.Gray
        Me.labelProteins1.Location = New Point(18, 67)
        Me.labelProteins1.Name = "labelProteins1"
        Me.labelProteins1.Size = New Size(78, 21)
        Me.labelProteins1.TabIndex = 70
        Me.labelProteins1.Text = "Monos :"
        ' 
        ' f
        ' 
        Me.AutoScaleDimensions = New SizeF(6F, 13F)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.BackColor = Color.White
        Me.ClientSize = New Size(309, 321)
        Me.Controls.Add(Me.labelFats)
        Me.Controls.Add(Me.labelCarbsdry)
        Me.Controls.Add(Me.labelProteins1)
        Me.Controls.Add(Me.labelCalories)
        Me.Controls.Add(Me.labelPoints)
        Me.Controls.Add(Me.labelProteins)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.labelFiber)
        Me.Controls.Add(Me.combobox)
        Me.Controls.Add(Me.titleComposition)
        Me.Controls.Add(Me.Pie6)
        Me.Controls.Add(Me.titleServingSize)
        Me.Controls.Add(Me.titleGf)
        Me.Controls.Add(Me.titleServing)
        Me.Controls.Add(Me.labelServingSizeGf)
        Me.Controls.Add(TotalValueLabel)
        Me.Controls.Add(Me.imageSave)
        Me.FormBorderStyle = FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New Size(325, 355)
        Me.MinimizeBox = False
        Me.MinimumSize = New Size(325, 355)
        Me.Name = "f"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = SizeGripStyle.Hide
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Calculateur Nutritionnel"
        AddHandler Me.Load, New EventHandler(AddressOf Me.LoadValues)
        DirectCast(Me.imageSave, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.labelServingSizeGf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
