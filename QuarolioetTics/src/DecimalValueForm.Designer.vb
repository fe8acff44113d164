Partial Friend NotInheritable Class DecimalValueForm
    Inherits System.Windows.Forms.Form

    'Supprimez les éléments POINTERS et PictureBoxs liés aux objets que vous avez créés dans la méthode MyBase.Dispose(ByVal disposing As Boolean). 
    'Assurez-vous de ne pas supprimer en double les mêmes objets.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    ' Vous pouvez la modifier à l'aide du Concepteur Windows Form.  
    ' Ne la modifier pas à l'aide de l'éditeur de code.
#Region " Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DecimalValueForm))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.NumericUpDownBorder1 = New Composants.NumericUpDownBorder()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownBorder1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.Location = New System.Drawing.Point(12, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(198, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Entrez la largeur à définir"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(152, 68)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(42, 42)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        AddHandler Me.PictureBox2.Click, AddressOf Me.OnOkClicked
        '
        'NumericUpDownBorder1
        '
        Me.NumericUpDownBorder1.BorderColor = System.Drawing.Color.Gainsboro
        Me.NumericUpDownBorder1.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.NumericUpDownBorder1.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.NumericUpDownBorder1.DecimalPlaces = 1
        Me.NumericUpDownBorder1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.NumericUpDownBorder1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownBorder1.Location = New System.Drawing.Point(212, 26)
        Me.NumericUpDownBorder1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownBorder1.Name = "NumericUpDownBorder1"
        Me.NumericUpDownBorder1.Size = New System.Drawing.Size(59, 21)
        Me.NumericUpDownBorder1.TabIndex = 4
        AddHandler Me.NumericUpDownBorder1.KeyDown, AddressOf Me.OnValueKeyDown
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.Location = New System.Drawing.Point(280, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 23)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Lignes"
        '
        'DecimalValueForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(349, 122)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NumericUpDownBorder1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label4)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DecimalValueForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Réglage des largeurs"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownBorder1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private Label5 As System.Windows.Forms.Label
    Private NumericUpDownBorder1 As Composants.NumericUpDownBorder
    Private PictureBox2 As System.Windows.Forms.PictureBox
    Private Label4 As System.Windows.Forms.Label
#End Region

End Class
