<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PriceCalculatorDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PriceCalculatorDialog))
        Me.NumericUpDownBorder1 = New Composants.NumericUpDownBorder()
        Me.pctAjouter = New System.Windows.Forms.PictureBox()
        Me.lblPoids = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNomAliment = New Composants.TextBoxBorder()
        Me.cbxUnite = New Composants.ComboBoxBorder()
        CType(Me.NumericUpDownBorder1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctAjouter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NumericUpDownBorder1
        '
        Me.NumericUpDownBorder1.BorderColor = System.Drawing.Color.Gainsboro
        Me.NumericUpDownBorder1.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.NumericUpDownBorder1.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.NumericUpDownBorder1.DecimalPlaces = 1
        Me.NumericUpDownBorder1.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownBorder1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownBorder1.Location = New System.Drawing.Point(169, 74)
        Me.NumericUpDownBorder1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownBorder1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownBorder1.Name = ResourceStrings.GetString(1875666316)
        Me.NumericUpDownBorder1.Size = New System.Drawing.Size(78, 21)
        Me.NumericUpDownBorder1.TabIndex = 1
        Me.NumericUpDownBorder1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'pctAjouter
        '
        Me.pctAjouter.BackColor = System.Drawing.Color.Transparent
        Me.pctAjouter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctAjouter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pctAjouter.Image = CType(resources.GetObject(ResourceStrings.GetString(1875659044)), System.Drawing.Image)
        Me.pctAjouter.Location = New System.Drawing.Point(167, 127)
        Me.pctAjouter.Name = ResourceStrings.GetString(1875659068)
        Me.pctAjouter.Size = New System.Drawing.Size(42, 42)
        Me.pctAjouter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctAjouter.TabIndex = 3
        Me.pctAjouter.TabStop = False
        AddHandler Me.pctAjouter.Click, AddressOf Me.OnApplyClicked
        '
        'lblPoids
        '
        Me.lblPoids.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoids.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPoids.Location = New System.Drawing.Point(18, 26)
        Me.lblPoids.Name = ResourceStrings.GetString(1875662579)
        Me.lblPoids.Size = New System.Drawing.Size(135, 23)
        Me.lblPoids.TabIndex = 31
        Me.lblPoids.Text = ResourceStrings.GetString(1875661738)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(18, 76)
        Me.Label1.Name = ResourceStrings.GetString(1875666343)
        Me.Label1.Size = New System.Drawing.Size(135, 23)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = ResourceStrings.GetString(1875666353)
        '
        'txtNomAliment
        '
        Me.txtNomAliment.BackColor = System.Drawing.Color.White
        Me.txtNomAliment.BorderColor = System.Drawing.Color.Gainsboro
        Me.txtNomAliment.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.txtNomAliment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomAliment.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.txtNomAliment.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtNomAliment.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659405), 8.25!)
        Me.txtNomAliment.ForeColor = System.Drawing.Color.Black
        Me.txtNomAliment.Location = New System.Drawing.Point(169, 24)
        Me.txtNomAliment.Name = ResourceStrings.GetString(1875667418)
        Me.txtNomAliment.ReadOnly = True
        Me.txtNomAliment.Size = New System.Drawing.Size(180, 21)
        Me.txtNomAliment.TabIndex = 36
        '
        'cbxUnite
        '
        Me.cbxUnite.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbxUnite.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.cbxUnite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUnite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbxUnite.Font = New System.Drawing.Font(ResourceStrings.GetString(1875659440), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxUnite.ForeColor = System.Drawing.Color.Black
        Me.cbxUnite.FormattingEnabled = True
        Me.cbxUnite.Items.AddRange(New Object() {ResourceStrings.GetString(1875661341), ResourceStrings.GetString(1875666029)})
        Me.cbxUnite.Location = New System.Drawing.Point(270, 72)
        Me.cbxUnite.Name = ResourceStrings.GetString(1875666047)
        Me.cbxUnite.Size = New System.Drawing.Size(79, 24)
        Me.cbxUnite.TabIndex = 61
        AddHandler Me.cbxUnite.SelectedIndexChanged, AddressOf Me.OnUnitChanged
        '
        'PriceCalculatorDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(372, 175)
        Me.Controls.Add(Me.cbxUnite)
        Me.Controls.Add(Me.txtNomAliment)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblPoids)
        Me.Controls.Add(Me.pctAjouter)
        Me.Controls.Add(Me.NumericUpDownBorder1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.GetString(1875652101)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(1875652134)
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        CType(Me.NumericUpDownBorder1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctAjouter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private cbxUnite As Composants.ComboBoxBorder
    Private txtNomAliment As Composants.TextBoxBorder
    Private Label1 As System.Windows.Forms.Label
    Private lblPoids As System.Windows.Forms.Label
    Private pctAjouter As System.Windows.Forms.PictureBox
    Private NumericUpDownBorder1 As Composants.NumericUpDownBorder
End Class
