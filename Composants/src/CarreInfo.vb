' User control showing three labels (a description, a value and its unit), each exposed as a
' string property; every setter writes straight into its label, then invalidates the control so
' the new text is redrawn.
Partial Public Class CarreInfo
    Inherits UserControl


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Property DescriptionText() As String
        Get
            Return lblDescription.Text
        End Get
        Set(value As String)
            lblDescription.Text = value
            Invalidate()
        End Set
    End Property

    Public Property InfoText() As String
        Get
            Return lblInformation.Text
        End Get
        Set(value As String)
            lblInformation.Text = value
            Invalidate()
        End Set
    End Property
    Public Property UniteText() As String
        Get
            Return lblUnite.Text
        End Get
        Set(value As String)
            lblUnite.Text = value
            Invalidate()
        End Set
    End Property
End Class
