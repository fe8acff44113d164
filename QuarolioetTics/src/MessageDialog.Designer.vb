<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend NotInheritable Class MessageDialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend _messageLabel As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._messageLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        '_messageLabel
        '
        Me._messageLabel.BackColor = System.Drawing.Color.White
        Me._messageLabel.Font = New System.Drawing.Font(ResourceStrings.GetString(1875660530), 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._messageLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me._messageLabel.Location = New System.Drawing.Point(0, 0)
        Me._messageLabel.Name = ResourceStrings.GetString(1875658934)
        Me._messageLabel.Size = New System.Drawing.Size(283, 174)
        Me._messageLabel.TabIndex = 1
        Me._messageLabel.Text = ResourceStrings.GetString(1875658934)
        '
        'MessageDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(282, 173)
        Me.Controls.Add(Me._messageLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.GetString(1875645913)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.GetString(1875645936)
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
