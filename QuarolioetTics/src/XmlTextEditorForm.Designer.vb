Partial Friend NotInheritable Class XmlTextEditorForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer

    Private RichTextBoxBorder1 As Composants.RichTextBoxBorder
    Private PictureBox1 As System.Windows.Forms.PictureBox

    'Supprimez les éléments POINTERS et PictureBoxs liés aux objets que vous avez créés dans la méthode MyBase.dispose(Boolean). 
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
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XmlTextEditorForm))
        Me.RichTextBoxBorder1 = New Composants.RichTextBoxBorder()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RichTextBoxBorder1
        '
        Me.RichTextBoxBorder1.BorderColor = System.Drawing.Color.Gainsboro
        Me.RichTextBoxBorder1.BorderSelectedColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.RichTextBoxBorder1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBoxBorder1.BorderTxtStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.RichTextBoxBorder1.Font = New System.Drawing.Font(Global.Microsoft.VisualBasic.ChrW(83) & Global.Microsoft.VisualBasic.ChrW(101) & Global.Microsoft.VisualBasic.ChrW(103) & Global.Microsoft.VisualBasic.ChrW(111) & Global.Microsoft.VisualBasic.ChrW(101) & Global.Microsoft.VisualBasic.ChrW(32) & Global.Microsoft.VisualBasic.ChrW(85) & Global.Microsoft.VisualBasic.ChrW(73), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxBorder1.ForeColor = System.Drawing.Color.Black
        Me.RichTextBoxBorder1.Location = New System.Drawing.Point(12, 12)
        Me.RichTextBoxBorder1.Name = "RichTextBoxBorder1"
        Me.RichTextBoxBorder1.Size = New System.Drawing.Size(420, 145)
        Me.RichTextBoxBorder1.TabIndex = 0
        Me.RichTextBoxBorder1.Text = String.Empty
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(201, 165)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        AddHandler Me.PictureBox1.Click, AddressOf Me.OnSaveClicked
        '
        'XmlTextEditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(446, 218)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.RichTextBoxBorder1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XmlTextEditorForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cours de l'eau"
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
