' Shows a month calendar in which each displayed day gets entries for activity calories, eaten
' calories and macronutrients, weight, and leftovers. The data comes from the two XML documents
' passed to the constructor and from the profile's weight file. The date picker sets the
' calendar's current date, and initialisation then clears and rebuilds every entry for the visible
' range. LoadWindowState and SaveWindowState read and write the window's size and location in a
' per-user INI file. Printing first captures the calendar control into a bitmap, then
' DrawPrintPage scales that bitmap to the page.
Option Explicit On
Imports Composants
Imports System.Drawing.Printing

Partial Class CalendarForm

#Region "Déclaration des variables"
    ' --+-----------------------------------------------+-- '
    ' --+--  Variables propres au form objets/CalendarForm.vb --+-- '
    ' --+-----------------------------------------------+-- '
    Dim xdoc As New Xml.XmlDocument
    ''' <summary>
    ''' In initialisation, xdoc supplies the meal data and the per-day leftover field, and xdoc2
    ''' supplies the activities.
    ''' </summary>
    Dim xdoc2 As New Xml.XmlDocument
    ' --+-----------------------------------------------+-- '
    Dim imageAImprimer As Bitmap
#End Region

#Region "Initialisation de la fenetre CalendarForm"
    ''' <summary>
    ''' The caller's documents replace the empty ones created by the field initialisers, so later
    ''' changes made elsewhere to those documents show up on the next rebuild.
    ''' </summary>
    Public Sub New(ByVal doc1 As Xml.XmlDocument, ByVal doc2 As Xml.XmlDocument)
        InitializeComponent()
        xdoc = doc1
        xdoc2 = doc2
    End Sub
#End Region

