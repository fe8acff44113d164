Imports System.Xml

''' <summary>
''' Deletes a "repas type" (a recipe) of the food file: the recipes are listed by name, and the
''' selected one is removed through FoodDataStore.RemoveRecipe, which saves the file.
''' </summary>
Friend NotInheritable Class FormSupprimerRepasType
    Inherits Form

    Private ReadOnly _document As XmlDocument
    Private ReadOnly _liste As New ListBox With {.Dock = DockStyle.Fill}
    Private WithEvents _supprimer As New Button With {.Text = "Supprimer", .Dock = DockStyle.Bottom}

    Public Sub New(ByVal document As XmlDocument)
        _document = document
        Text = "Supprimer un repas type"
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(300, 260)
        _liste.Items.AddRange(FoodDataStore.LoadRecipes(document).ToArray())
        Controls.Add(_liste)
        Controls.Add(_supprimer)
    End Sub

    Private Sub OnSupprimerClick(ByVal sender As Object, ByVal e As EventArgs) Handles _supprimer.Click
        If _liste.SelectedItem IsNot Nothing AndAlso FoodDataStore.RemoveRecipe(CType(_liste.SelectedItem, Catalog).Name, MainForm2.DataFolder, _document) Then
            _liste.Items.Remove(_liste.SelectedItem)
        End If
    End Sub

End Class
