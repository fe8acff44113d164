''' <summary>
''' Imports pending activities for every day of a chosen date range into the two XML documents
''' supplied by the caller. Confirming, by button or Enter, checks the range and clears the current
''' day's practised activities when that day lies inside it. It then imports each day, saves both
''' documents to the current user's paths and synchronizes them.
''' </summary>
Friend NotInheritable Class DateRangeDialog
    Private xmlBol As Xml.XmlDocument
    Private xmlActivide As Xml.XmlDocument
    Private _formsTailler As New EnterKeyListener()

    Public Sub New(ByVal xmlBol As Xml.XmlDocument, ByVal xmlActivides As Xml.XmlDocument)
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        xmlActivide = xmlActivides
        Me.xmlBol = xmlBol
    End Sub

    Public Sub OnConfirmClick(sender As Object, e As EventArgs) Handles AjouterButtonPeriode.Click
        ' Only the date parts are compared, so the time of day is ignored: a start on the 1st and
        ' an end on the 3rd give 2.
        Dim resultat_Diffreance As Integer = DateDiff(DateInterval.Day, desDateTimePicker.Value.Date, aDateTimePicker.Value.Date)
        ' A result of zero or less is refused, so the end must fall after the start.
        If resultat_Diffreance < 1 Then
            MessageBox.Show("La date de debut doit forcement etre  inférieure ou égale à la date de fin ..", "Alerte", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        Else

            If CDate(MainForm2.CurrentDate) >= desDateTimePicker.Value.Date AndAlso CDate(MainForm2.CurrentDate) <= aDateTimePicker.Value.Date Then
                MainForm2.ActivityController.clearActivitePratiquee()
            End If
            ' The bound is inclusive: a difference of 2 imports three days, from the start through
            ' the end.
            For i As Integer = 0 To resultat_Diffreance
                Dim aaa = desDateTimePicker.Value.AddDays(i)
                ActivityXmlStorage.ImportPendingActivities(aaa.ToShortDateString(), xmlActivide, xmlBol)
            Next
            xmlActivide.Save(MainForm2.CurrentUser.cheminActiviteXml)
            xmlBol.Save(MainForm2.CurrentUser.cheminBolXml.ToString)

            DataSync.Synchronize(xmlBol, xmlActivide)
            MessageBox.Show("La mise à jour a bien été effectuée ..", "Alerte", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Me.Close()
        End If

    End Sub

    Public Sub DialogLoaded(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The end picker defaults to tomorrow.
        aDateTimePicker.Value = DateTime.Today.AddDays(1)
        _formsTailler.HookKeyDown(Me)
        _formsTailler.SetKeyTarget(Me.AjouterButtonPeriode)
        _formsTailler.AddEnterHandler(AddressOf OnConfirmClick)

    End Sub
End Class
