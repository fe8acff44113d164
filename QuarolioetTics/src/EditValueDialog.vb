''' <summary>
''' Renames a Catalog entry. Confirming, by button or Enter, sets the new name on the object, passes
''' it with the old name and the XML document to the store, and closes the dialog.
''' </summary>
Public NotInheritable Class EditValueDialog
    Private xmldoc As Xml.XmlDocument
    Private pratique As Catalog
    Private ancienLibelle As String
    Private _formsTailler As New EnterKeyListener()

    Public Sub New(ByRef p As Catalog, ByVal xmlDoc As Xml.XmlDocument)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        Me.xmldoc = xmlDoc
        pratique = p
        ' The old name is kept here because OnConfirmClick overwrites Name before the store needs
        ' the old one.
        ancienLibelle = pratique.Name
        nouveauLibelle.Text = pratique.Name
    End Sub

    Public Sub OnConfirmClick(sender As Object, e As EventArgs) Handles closeModifierPicture.Click
        pratique.Name = nouveauLibelle.Text
        FoodDataStore.RenameRecipe(pratique, ancienLibelle, xmldoc)
        Me.Close()
    End Sub

    Public Sub DialogLoaded(sender As Object, e As EventArgs) Handles MyBase.Load
        _formsTailler.HookKeyDown(Me)
        _formsTailler.SetKeyTarget(Me.closeModifierPicture)

        _formsTailler.AddEnterHandler(AddressOf OnConfirmClick)
    End Sub
End Class
