''' <summary>
''' Reassigns a food to another category. The constructor stores the food and an XML document;
''' LoadProfiles shows the food's name, lists one attribute value from each child of the document
''' root, drops one resource-string entry and the food's current category, and binds Enter to
''' DeleteProfile. DeleteProfile removes the food from the store, sets the chosen category, adds it
''' back, then drops the selected row from MainForm2's list.
''' </summary>
Friend NotInheritable Class DeleteProfileForm
    Private food As Food
    Private document As System.Xml.XmlDocument
    Private enterListener As New EnterKeyListener

    Public Sub New(ByVal e As Food, ByVal [as] As System.Xml.XmlDocument)
        InitializeComponent()

        food = e
        document = [as]
    End Sub

    Public Sub LoadProfiles(sender As Object, e As EventArgs)
        txts.Text = food.Name
        Dim count As Integer = Me.document.DocumentElement.ChildNodes.Count
        Dim names As String() = New String(count - 1) {}
        For i As Integer = 0 To count - 1
            names(i) = Me.document.DocumentElement.ChildNodes(i).Attributes(ResourceStrings.GetString(1875658226)).Value
        Next
        cmbs.Items.AddRange(names)
        Me.cmbs.Items.Remove(ResourceStrings.GetString(1875664127))
        Me.cmbs.Items.Remove(Me.food.Category)
        ' Requires at least one entry to survive the removals above, otherwise setting index 0
        ' fails.
        Me.cmbs.SelectedIndex = 0

        enterListener.HookKeyDown(Me)
        enterListener.SetKeyTarget(imgAjouter)
        enterListener.AddEnterHandler(AddressOf DeleteProfile)
    End Sub

    Public Sub DeleteProfile(sender As Object, e As EventArgs)
        Try
            ' Removal runs while the food still carries its old category; only afterwards is the
            ' category replaced before re-adding.
            FoodDataStore.RemoveFood(Me.food, MainForm2.DataFolder, Me.document)
            Me.food.Category = Me.cmbs.SelectedItem.ToString()
            FoodDataStore.AddFood(Me.food, Me.document)

            ' Assumes the list box selection is still this food's row.
            MainForm2.ItemListBox.Items.RemoveAt(MainForm2.ItemListBox.SelectedIndex)
            MessageBox.Show("L'intéret a été enregistré dans votre base de données.", "Ami", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            Me.Close()

        Catch ex As Exception
            ' Steps that finished before the failure are not rolled back.
            MessageBox.Show("Une erreur est survenue lors de l'enregistrement.", "Ami", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
End Class
