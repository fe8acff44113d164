' Tile showing a product description beside a trend arrow. The three arrow images are loaded once
' from embedded resources into shared fields, so every instance reuses the same Image objects. The
' write-only Image property picks one of them from a Tendance value, or clears it.
Imports System.Reflection

Partial Public Class CarreTendance
    Inherits UserControl

    Public Enum Tendance
        HAUSSE
        BAISSE
        CONSTANT
        NONE
        ''' <summary>
        ''' Stable and Aucune are aliases with the same values, so they take the same branches below
        ''' as CONSTANT and NONE.
        ''' </summary>
        Stable = CONSTANT
        Aucune = NONE
    End Enum

    Private Shared imageHausse As System.Drawing.Image = System.Drawing.Image.FromStream(Assembly.GetExecutingAssembly().GetManifestResourceStream("Composants.Fleche-Haute.png"))
    Private Shared imageBaisse As System.Drawing.Image = System.Drawing.Image.FromStream(Assembly.GetExecutingAssembly().GetManifestResourceStream("Composants.Fleche-Basse.png"))
    Private Shared imageConstant As System.Drawing.Image = System.Drawing.Image.FromStream(Assembly.GetExecutingAssembly().GetManifestResourceStream("Composants.Fleche-constant.png"))

    Public Sub New()
        MyBase.New()
        InitializeComponent()

    End Sub

    Public Property DescriptionText() As String
        Get
            Return cProduitDesignation.Text
        End Get
        Set(value As String)
            cProduitDesignation.Text = value
            Invalidate()
        End Set
    End Property

    Public WriteOnly Property Image() As Tendance
        Set(value As Tendance)
            If value = Tendance.HAUSSE Then
                cProduitPrix.Image = imageHausse
            ElseIf value = Tendance.BAISSE Then
                cProduitPrix.Image = imageBaisse
            ElseIf value = Tendance.CONSTANT Then
                cProduitPrix.Image = imageConstant
            ElseIf value = Tendance.NONE Then
                cProduitPrix.Image = Nothing
            End If
            ' Runs even when no branch matched; an out-of-range integer cast to Tendance leaves
            ' the previous image in place.
            Invalidate()
        End Set
    End Property



End Class
