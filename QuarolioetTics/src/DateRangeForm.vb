''' <summary>
''' Form that adds one entry to a monthly XML document on every Nth day between the current date and
''' a picked date. The constructor stores the entry and both documents, and load wires the Enter
''' handler to SaveSchedule. SaveSchedule writes all dates, saves the file once, then syncs the
''' display document.
''' </summary>
Friend NotInheritable Class DateRangeForm

    Private client As ActivityItem2
    Private jour As String
    Private xmlDocMois As System.Xml.XmlDocument
    Private xmlDocAffichage As System.Xml.XmlDocument
    Private keyListener As EnterKeyListener = New EnterKeyListener


    Sub New()


        InitializeComponent()
    End Sub

    Public Sub New(ByVal idClient As String, ByVal jourDeLaSemaine As String, ByVal xmlDoc As System.Xml.XmlDocument, ByVal xmlDocAffichage As System.Xml.XmlDocument)

        InitializeComponent()

        Dim c As ActivityItem2 = EntryFactory.FromText(idClient)

        Me.client = c
        Me.jour = jourDeLaSemaine
        Me.xmlDocMois = xmlDoc
        Me.xmlDocAffichage = xmlDocAffichage
    End Sub

    Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)

        ' Index 0 gives a step of one day in SaveSchedule.
        Me.comboBoxBorder1.SelectedIndex = 0
        Me.keyListener.HookKeyDown(Me)
        Me.keyListener.SetKeyTarget(Me.pictureBox1)
        Me.keyListener.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf SaveSchedule))
    End Sub

    Sub SaveSchedule(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim nbEnTout As Integer = CInt(DateDiff(DateInterval.Day, CDate(MainForm2.CurrentDate), Me.dateTimePicker1.Value.Date)) 'nombre de jours total concerné
        Dim nbAAfficher As Integer = Me.comboBoxBorder1.SelectedIndex + 1 ' nb que l'on va afficher

        If nbEnTout < 0 Then

            ' Negating the step lets past dates work: with the picked date 5 days earlier and
            ' index 0, i runs -1 to -5.
            nbAAfficher = -nbAAfficher
        End If

        ' The loop starts one step away from the current date, so that day itself is skipped. With
        ' 7 days ahead and index 1, dates +2, +4 and +6 get the entry. With the same day picked,
        ' nothing is added, but the file is still saved.
        For i As Integer = nbAAfficher To nbEnTout Step nbAAfficher

            Dim maDate As Date = CDate(MainForm2.CurrentDate).AddDays(i)
            DietXmlStore.xmlMettreValeurParDefaut(maDate.ToShortDateString, xmlDocMois)

            DietXmlStore.xmlAjouterAlimentSansSauvegarde(client, jour, maDate.ToShortDateString, MonEnumCrenau.LeCadre, xmlDocMois)
        Next

        ' The additions above do not save, so this single save writes all of them.
        xmlDocMois.Save(MainForm2.CurrentUser.cheminBolXml.ToString())
        DataSync.Synchronize(xmlDocMois, xmlDocAffichage)

        MessageBox.Show("Ajout du client réalisé avec succès", "Ajout Client", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        Me.Close()
    End Sub

End Class
