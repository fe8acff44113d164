Partial Friend NotInheritable Class SearchModeForm
    Inherits System.Windows.Forms.Form

    'Supprimez les éléments POINTERS et PictureBoxs liés aux objets que vous avez créés dans la méthode MyBase.dispose(ByVal disposing As Boolean). 
    'Assurez-vous de ne pas supprimer en double les mêmes objets.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer
    ' REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    ' Vous pouvez la modifier à l'aide du Concepteur Windows Form.  
    ' Ne la modifier pas à l'aide de l'éditeur de code.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchModeForm))
        Me.ComboBoxBorder1 = New Composants.ComboBoxBorder()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBoxBorder1
        '
        Me.ComboBoxBorder1.BorderColor = System.Drawing.Color.Gainsboro
        Me.ComboBoxBorder1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.ComboBoxBorder1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBorder1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxBorder1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBorder1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxBorder1.FormattingEnabled = True
        Me.ComboBoxBorder1.Items.AddRange(New Object() {" (à gauche)", " (à droite)"})
        Me.ComboBoxBorder1.Location = New System.Drawing.Point(35, 44)
        Me.ComboBoxBorder1.Name = "ComboBoxBorder1"
        Me.ComboBoxBorder1.Size = New System.Drawing.Size(117, 21)
        Me.ComboBoxBorder1.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(75, 81)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(38, 38)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        AddHandler Me.PictureBox2.Click, AddressOf Me.OnOkClicked
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(35, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Orientation du texte :"
        '
        'SearchModeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(187, 131)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.ComboBoxBorder1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SearchModeForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rechercher"
        AddHandler Me.Load, AddressOf Me.OnFormLoaded
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private Label1 As System.Windows.Forms.Label
    Private PictureBox2 As System.Windows.Forms.PictureBox
    Private ComboBoxBorder1 As Composants.ComboBoxBorder
#End Region

End Class
