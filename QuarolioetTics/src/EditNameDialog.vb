Friend NotInheritable Class EditNameDialog

    Dim nomDeRepasAAefacer As String
    Dim listeDePaniers As List(Of String)
    Dim xmlBol As Xml.XmlDocument
    Dim _formsTailler As New EnterKeyListener()


    Public Sub New(ByRef liste As List(Of String), nomDeRepasAModifier As String, xml As Xml.XmlDocument)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.nomDeRepasAAefacer = nomDeRepasAModifier
        nouveauLibelle.Text = nomDeRepasAModifier
        Me.listeDePaniers = liste
        xmlBol = xml
    End Sub


    ''' <summary>
    ''' Keeps the renamed meal at its old position. Only the first copy of a duplicate name is
    ''' replaced. A list that does not hold the name is left as it is.
    ''' </summary>
    Private Sub modifierRep(ByRef listDePaniers As List(Of String), ByVal v1 As String, ByVal vv As String)
        Dim index As Integer = listDePaniers.IndexOf(v1)
        If index = -1 Then Return
        listDePaniers.Remove(v1)
        listDePaniers.Insert(index, vv)
    End Sub

    ''' <summary>
    ''' Same in-place replacement, applied to the items of a ListBox.
    ''' </summary>
    Private Sub modifierRep(ByRef listDePaniers As ListBox, ByVal v1 As String, ByVal vv As String)
        Dim index As Integer = listDePaniers.Items.IndexOf(v1)
        If index = -1 Then Return
        listDePaniers.Items.Remove(v1)
        listDePaniers.Items.Insert(index, vv)
    End Sub

    Public Sub OnConfirmClick(sender As Object, e As EventArgs) Handles closeModifierPicture.Click

        ' The lists are renamed one after another, then the profile.
        modifierRep(listeDePaniers, nomDeRepasAAefacer, nouveauLibelle.Text)
        modifierRep(MainForm2.CategoryListBox, nomDeRepasAAefacer, nouveauLibelle.Text)
        modifierRep(MainForm2.ItemListBox, nomDeRepasAAefacer, nouveauLibelle.Text)
        DietXmlStore.xmlChangerNomAliment(nomDeRepasAAefacer, nouveauLibelle.Text, xmlBol)
        MessageBox.Show("Votre changement a été bien pris en compte .", "Alerte", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Me.Close()
    End Sub

    Public Sub DialogLoaded(sender As Object, e As EventArgs) Handles MyBase.Load

        _formsTailler.HookKeyDown(Me)
        _formsTailler.SetKeyTarget(Me.closeModifierPicture)
        _formsTailler.AddEnterHandler(AddressOf OnConfirmClick)

    End Sub

End Class
