''' <summary>
''' Copies the entries under the given tree node onto a series of dates in the first XML document,
''' then saves that document and synchronizes it with the second one. The load handler selects the
''' first step choice and registers the apply handler as the form's Enter handler. Applying walks
''' dates outward from the current date by the chosen step up to the picked date, adding every child
''' node's entry under its parent's name for each date.
''' </summary>
Friend NotInheritable Class DateShiftDialog
    Private NoeudTraitement As System.Windows.Forms.TreeNode
    Private XmlTraitement As System.Xml.XmlDocument
    Private XmlMaxi As System.Xml.XmlDocument
    Private MouvementCurseur As New EnterKeyListener()

    Public Sub New(ByVal Traitement As System.Windows.Forms.TreeNode, ByVal ArbreTraitement As System.Xml.XmlDocument, ByVal Maxi As System.Xml.XmlDocument)
        MyBase.New()
        NoeudTraitement = Traitement
        XmlTraitement = ArbreTraitement
        XmlMaxi = Maxi
        InitializeComponent()
    End Sub

    Public Sub ApplyDateShift(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim d As Date
        Dim nbJours As Integer = CInt(DateDiff(DateInterval.Day, CDate(MainForm2.CurrentDate), dtpDateDebutPublic.Value.Date, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        ' Step in days named by the chosen entry; the last, with no number of days, steps 15.
        Dim pas As Integer = New Integer() {1, 2, 3, 7, 10, 14, 7, 14, 21, 30, 60, 180, 365, 730, 15}(Me.cbxDureePublic.SelectedIndex)
        ' A negative step makes the loop run backwards; for -10 days with step 7 only day -7 is
        ' written.
        If nbJours < 0 Then
            pas = -pas
        End If
        Dim entree As ActivityItem2
        ' Day 0 is never written; 20 days at step 7 gives days 7 and 14, and a zero-day span gives
        ' none.
        For jour As Integer = pas To nbJours Step pas
            d = CDate(MainForm2.CurrentDate).AddDays(jour)
            For Count As Integer = Me.NoeudTraitement.Nodes.Count - 1 To 0 Step -1
                DietXmlStore.xmlMettreValeurParDefaut(d.ToShortDateString, Me.XmlTraitement)
                entree = EntryFactory.FromText(Me.NoeudTraitement.Nodes(Count).Text)
                DietXmlStore.xmlAjouterAlimentSansSauvegarde(entree, Me.NoeudTraitement.Nodes(Count).Parent.Text, d.ToShortDateString, CByte(1), Me.XmlTraitement)
            Next
        Next
        ' The save and the sync happen once, after every date has been added.
        Me.XmlTraitement.Save(MainForm2.CurrentUser.cheminBolXml.ToString)
        DataSync.Synchronize(Me.XmlTraitement, Me.XmlMaxi)
        MessageBox.Show("Mise à jour réussie !", "Mise à jour effectuées", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Me.Close()
    End Sub

    Public Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Index 0 is the one-day step.
        Me.cbxDureePublic.SelectedIndex = 0
        MouvementCurseur.HookKeyDown(Me)
        MouvementCurseur.SetKeyTarget(Me.PictureBox3)
        MouvementCurseur.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf ApplyDateShift))
    End Sub
End Class
