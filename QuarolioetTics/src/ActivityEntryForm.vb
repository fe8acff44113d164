' Records a practised activity for one day or for a recurring range of days. The entered value
' becomes an integer amount, which is split into protein, carbohydrate and lipid shares using the
' day's goal ratios. The constructor keeps the factor and the two XML documents (user diary and
' activity data), and the form then edits those documents in place. SaveActivity reads a weight
' from the user's INI file, updates both documents for each target day, synchronizes past dates,
' saves both files and closes. OnFormLoad routes Enter to SaveActivity, and OnRecurrenceChanged
' toggles the range controls.
Imports System.Xml

Friend Class ActivityEntryForm
    Inherits System.Windows.Forms.Form

    Private quantite As Single
    Dim xmldoc As New XmlDocument
    Dim xmldoc_activite As New XmlDocument
    Private m_enterKeyListener As New EnterKeyListener


    ''' <summary>
    ''' The documents are held by reference, so edits made in SaveActivity also change the caller's
    ''' documents.
    ''' </summary>
    Public Sub New(ByVal aliment As DiaryEntry, ByVal xmlUser As XmlDocument, ByVal xmlConstante As XmlDocument)
        MyBase.New()
        xmldoc = xmlUser
        xmldoc_activite = xmlConstante
        If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
            ' For pound users, Calories is converted to kilograms and rounded to one decimal.
            Me.quantite = CSng(Math.Round(aliment.Calories * Utilities.PoundsToKilograms(1.0F), 1))
        Else
            Me.quantite = aliment.Calories
        End If
        InitializeComponent()
        ' Without a valid license, GroupBox1 and Label5 keep their designer state.
        If HardwareIdentity.IsLicenseValid() Then
            GroupBox1.Enabled = True
            Label5.Visible = False
        End If
    End Sub


    Public Sub SaveActivity(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim moment As String = ResourceStrings.GetString(1875662820)
        Dim choix_moment_exact As String = StringResources.MessageStrings.Message02
        Dim centre_defaut_bis As String = String.Empty
        Dim centre_defaut As Integer
        ' If this read leaves centre_defaut at its default of 0, every amount computed below comes
        ' out as 0.
        Call IniFile.ReadIniValue(moment, choix_moment_exact, centre_defaut_bis, centre_defaut, MainForm2.DataFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))
        If Checkbox_multijour.Checked = True Then

            ' Returning here, or at the past-days check, leaves the form open with nothing
            ' written.
            If comboBox_multijour.SelectedIndex < 0 Then
                MessageBox.Show("Choisissez le nombre de jours.", "attention", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
                Return

            End If

            ' This is the day count from the current date to the picked end date. It must be at
            ' least 1, so the end date has to come after the current date.
            Dim difference_semaine As Integer = DateDiff(DateInterval.Day, CDate(MainForm2.CurrentDate), DateTimePicker1.Value.Date, FirstDayOfWeek.Sunday)

                If difference_semaine < 1 Then
                    MessageBox.Show("Nous ne pouvons pas agir sur les jours passés.", "attention", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation, System.Windows.Forms.MessageBoxDefaultButton.Button1)
                    Return

                End If

                ' The step is the selected index plus one, so index 0 means every day. Example: a
                ' span of 6 with index 1 visits offsets 0, 2, 4 and 6, four days including the
                ' current date. The end date is reached only when the span is a multiple of the
                ' step.
                For i = 0 To difference_semaine Step comboBox_multijour.SelectedIndex + 1

                    Dim dateplusdiff As DateTime = CDate(MainForm2.CurrentDate).AddDays(i)

                    ' Both documents get a default entry for the day before totals are read or
                    ' written, so later days in the range have nodes to update.
                    ActivityXmlStorage.EnsureDayEntryInMemory(dateplusdiff.ToShortDateString, xmldoc_activite)
                    DietXmlStore.xmlMettreValeurParDefaut(dateplusdiff.ToShortDateString, xmldoc)


                    ' centre_defaut is the user's current weight from the profile. Example: 60 entered,
                    ' quantite 2 and a weight of 15 give 60 × 2 × 15 / 30 = 60. CInt rounds halves to even.
                    Dim aliments_bolus As Integer = CInt(Convert.ToSingle(NumericUpDownBorder1.Value) * quantite * centre_defaut / 30)

                    Dim excell = DietXmlStore.xmlTraverser(xmldoc, dateplusdiff)

                    ' Each share is the amount times that field over CalorieGoal, rounded to two
                    ' decimals.
                    Dim Pp = Utilities.RoundDoubleTo(aliments_bolus * excell.ProteinGoal / excell.CalorieGoal, 2)
                    Dim P = Utilities.RoundDoubleTo(aliments_bolus * excell.CarbohydrateGoal / excell.CalorieGoal, 2)
                    Dim L = Utilities.RoundDoubleTo(aliments_bolus * excell.LipidGoal / excell.CalorieGoal, 2)

                    Dim Aliment_bolus = New ActivityRecord(MainForm2.WeightList.SelectedItem.ToString, Convert.ToInt32(NumericUpDownBorder1.Value), aliments_bolus, Pp, P, L, dateplusdiff) 'creation aliment

                    ' Only the current date's entry goes into the in-memory list; the other days
                    ' exist only in the XML.
                    If dateplusdiff.ToShortDateString.Equals(MainForm2.CurrentDate) Then
                        MainForm2.ActivityController.addActivitePratiquee(Aliment_bolus) 'si on vise la journée du jour ajout de l'aliment dans les activites pratiquees
                    End If

                    ' ajout dans les fichiers xml user et activite
                    ActivityXmlStorage.ApplyActivityTotals(Aliment_bolus, dateplusdiff.ToShortDateString, xmldoc, False)
                    ActivityXmlStorage.AddActivityEntry(Aliment_bolus, dateplusdiff.ToShortDateString, xmldoc_activite)

                    ' Dates that are not earlier than now are saved but not synchronized.
                    If (dateplusdiff < DateTime.Now()) Then
                        DataSync.Synchronize(xmldoc, xmldoc_activite)
                    End If

                Next

            ' Both files are written once, after the loop, so an exception partway through leaves
            ' the files on disk unchanged.
            xmldoc.Save(MainForm2.CurrentUser.cheminBolXml.ToString)
            xmldoc_activite.Save(MainForm2.CurrentUser.cheminActiviteXml)

        Else
            ' The single-day path repeats the same computation for the current date only, with no
            ' default-entry setup.
            Dim aliments_bolus As Integer = CInt(Convert.ToSingle(NumericUpDownBorder1.Value) * quantite * centre_defaut / 30)

            Dim excell = DietXmlStore.xmlTraverser(xmldoc, MainForm2.CurrentDate)

            Dim Pp = Utilities.RoundDoubleTo(aliments_bolus * excell.ProteinGoal / excell.CalorieGoal, 2)
            Dim P = Utilities.RoundDoubleTo(aliments_bolus * excell.CarbohydrateGoal / excell.CalorieGoal, 2)
            Dim L = Utilities.RoundDoubleTo(aliments_bolus * excell.LipidGoal / excell.CalorieGoal, 2)

            Dim Aliment_bolus = New ActivityRecord(MainForm2.WeightList.SelectedItem.ToString, Convert.ToInt32(NumericUpDownBorder1.Value), aliments_bolus, Pp, P, L, CDate(MainForm2.CurrentDate)) 'creation aliment
            MainForm2.ActivityController.addActivitePratiquee(Aliment_bolus) 'ajout de l'aliment dans les activites pratiquees
            ActivityXmlStorage.ApplyActivityTotals(Aliment_bolus, MainForm2.CurrentDate, xmldoc, False)
            ActivityXmlStorage.AddActivityEntry(Aliment_bolus, MainForm2.CurrentDate, xmldoc_activite)

            If CDate(MainForm2.CurrentDate) < DateTime.Now() Then
                DataSync.Synchronize(xmldoc, xmldoc_activite)
            End If

            xmldoc.Save(MainForm2.CurrentUser.cheminBolXml.ToString)
            xmldoc_activite.Save(MainForm2.CurrentUser.cheminActiviteXml)
        End If
        ' The form closes only after both saves; the validation returns above skip this.
        Me.Close()
    End Sub

    Public Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Label1.Text = quantite.ToString
        ' Index 0 gives a step of one day when recurrence is used.
        comboBox_multijour.SelectedIndex = 0

        ' The listener routes the Enter key to SaveActivity, with PictureBox1 as its key target.
        m_enterKeyListener.HookKeyDown(Me)
        m_enterKeyListener.SetKeyTarget(PictureBox1)
        m_enterKeyListener.AddEnterHandler(AddressOf SaveActivity)
    End Sub

    Public Sub OnRecurrenceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The range controls are usable only while the box is ticked, and SaveActivity reads them
        ' only in that case.
        If Checkbox_multijour.Checked Then
            Label4.Enabled = True
            comboBox_multijour.Enabled = True
            DateTimePicker1.Enabled = True

        Else
            Label4.Enabled = False
            comboBox_multijour.Enabled = False
            DateTimePicker1.Enabled = False

        End If
    End Sub
End Class
