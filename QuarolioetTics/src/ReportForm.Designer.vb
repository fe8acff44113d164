Partial Friend NotInheritable Class ReportForm
    Inherits Form
    Private components As System.ComponentModel.IContainer
    Private saveFileDialog1 As SaveFileDialog
    Private PictureBox1 As PictureBox
    Private PictureBox2 As PictureBox
    Private PictureBox3 As PictureBox
    Private PictureBox4 As PictureBox
    Private Label1 As Label
    Public _periodBox As Composants.ComboBoxBorder
    Private ListBox1 As System.Windows.Forms.ListBox
    Private toolTip1 As ToolTip

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components  IsNot Nothing) Then
            components.Dispose
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportForm))
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me._periodBox = New Composants.ComboBoxBorder
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.PictureBox2, ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox3, ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox1, ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox4, ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"),System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(429, 72)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = false
        Me.toolTip1.SetToolTip(Me.PictureBox2, "Print list of propositions")
        AddHandler Me.PictureBox2.Click, AddressOf Me.OnPrintClick
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"),System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(429, 115)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 8
        Me.PictureBox3.TabStop = false
        Me.toolTip1.SetToolTip(Me.PictureBox3, "Save the result of proposed ration")
        AddHandler Me.PictureBox3.Click, AddressOf Me.OnSaveClick
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(429, 159)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = false
        Me.toolTip1.SetToolTip(Me.PictureBox1, "Calculate nutrition")
        AddHandler Me.PictureBox1.Click, AddressOf Me.OnDetailsClick
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.FormattingEnabled = true
        Me.ListBox1.HorizontalScrollbar = true
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(24, 72)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListBox1.Size = New System.Drawing.Size(399, 180)
        Me.ListBox1.TabIndex = 1
        '
        '_periodBox
        '
        Me._periodBox.BorderColor = System.Drawing.Color.Gainsboro
        Me._periodBox.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me._periodBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._periodBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._periodBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me._periodBox.ForeColor = System.Drawing.Color.Black
        Me._periodBox.FormattingEnabled = true
        Me._periodBox.Items.AddRange(New Object() {"7 days", "2 weeks", "1 month", "Others days..."})
        Me._periodBox.Location = New System.Drawing.Point(294, 21)
        Me._periodBox.Name = "ComboBoxBorder1"
        Me._periodBox.Size = New System.Drawing.Size(121, 24)
        Me._periodBox.TabIndex = 6
        AddHandler Me._periodBox.SelectedIndexChanged, AddressOf Me.OnPeriodChanged
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.Label1.Location = New System.Drawing.Point(96, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 19)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "View of proposed diet for"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"),System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(33, 12)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = false
        '
        'ReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(466, 275)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me._periodBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.MinimumSize = New System.Drawing.Size(472, 299)
        Me.Name = "Propositions"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Propositions"
        CType(Me.PictureBox2, ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox3, ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox1, ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox4, ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

    End Sub
End Class