#Region "Dedans de la DateTimePicker"
    Public Sub LoadWindowState(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Au chargement de la page, on met la valeur de la DateTimePicker à la date de l'ordinateur
        Me.CalendarMoisAnnee_bu.Value = DateTime.Now
        ' This only sets the calendar's date; the entries are filled in by initialisation, which
        ' runs from OnDateChanged.
        Me.bu_tableau_calendrier.CurrentDate = Me.CalendarMoisAnnee_bu.Value

        Try
            ' The same path expression is built in SaveWindowState, so both methods read and write
            ' one file.
            Dim CheminCompletDuFichierPreference As String = MainForm2.DataFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838)
            Dim positionFenetre As String = Nothing
            IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message29, String.Empty, positionFenetre, CheminCompletDuFichierPreference)
            ' The Message29 key holds either the maximized marker or a "width,height" pair, and
            ' the pair is applied as the form Size.
            If Not positionFenetre.Equals(String.Empty) Then
                If positionFenetre.Equals(ResourceStrings.GetString(1875670452)) Then
                    Me.WindowState = FormWindowState.Maximized
                Else
                    Dim xx As Integer = CInt(positionFenetre.Split(",")(0))
                    Dim xy As Integer = CInt(positionFenetre.Split(",")(1))
                    ' The size is restored before the location is read, so the clamp below uses
                    ' the restored size.
                    Me.Size = New Size(xx, xy)
                End If
            End If

            ' définition de la position de la fenêtre
            Dim tailleFenetre As String = Nothing
            IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message28, String.Empty, tailleFenetre, CheminCompletDuFichierPreference)
            If Not tailleFenetre.Equals(String.Empty) Then
                ' The Message28 key holds an "x,y" pair; negative coordinates are raised to 0.
                Dim px As Integer = Math.Max(CInt(tailleFenetre.Split(",")(0)), 0)
                Dim py As Integer = Math.Max(CInt(tailleFenetre.Split(",")(1)), 0)

                ' Example: saved "-20,3000" with a 1920x1080 virtual screen and an 800x600 form
                ' gives px = 0 and py = min(1080-600, 3000) = 480, which keeps the whole window on
                ' screen.
                px = Math.Min(SystemInformation.VirtualScreen.Width - Size.Width, px)
                py = Math.Min(SystemInformation.VirtualScreen.Height - Size.Height, py)

                Me.Location = New Point(px, py)


            End If

            ' The window opens maximized when neither key was found.
            If positionFenetre.Equals(String.Empty) AndAlso tailleFenetre.Equals(String.Empty) Then
                Me.WindowState = FormWindowState.Maximized
            End If
        Catch
            ' Any failure while reading or parsing the values, such as a non-numeric part or a
            ' missing comma, also falls back to maximized.
            Me.WindowState = FormWindowState.Maximized
        End Try
    End Sub

    ' Si la valeur de la dateTimePicker change
    Public Sub OnDateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Vérification de la licence de l'utilisateur
        If Not HardwareIdentity.IsLicenseValid() Then
            ' Si la date du calendarPicker ne tombe pas sur le mois d'aujourd'hui
            If Me.CalendarMoisAnnee_bu.Value.Month <> DateTime.Today.Month OrElse Me.CalendarMoisAnnee_bu.Value.Year <> DateTime.Today.Year Then
                ' Without a valid licence, only the current month and year can be viewed, so the
                ' picker is sent back to today.
                Me.CalendarMoisAnnee_bu.Value = DateTime.Now
                MessageBox.Show("Impossible de se rendre un mois précédent ou un mois suivant du mois en cours pour ce profil", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                ' Leaving here skips the rebuild, so the calendar keeps its current entries.
                Exit Sub
            End If
        End If
        Me.bu_tableau_calendrier.CurrentDate = Me.CalendarMoisAnnee_bu.Value
        initialisation()

    End Sub
#End Region


    ''' <summary>
    ''' Remplit le calendrier avec les informations de chaque jour affiché
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initialisation()
        Me.bu_tableau_calendrier.CalendarEvents.Clear()
        ' The loop runs from 0 to diff inclusive, so it covers diff+1 days. For example, a
        ' StartTime of the 1st and an EndTime of the 7th gives diff = 6 and seven days.
        Dim diff As Integer = DateDiff(Microsoft.VisualBasic.DateInterval.Day, Me.bu_tableau_calendrier.StartTime, Me.bu_tableau_calendrier.EndTime)

        ' Liste des pesées du profil
        Dim myListeDesPoidsProsthese As List(Of WeightEntry) = MeasurementFile.LoadRecords(MainForm2.CurrentUser.cheminPoids)

        ' Parcours de chaque jour affiché
        For day As Integer = 0 To diff
            ' Each entry spans one hour from this day's start, and one day can receive several
            ' entries (activities, meal, macros, weight, leftovers).
            Dim monProcuSucre As DateTime = Me.bu_tableau_calendrier.StartTime.AddDays(day)

            ' The activities and the meal lookup are both keyed by the day's short date string.
            Dim activiteDuJour As Quarolio_et_Tics.ActiviteControleur = ActivityXmlStorage.LoadDayActivities(xdoc2, monProcuSucre.ToShortDateString)


            ' Si des activités ont été réalisées ce jour
            If Not activiteDuJour.getTotalCalorie() = 0 Then

                Dim informationActivites As New Composants.Information
                informationActivites.StartTime = monProcuSucre
                informationActivites.EndTime = monProcuSucre.AddHours(1)
                informationActivites.BackColor = NiceColors.Color1
                informationActivites.Text = "Activités réalisées :" & CStr(activiteDuJour.getTotalCalorie()) & " kcal"
                Me.bu_tableau_calendrier.CalendarEvents.Add(informationActivites)

            End If

            ' Ici, on met les repas
            Dim contenuRepasDuJour As DisplayMetrics = DietXmlStore.xmlTraverser(xdoc, monProcuSucre.ToShortDateString)

            ' Certains jours, il n'y a pas de repas
            If Not contenuRepasDuJour Is Nothing Then

                ' Si l'utilisateur a choisi de ne pas comptabiliser les activites
                If MainForm2.CurrentUser.comptabiliseActivites = 0 Then
                    ' On verifie que le repas doit être affiché avec ou sans les calories brûlées du jour
                    If Not contenuRepasDuJour.CalorieGoal = contenuRepasDuJour.CaloriesLeft - activiteDuJour.getTotalCalorie() Then
                        ' When activities are not counted, the activity totals are added back.
                        ' Example: goal 2000, left 500 and activities 300 give 2000-500+300 = 1800
                        ' kcal. The test above skips the entry only when goal equals left minus
                        ' activities, meaning that sum would be zero.
                        Dim informationRepas As New Composants.Information
                        informationRepas.StartTime = monProcuSucre
                        informationRepas.EndTime = monProcuSucre.AddHours(1)
                        informationRepas.BackColor = NiceColors.Color0
                        informationRepas.Text = "Repas vécu : " & CStr(contenuRepasDuJour.CalorieGoal - contenuRepasDuJour.CaloriesLeft + activiteDuJour.getTotalCalorie()) & " kcal"
                        Me.bu_tableau_calendrier.CalendarEvents.Add(informationRepas)


                        ' The protein, carbohydrate and lipid values use the same
                        ' goal-minus-left-plus-activity sum, and CInt rounds each one to a whole
                        ' number.
                        Dim repasDesMacro As New Composants.Information
                        repasDesMacro.StartTime = monProcuSucre
                        repasDesMacro.EndTime = monProcuSucre.AddHours(1)
                        repasDesMacro.BackColor = NiceColors.Color0
                        repasDesMacro.Text = " P : " & CInt(contenuRepasDuJour.ProteinGoal - contenuRepasDuJour.ProteinsLeft + activiteDuJour.getTotalProtide()) &
                                             " G : " & CInt(contenuRepasDuJour.CarbohydrateGoal - contenuRepasDuJour.CarbohydratesLeft + activiteDuJour.getTotalGlucide()) &
                                             " L : " & CInt(contenuRepasDuJour.LipidGoal - contenuRepasDuJour.LipidsLeft + activiteDuJour.getTotalLipide())
                        Me.bu_tableau_calendrier.CalendarEvents.Add(repasDesMacro)

                    End If
                Else
                    ' Sinon, si l'utilisateur a choisi de comptabiliser les activites
                    ' On verifie que le repas doit être affiché
                    If Not contenuRepasDuJour.CalorieGoal = contenuRepasDuJour.CaloriesLeft Then
                        ' When activities are counted, the eaten value is simply goal minus left.
                        ' Example: 2000-500 = 1500 kcal. The entry is skipped when nothing was
                        ' consumed.
                        Dim informationRepas As New Composants.Information
                        informationRepas.StartTime = monProcuSucre
                        informationRepas.EndTime = monProcuSucre.AddHours(1)
                        informationRepas.BackColor = NiceColors.Color0
                        informationRepas.Text = "Repas vécu : " & CStr(contenuRepasDuJour.CalorieGoal - contenuRepasDuJour.CaloriesLeft) & " kcal"
                        Me.bu_tableau_calendrier.CalendarEvents.Add(informationRepas)


                        Dim repasDesMacro As New Composants.Information
                        repasDesMacro.StartTime = monProcuSucre
                        repasDesMacro.EndTime = monProcuSucre.AddHours(1)
                        repasDesMacro.BackColor = NiceColors.Color0
                        repasDesMacro.Text = " P : " & CInt(contenuRepasDuJour.ProteinGoal - contenuRepasDuJour.ProteinsLeft) &
                                             " G : " & CInt(contenuRepasDuJour.CarbohydrateGoal - contenuRepasDuJour.CarbohydratesLeft) &
                                             " L : " & CInt(contenuRepasDuJour.LipidGoal - contenuRepasDuJour.LipidsLeft)
                        Me.bu_tableau_calendrier.CalendarEvents.Add(repasDesMacro)

                    End If
                End If

            End If

            ' Puis, si c'est pesé le jour, le met
            Dim LeTypeDuJour As WeightEntry = myListeDesPoidsProsthese.Where(Function(poids) poids.DateP = monProcuSucre).FirstOrDefault

            ' The weight lookup above uses exact DateTime equality with the day value, and if
            ' several records match, only the first is shown.
            If Not LeTypeDuJour Is Nothing Then
                Dim informationPoids As New Composants.Information
                informationPoids.StartTime = monProcuSucre
                informationPoids.EndTime = monProcuSucre.AddHours(1)
                informationPoids.BackColor = NiceColors.Color2
                ' The weight is rounded to two decimals and followed by the profile's weight unit.
                informationPoids.Text = "Poids " & CStr(Utilities.RoundTo(LeTypeDuJour.Poids, 2)) & ResourceStrings.GetString(1875668626) & MainForm2.CurrentUser.unitePoids
                Me.bu_tableau_calendrier.CalendarEvents.Add(informationPoids)


            End If

            ' et puis, si jamais il y a un reliquat pour le jour en cours
            Dim reliquatDuJour As String = XmlStorage.ReadXmlField(monProcuSucre.ToShortDateString, xdoc)
            ' A leftovers entry is added only when the date field in xdoc has non-empty text, and
            ' it uses a fixed red background.
            If Not String.IsNullOrEmpty(reliquatDuJour) Then
                Dim informationReliquats As New Composants.Information
                informationReliquats.StartTime = monProcuSucre
                informationReliquats.EndTime = monProcuSucre.AddHours(1)
                informationReliquats.BackColor = Color.FromArgb(255, 69, 56)
                informationReliquats.Text = "Reliquats " & reliquatDuJour
                Me.bu_tableau_calendrier.CalendarEvents.Add(informationReliquats)
            End If

        Next
        ' A single refresh after the loop redraws all the entries added for the range.
        Me.bu_tableau_calendrier.Refresh()
    End Sub

    ' Sur click d'impression
    Private Sub ImprimerBoutton_bu_impressionCalendrier()

        ' L'image affiche juste le calendrier (Il ne doit pas avoir les boutons)
        Dim w As Integer = Me.Size.Width
        Dim h As Integer = Me.Size.Height
        ' The bitmap is sized to the whole form, but only the calendar control is drawn into it,
        ' at the top-left corner, so the picker and buttons are left out.
        imageAImprimer = New Bitmap(w, h)
        bu_tableau_calendrier.DrawToBitmap(imageAImprimer, New Rectangle(0, 0, bu_tableau_calendrier.Width, bu_tableau_calendrier.Height))

    End Sub
    ''' <summary>
    ''' This depends on imageAImprimer having been set by ImprimerBoutton_bu_impressionCalendrier,
    ''' which PrintCalendar calls before Print.
    ''' </summary>
    Public Sub DrawPrintPage(ByVal sender As Object, ByVal e As Drawing.Printing.PrintPageEventArgs)
        ' Trouver la taille de la zone autorisé de chaque coté

        Dim wPageA4 As Integer = 0
        Dim hPageA4 As Integer = 0

        ' PrintableArea is measured in hundredths of an inch, the same unit DrawImage uses by
        ' default on a print page.
        Dim boundsPrint As RectangleF = e.PageSettings.PrintableArea
        ' Mono leaves PrintableArea empty; the paper size, also in portrait, stands in for it.
        If boundsPrint.IsEmpty Then boundsPrint = New RectangleF(0, 0, e.PageSettings.PaperSize.Width, e.PageSettings.PaperSize.Height)

        ' In portrait, the image is turned 90 degrees so that the wide calendar runs along the
        ' page's long side, and the width and height are kept as given.
        If e.PageSettings.Landscape = False Then
            ' Pour retourner l'image
            imageAImprimer.RotateFlip(RotateFlipType.Rotate90FlipNone)
            '  Pour assurer la conversion de hauteur et de longueur
            wPageA4 = boundsPrint.Width
            ' Assigning the Single bounds to Integer rounds them, because Option Strict is not on.
            hPageA4 = boundsPrint.Height
        Else
            ' In landscape, the image is not rotated and the page's width and height are swapped
            ' before fitting.
            hPageA4 = boundsPrint.Width
            wPageA4 = boundsPrint.Height
        End If
        Dim hPerso As Integer = 0
        Dim wPerso As Integer = 0
        ' Si l'image est proportionnellement plus haute que la page
        If imageAImprimer.Width / wPageA4 < imageAImprimer.Height / hPageA4 Then
            hPerso = hPageA4
            wPerso = imageAImprimer.Width * hPerso / imageAImprimer.Height
            ' Si l'image est proportionnellement plus large que la page
        ElseIf imageAImprimer.Width / wPageA4 > imageAImprimer.Height / hPageA4 Then
            wPerso = wPageA4
            ' Here the page width limits the size, and the height is scaled to keep the aspect
            ' ratio.
            hPerso = imageAImprimer.Height * wPerso / imageAImprimer.Width
            ' Sinon
        Else
            ' When both ratios are exactly equal, the image fills the page in both directions.
            wPerso = wPageA4
            hPerso = hPageA4
        End If

        ' The image is drawn at the page origin, and the scaled size never exceeds the page in
        ' either direction.
        e.Graphics.DrawImage(imageAImprimer, 0, 0, wPerso, hPerso)
    End Sub

    Public Sub PrintCalendar(ByVal sender As Object, ByVal e As EventArgs)
        ImpressionDialogue_bu.AllowSomePages = True
        ImpressionDialogue_bu.ShowHelp = True
        ImpressionDialogue_bu.Document = ImpressionDocument_bu

        ' The name carries the displayed month and year from the picker.
        ImpressionDocument_bu.DocumentName = "Calendrier [ Mois " & Me.CalendarMoisAnnee_bu.Value.Month & " Année " & Me.CalendarMoisAnnee_bu.Value.Year

        Dim r As DialogResult
        r = ImpressionDialogue_bu.ShowDialog()
        If r = DialogResult.OK Then
            ' The capture is taken only after the dialog is accepted, so it reflects the calendar
            ' as it is at that moment.
            ImprimerBoutton_bu_impressionCalendrier()
            ImpressionDocument_bu.Print()
        End If

    End Sub


    ''' <summary>
    ''' This writes the two keys that LoadWindowState reads, in the same file and section.
    ''' </summary>
    Public Sub SaveWindowState(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)

        Dim CheminCompletDuFichierPreference As String = MainForm2.DataFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838)
        If Me.WindowState = FormWindowState.Maximized Then
            ' When the window is maximized, the marker is stored instead of a size, and
            ' LoadWindowState turns it back into the maximized state.
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message29, ResourceStrings.GetString(1875670452), CheminCompletDuFichierPreference)
        Else
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message29, Me.Size.Width & ResourceStrings.GetString(1875657148) & Me.Size.Height, CheminCompletDuFichierPreference)
        End If

        ' The location is clamped here the same way it is on load, so stored coordinates stay
        ' within the virtual screen for the current size.
        Dim px As Integer = Math.Max(Me.Location.X, 0)
        Dim py As Integer = Math.Max(Me.Location.Y, 0)

        px = Math.Min(SystemInformation.VirtualScreen.Width - Me.Size.Width, px)
        py = Math.Min(SystemInformation.VirtualScreen.Height - Me.Size.Height, py)


        IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message28, px & ResourceStrings.GetString(1875657148) & py, CheminCompletDuFichierPreference)

    End Sub

End Class
