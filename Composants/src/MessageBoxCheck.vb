' A message dialog with a checkbox: the sized constructor sets caption, size and message text, and
' Button1Click raises OnCacherMessage only when the box is checked, then closes the form.
Imports System
Imports System.Windows.Forms

Public NotInheritable Class MessageBoxCheck

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(titre As String, largeur As Integer, hauteur As Integer, message As String)
        InitializeComponent()
        Me.Text = titre
        Me.Width = largeur
        Me.Height = hauteur
        libelle.Text = message
    End Sub

    Public Event OnCacherMessage As CacherMessageEventHandler

    Public Sub Button1Click(sender As Object, e As EventArgs)
        If checkUtilisateur.Checked Then
            RaiseEvent OnCacherMessage(Me)
        End If

        Me.Close()
    End Sub

    Public Delegate Sub CacherMessageEventHandler(sender As Object)
End Class
