Partial Class CarreTendance
    Inherits System.Windows.Forms.UserControl

    'UserControl remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cProduitPrix = New System.Windows.Forms.PictureBox()
        Me.cProduitDesignation = New System.Windows.Forms.Label()
        CType(Me.cProduitPrix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cProduitPrix
        '
        Me.cProduitPrix.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cProduitPrix.Location = New System.Drawing.Point(0, 54)
        Me.cProduitPrix.Name = "cProduitPrix"
        Me.cProduitPrix.Size = New System.Drawing.Size(150, 96)
        Me.cProduitPrix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.cProduitPrix.TabIndex = 0
        Me.cProduitPrix.TabStop = False
        '
        'cProduitDesignation
        '
        Me.cProduitDesignation.Dock = System.Windows.Forms.DockStyle.Top
        Me.cProduitDesignation.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cProduitDesignation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cProduitDesignation.Location = New System.Drawing.Point(0, 0)
        Me.cProduitDesignation.Name = "lblDescription"
        Me.cProduitDesignation.Size = New System.Drawing.Size(150, 54)
        Me.cProduitDesignation.TabIndex = 1
        Me.cProduitDesignation.Text = "DESCRIPTION"
        Me.cProduitDesignation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CarreTendance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cProduitPrix)
        Me.Controls.Add(Me.cProduitDesignation)
        Me.Name = "CarreTendance"
        CType(Me.cProduitPrix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private cProduitDesignation As System.Windows.Forms.Label
    Private cProduitPrix As System.Windows.Forms.PictureBox

End Class
