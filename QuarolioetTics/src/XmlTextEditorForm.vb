' Edits the text stored for MainForm2.CurrentDate in an XML document, for one of two EditTarget
' values. Load reads the field into the rich text box and records in isOK whether the read
' succeeded. Save passes the text and that flag to WriteXmlField with the target's file path. It
' then shows a MainForm2 picture when the text is non-empty and hides it when empty. Enter
' triggers Save.
Imports System.Xml

Partial Friend NotInheritable Class XmlTextEditorForm

    ''' <summary>
    ''' Which day note the form edits: the diary's or the activity file's.
    ''' </summary>
    Public Enum EditTarget
        Bassin_Versant
        Activite
    End Enum

    Private m_xmlDoc As XmlDocument
    Private m_option As EditTarget
    Dim ChampRecherche As EnterKeyListener = New EnterKeyListener
    ''' <summary>
    ''' Starts True and is cleared only when the load read throws. It is passed unchanged to
    ''' WriteXmlField.
    ''' </summary>
    Private isOK As Boolean = True

    Public Sub New(ByVal doc As XmlDocument, ByVal option1 As EditTarget)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        m_xmlDoc = doc
        m_option = option1
    End Sub

    Public Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Both branches read from the same document in the same way. The target only matters at
        ' save time, where it picks the path and the picture.
        If (m_option = EditTarget.Bassin_Versant) Then
            Try
                RichTextBoxBorder1.Text = XmlStorage.ReadXmlField(MainForm2.CurrentDate, m_xmlDoc)
            Catch
                isOK = False
            End Try
        ElseIf m_option = EditTarget.Activite Then
            Try
                RichTextBoxBorder1.Text = XmlStorage.ReadXmlField(MainForm2.CurrentDate, m_xmlDoc)
            Catch
                isOK = False
            End Try
        End If
        ChampRecherche.HookKeyDown(Me)
        ChampRecherche.SetKeyTarget(PictureBox1)
        ChampRecherche.AddEnterHandler(AddressOf OnSaveClicked)
    End Sub

    Public Sub OnSaveClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_option = EditTarget.Bassin_Versant Then
            XmlStorage.WriteXmlField(MainForm2.CurrentUser.cheminBolXml, MainForm2.CurrentDate, RichTextBoxBorder1.Text, isOK, m_xmlDoc)
            MessageBox.Show("Sauvegarde effectuée", Variables.titreMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If RichTextBoxBorder1.Text.Length > 0 Then
                MainForm2.PictureSpinner.Visible = True
            Else
                MainForm2.PictureSpinner.Visible = False
            End If
        ElseIf m_option = EditTarget.Activite Then
            XmlStorage.WriteXmlField(MainForm2.CurrentUser.cheminActiviteXml, MainForm2.CurrentDate, RichTextBoxBorder1.Text, isOK, m_xmlDoc)
            MessageBox.Show("Sauvegarde effectuée", Variables.titreMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If RichTextBoxBorder1.Text.Length > 0 Then
                MainForm2.PictureStatus.Visible = True
            Else
                MainForm2.PictureStatus.Visible = False
            End If
        End If
        Me.Close()
    End Sub

End Class
