' Dialog that takes a proposition text, records it in an XmlDocument supplied by the caller, then
' opens the website and ends the application. The Enter key and a click on PictureBoxAjouter both
' run the same save handler, through the listener that is wired up on load.
Imports System.Xml

Friend NotInheritable Class NameInputForm

    Inherits Form

    ''' <summary>
    ''' Listener owned by this form; it does nothing until OnFormLoad hooks it to the form.
    ''' </summary>
    Dim aniObj As New EnterKeyListener

    ''' <summary>
    ''' Supplied by the constructor; the form writes into it but does not create or load it.
    ''' </summary>
    Private XmlDocResult As XmlDocument

#Region " Code généré par le Concepteur Windows Form "

    Public Sub New(ByVal xmlDoc As XmlDocument)
        MyBase.New()
        InitializeComponent()
        XmlDocResult = xmlDoc
    End Sub

#End Region

#Region "Buttons Click Events"

    ''' <summary>
    ''' Enregistre la proposition puis ouvre le site internet sur lequel vous pouvez poser des problème ou faire des suggestions.
    ''' </summary>
    ''' <param name="sender">Sender</param>
    ''' <param name="e">EventArgs</param>
    Public Sub OnSaveClicked(sender As Object, e As EventArgs) Handles PictureBoxAjouter.Click

        ' In VB, comparing a String with Nothing also matches "", so an empty box triggers the
        ' warning.
        If TextBoxPropCommentaire.Text = Nothing Then
            MessageBox.Show("Vous devez d'abord saisir une proposition " + vbNewLine + " avant de pouvoir soumetre au site web..", "Commentaires", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        Else
            'verification 
            If Not IsValidFileName(TextBoxPropCommentaire.Text) Then
                MessageBox.Show("Vous avez entré des caractéres interdits" + vbNewLine + "   ( /\*|' )", "Commentaires", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            Else
                ' The text is written first and confirmed, then OpenWebsiteAndExit ends the
                ' process, so the Exit Sub below is reached only by the other branches.
                XmlFileWriter.AjoutPropCommentaireXML(XmlDocResult, TextBoxPropCommentaire.Text)
                MessageBox.Show("Votre prosition a bien été sauvegardé merci...", "Commentaires", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                OpenWebsiteAndExit()
            End If

            Exit Sub
        End If


    End Sub

#End Region

#Region "Form Events"

    ''' <summary>
    ''' Event Load Form
    ''' </summary>
    ''' <param name="sender">Sender</param>
    ''' <param name="e">EventArgs</param>
    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        aniObj.HookKeyDown(Me)
        aniObj.SetKeyTarget(PictureBoxAjouter)
        ' The handler is OnSaveClicked itself, so pressing Enter goes through the same empty-text
        ' and character checks as a click.
        aniObj.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf Me.OnSaveClicked))
    End Sub

#End Region
End Class
