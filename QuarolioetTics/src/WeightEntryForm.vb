'''<summary>
'''Formulaire pour ajouter une entrée de poids
'''</summary>
Partial Friend NotInheritable Class WeightEntryForm
    Inherits Form

    ''' <summary>
    ''' Shared by every instance, so a call to SetPageSize changes how many entries any form keeps
    ''' from then on; it starts at 30.
    ''' </summary>
    Private Shared NOMBRE_VALEURS_STATS As Integer = 30
    'contient les événements de base pour le formulaire
    Private baseF As New EnterKeyListener()

#Region "Constructeur"
    Public Sub New()
        Me.InitializeComponent()
    End Sub
#End Region
#Region "Méthodes"

#Region "Chargement de variables"

    'change le nombre de valeurs à afficher dans les stats
    Public Shared Function SetPageSize(ByVal nb As Integer) As Boolean
        ' No range check is made and True is always returned; zero or a negative count makes
        ' tailleListeOPointor return an empty list.
        WeightEntryForm.NOMBRE_VALEURS_STATS = nb
        Return True
    End Function
    'renvoit x dernier elements d'une liste
    Private Function tailleListeOPointor(ByRef liste As List(Of WeightEntry)) As List(Of WeightEntry)
        Dim listeR As New List(Of WeightEntry)
        ' Keeps the first entries in the list's current order, at most NOMBRE_VALEURS_STATS of
        ' them: with 30 and 45 entries, indexes 0 to 29 are copied; with 10 entries, 0 to 9; an
        ' empty list gives "0 To -1", so the loop never runs.
        For i As Integer = 0 To Math.Min(WeightEntryForm.NOMBRE_VALEURS_STATS - 1, liste.Count - 1) Step 1
            listeR.Add(liste(i))
        Next
        Return listeR
    End Function
#End Region

#Region "Actions lors de clics sur boutons"
    Public Sub SaveEntry(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A date after today is refused and the form stays open.
        If Me.dateTimePicker1.Value > DateTime.Today Then
            MessageBox.Show(My.Resources.TxtPoidsMsgDate, "Poids", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            'on regarde si la date est deja dans la liste, si oui on s'arrete
            Dim list As List(Of WeightEntry) = MeasurementFile.LoadRecords(MainForm2.CurrentUser.cheminPoids)
            Dim today As Date = Me.dateTimePicker1.Value
            For Each point As WeightEntry In list
                ' Equals compares the whole Date value, time part included; OnFormLoad sets the
                ' picker to midnight of today.
                If point.DateP.Equals(today) Then
                    MessageBox.Show(My.Resources.TxtPoidsMsgIJ, "Poids", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Return
                End If
            Next
            'sinon on continue
            Dim doub As Single = Utilities.RoundTo(CType(Me.numTaille.Value, Single), 2)
            Dim enrg As New WeightEntry(Me.dateTimePicker1.Value, doub)
            enrg.Mensurations.Poitrine = Utilities.RoundTo(CType(Me.numPoids.Value, Single), 2)
            enrg.Mensurations.Ventre = Utilities.RoundTo(CType(Me.numEpaule.Value, Single), 2)
            enrg.Mensurations.Cuisse = Utilities.RoundTo(CType(Me.numBras.Value, Single), 2)
            enrg.Mensurations.Bras = Utilities.RoundTo(CType(Me.numAvantBras.Value, Single), 2)
            ' CInt drops the decimals kept by the rounding, so 92.37 is stored as 92.
            enrg.Mensurations.TourTaille = CInt(Utilities.RoundTo(CType(Me.numPoitrine.Value, Single), 2))
            list.Add(enrg)
            Dim compareur As IComparer(Of WeightEntry) = New EntryComparer()
            ' The sort comes before the trim, so the comparer decides which entries survive the
            ' cut, and the new entry itself can be cut.
            list.Sort(compareur)
            list = tailleListeOPointor(list)
            MeasurementFile.SaveRecords(list, MainForm2.CurrentUser.cheminPoids)
            ' The list box is refilled from the trimmed, saved list so it shows exactly what is in
            ' the file.
            MainForm2.SummaryListBox().Items.Clear()
            MainForm2.SummaryListBox().Items.AddRange(list.ToArray())
            ' Only when the new entry sorts to the front is its weight written to the user's ini
            ' file and to the info box.
            If enrg.Equals(list.First()) Then
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message02, CStr(doub), MainForm2.DataFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))
                MainForm2.InfoBox.InfoText = CStr(doub)
            End If
            ' The meal toggle needs at least two entries, while undo needs one.
            If MainForm2.SummaryListBox().Items.Count > 1 Then
                MainForm2.MealToggle.Enabled = True
            End If
            If MainForm2.SummaryListBox().Items.Count > 0 Then
                MainForm2.ToolbarButtonUndo.Enabled = True
            End If
            MessageBox.Show(My.Resources.TxtPoidsAddMsg, "Poids", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ' The goal is reached when the weight is at or below the target with objective
            ' CaptionOne, or at or above it with CaptionThree: with a target of 70 and CaptionOne,
            ' 69.5 shows the message.
            If ((CDbl(doub) <= CDbl(MainForm2.CurrentUser.poidsSouhaite)) AndAlso MainForm2.CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionOne)) OrElse ((CDbl(doub) >= CDbl(MainForm2.CurrentUser.poidsSouhaite)) AndAlso MainForm2.CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionThree)) Then
                MessageBox.Show(My.Resources.TxtPoidsMsgbjtOb, "Poids", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
            Me.Close()
        End If
    End Sub
#End Region


    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.label13.Text = MainForm2.CurrentUser.unitePoids
        ' Converting through the short date string keeps the date and sets the time to midnight,
        ' which the duplicate check in SaveEntry compares against.
        Me.dateTimePicker1.Value = CDate(Date.Today.ToShortDateString())
        If MainForm2.SummaryListBox().Items.Count > 0 Then
            ' Prefills the weight box with the Poids of the first list box item.
            Me.numTaille.Value = CType(CType(MainForm2.SummaryListBox().Items(0), WeightEntry).Poids, Decimal)
        End If
        If MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040)) Then
            Me.label5.Text = My.Resources.TxtNonRenseigne
            Me.label4.Text = My.Resources.TxtNonRenseigne
            Me.label3.Text = My.Resources.TxtNonRenseigne
            Me.label2.Text = My.Resources.TxtNonRenseigne
        End If
        baseF.HookKeyDown(Me)
        baseF.SetKeyTarget(pictureBox1)
        ' Enter key presses handled by baseF go to SaveEntry, the same method the save button
        ' uses.
        baseF.AddEnterHandler(AddressOf SaveEntry)

    End Sub


    Public Sub HandleDecimalKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Decimal Then
            ' The keypad decimal key is swallowed and replaced by a period, so the numeric boxes
            ' get "." whatever the keyboard's decimal separator.
            SendKeys.Send(".")
            e.SuppressKeyPress = True
        End If
    End Sub

    Public Sub OnThighValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not HardwareIdentity.IsLicenseValid() Then
            ' Resetting to 0 raises ValueChanged again, but the value is then 0, so the message is
            ' shown only once.
            If numAvantBras.Value <> 0 Then
                MessageBox.Show(My.Resources.TxtPoidsMsgVigile, "Poids", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                numAvantBras.Value = 0
            End If
        End If
    End Sub

    Public Sub OnCalfValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not HardwareIdentity.IsLicenseValid() Then
            ' Without a valid licence, numPoitrine, which feeds TourTaille, is held at 0 in the
            ' same way.
            If numPoitrine.Value <> 0 Then
                MessageBox.Show(My.Resources.TxtPoidsMsgVigile, "Poids", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                numPoitrine.Value = 0
            End If
        End If
    End Sub
#End Region

End Class
