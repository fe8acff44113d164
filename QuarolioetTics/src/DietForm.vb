' Shows and edits one user's diet profile. PopulateFields fills labels and inputs from
' MainForm2.CurrentUser and from the profile file built from the user's name, and derives BMI and
' macro-nutrient percentages. SaveDiet validates the inputs and computes a daily calorie target,
' either from basal energy, activity and goal or from the manual spinners. It writes the results
' to the profile file and to the XmlDocument given to the constructor, then calls
' Utilities.OpenWebsiteAndExit. Colour and food choices have their own save handlers behind a
' licence check, and colour codes round-trip through ColorFromCode, IndexFromCode and
' CodeFromCombo.
Imports System.Xml

''' <summary>
''' Details d'un profil
''' </summary>
''' <remarks></remarks>
Partial Friend NotInheritable Class DietForm
    Inherits Form

    ''' <summary>
    ''' Assigned once in the constructor and never reassigned; the automatic and manual branches of
    ''' SaveDiet both pass this same instance along.
    ''' </summary>
    Private cls_XMLProfilUtilisateur As XmlDocument


    ''' <summary>
    ''' constructeur
    ''' </summary>
    ''' <param name="xml"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal xml As XmlDocument)

        InitializeComponent()

        ' The document is kept so SaveDiet can pass it to DietXmlStore.xmlModifierObjectifs.
        cls_XMLProfilUtilisateur = xml

    End Sub


    ''' <summary>
    ''' Chargement de la page
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub PopulateFields(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Holds the saved colour codes, one character per panel in panel order, read further down
        ' from key Message25.
        Dim couleurs As String
        ' Food choice index read from key Message11; the default of 0 passed to the read selects
        ' the first cbb_Aliment entry.
        Dim aliment As Integer
        Dim objectifSauve, poids As String
        ' poids and taille keep the values in the user's own units for display, while poidsKg and
        ' tailleCm hold the metric versions used by the BMI formula.
        Dim poidsKg As Single
        Dim taille As String
        Dim tailleCm As Integer

        ' Maps the stored goal caption to its display text; a caption matching none of the three
        ' cases leaves lbl_Objectif_Valeur unchanged.
        Select Case MainForm2.CurrentUser.objectif

            Case StringResources.ButtonCaptions.CaptionThree

                lbl_Objectif_Valeur.Text = ResourceStrings.GetString(1875669539)

            Case StringResources.ButtonCaptions.CaptionOne

                lbl_Objectif_Valeur.Text = ResourceStrings.GetString(1875669631)

            Case StringResources.ButtonCaptions.CaptionTwo

                lbl_Objectif_Valeur.Text = ResourceStrings.GetString(1875669520)
        End Select

        ' Both weight labels take the same unit, so current and target weights are shown and
        ' entered in one unit.
        lbl_UnitePoids.Text = MainForm2.CurrentUser.unitePoids
        lbl_UnitePoidsSouhaite.Text = MainForm2.CurrentUser.unitePoids
        lbl_UniteTaille.Text = MainForm2.CurrentUser.uniteTaille

        ' For this height unit the height is handled as a feet-and-inches value: the spinner gets
        ' two decimals, a 0.01 step (Decimal(1,0,0,False,2) is 1 scaled by 10^-2) and a range of 4
        ' to 9. This runs before nud_Taille.Text is set below, so the value is held against these
        ' limits rather than the designer's.
        If MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040)) Then

            Me.nud_Taille.DecimalPlaces = 2
            Me.nud_Taille.Increment = New Decimal(1, 0, 0, False, CType(2, Byte))
            Me.nud_Taille.Minimum = 4
            Me.nud_Taille.Maximum = 9
        End If

        lbl_DateNaissance_Valeur.Text = MainForm2.CurrentUser.dateNaissance
        lbl_NomProfil.Text = MainForm2.CurrentUser.nom
        ' Value, separator string and unit are concatenated for display; the starting weight uses
        ' the same layout on the next line.
        lbl_PoidsSouhaite_Valeur.Text = CStr(MainForm2.CurrentUser.poidsSouhaite) & ResourceStrings.GetString(1875668626) & MainForm2.CurrentUser.unitePoids
        lbl_PoidsDepart_Valeur.Text = CStr(MainForm2.CurrentUser.poidsDepart) & ResourceStrings.GetString(1875668626) & MainForm2.CurrentUser.unitePoids
        lbl_Sexe_Valeur.Text = MainForm2.CurrentUser.sexe
        poids = Nothing
        ' The current weight comes from key Message02 in the profile file, not from CurrentUser.
        ' poids is cleared first and String.Empty is passed as the default value.
        IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message02, String.Empty, poids, AppPaths.ApplicationFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))
        taille = MainForm2.CurrentUser.taille

        ' All three calorie labels share the same suffix string after the number.
        lbl_CalAutorisees_Valeur.Text = CStr(MainForm2.CurrentUser.calorieAutorise) & ResourceStrings.GetString(1875673416)
        lbl_DepenseEne_Valeur.Text = CStr(MainForm2.CurrentUser.depenseEnergetique) & ResourceStrings.GetString(1875673416)
        lbl_DeficitCalo_Valeur.Text = CStr(MainForm2.CurrentUser.deficitCalorique) & ResourceStrings.GetString(1875673416)

        lbl_PoidsProfil_Valeur.Text = poids & ResourceStrings.GetString(1875668626) & MainForm2.CurrentUser.unitePoids
        lbl_TailleProfil_Valeur.Text = taille & ResourceStrings.GetString(1875668626) & MainForm2.CurrentUser.uniteTaille

        ' The spinners get the raw strings; the conversions below work on those same strings, not
        ' on the spinner values.
        Me.nud_Taille.Text = taille
        Me.nud_Poids.Text = poids
        Me.nud_PoidsSouhaite.Text = CStr(MainForm2.CurrentUser.poidsSouhaite)

        ' CSng and CInt parse with the current culture, so the stored weight and height strings
        ' must be numeric in that culture.
        poidsKg = CSng(poids)

        ' Weight in pounds is converted so that BMI is always computed from kilograms.
        If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then

            poidsKg = Utilities.PoundsToKilograms(CSng(poids))
        End If

        ' For the feet-and-inches unit this CInt result is discarded and replaced by the converted
        ' centimetres just below.
        tailleCm = CInt(taille)

        ' BMI is kilograms divided by the square of height in metres. For 70 kg and 175 cm:
        ' 175*175/10000 = 3.0625, and 70/3.0625 = 22.86 after rounding to two places.
        If MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040)) Then

            tailleCm = Utilities.FeetInchesToCentimeters(taille)
        End If

        ' -- Calcul de l'IMC

        lbl_IMC_Valeur.Text = CStr(Math.Round(poidsKg / (tailleCm * tailleCm / 10000.0), 2))

        ' Each share is grams times a multiplier (4 for proteins and carbohydrates, 9 for lipids),
        ' divided by allowed calories, times 100, then rounded by CInt. For example, 75 g of
        ' protein at 2000 calories gives 75*4/2000*100 = 15, followed by a suffix string.
        Me.lbl_Ratio_P_Valeur.Text = CStr(CInt(MainForm2.CurrentUser.protideAutorise * 4 / MainForm2.CurrentUser.calorieAutorise * 100)) & ResourceStrings.GetString(1875673433)

        Me.lbl_Ratio_G_Valeur.Text = CStr(CInt(MainForm2.CurrentUser.glucideAutorise * 4 / MainForm2.CurrentUser.calorieAutorise * 100)) & ResourceStrings.GetString(1875673433)

        Me.lbl_Ratio_L_Valeur.Text = CStr(CInt(MainForm2.CurrentUser.lipideAutorise * 9 / MainForm2.CurrentUser.calorieAutorise * 100)) & ResourceStrings.GetString(1875673433)

        ' The same percentages seed the manual ratio spinners, so switching to manual mode starts
        ' from the current split; a value outside a spinner's Minimum/Maximum makes the Value
        ' setter throw.
        Me.nud_Aut_Prot.Value = CInt(MainForm2.CurrentUser.protideAutorise * 4 / MainForm2.CurrentUser.calorieAutorise * 100)

        Me.nud_Aut_Glu.Value = CInt(MainForm2.CurrentUser.glucideAutorise * 4 / MainForm2.CurrentUser.calorieAutorise * 100)

        Me.nud_Aut_Lip.Value = CInt(MainForm2.CurrentUser.lipideAutorise * 9 / MainForm2.CurrentUser.calorieAutorise * 100)

        ' nud_Calories takes the allowed calories unchanged; it is read only by SaveDiet's manual
        ' branch.
        Me.nud_Calories.Value = MainForm2.CurrentUser.calorieAutorise

        Me.cbb_Sexe.Text = MainForm2.CurrentUser.sexe
        ' CDate parses the stored birth date string with the current culture.
        Me.dtp_DateNaiss.Value = CDate(MainForm2.CurrentUser.dateNaissance)

        ' The stored activity value is used directly as the combo position; SaveDiet writes the
        ' selected index back the same way under Message23.
        Me.cbb_Activite.SelectedIndex = MainForm2.CurrentUser.activite

        ' -- Propagation objectif

        objectifSauve = Nothing

        ' The saved goal under Message24 picks the combo position: CaptionOne is 0, CaptionTwo 1,
        ' CaptionThree 2. SaveDiet relies on that order (index 1 means no energy gap); if nothing
        ' matches, the current selection stays.
        IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, String.Empty, objectifSauve, AppPaths.ApplicationFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))

        If objectifSauve.Equals(StringResources.ButtonCaptions.CaptionOne) Then

            Me.cbb_Objectif.SelectedIndex = 0

        ElseIf objectifSauve.Equals(StringResources.ButtonCaptions.CaptionTwo) Then

            Me.cbb_Objectif.SelectedIndex = 1

        ElseIf objectifSauve.Equals(StringResources.ButtonCaptions.CaptionThree) Then

            Me.cbb_Objectif.SelectedIndex = 2
        End If

        ' -- Couleur du programme

        couleurs = Nothing

        IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message25, String.Empty, couleurs, AppPaths.ApplicationFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))

        ' In VB, = Nothing on a String is true for both Nothing and an empty string, so either
        ' case falls back to the default code string.
        If couleurs = Nothing Then

            couleurs = ResourceStrings.GetString(1875700923)

        End If

        ' Each panel takes the character at its own position. When couleurs is too short, that
        ' panel uses the default code, which ColorFromCode turns into the panel's base colour. A
        ' two-character string sets panels 1 and 2 from the string, and panel 3 gets Black.
        If couleurs.Length > 0 Then

            Me.pnl_1.BackColor = ColorFromCode(couleurs.Substring(0, 1), 0)

            Me.cbb_Couleur_1.SelectedIndex = IndexFromCode(couleurs.Substring(0, 1))
        Else

            Me.pnl_1.BackColor = ColorFromCode(ResourceStrings.GetString(1875700947), 0)

            Me.cbb_Couleur_1.SelectedIndex = IndexFromCode(ResourceStrings.GetString(1875700947))
        End If

        If couleurs.Length > 1 Then

            Me.pnl_2.BackColor = ColorFromCode(couleurs.Substring(1, 1), 1)

            Me.cbb_Couleur_2.SelectedIndex = IndexFromCode(couleurs.Substring(1, 1))
        Else

            Me.pnl_2.BackColor = ColorFromCode(ResourceStrings.GetString(1875700947), 1)

            Me.cbb_Couleur_2.SelectedIndex = IndexFromCode(ResourceStrings.GetString(1875700947))
        End If

        If couleurs.Length > 2 Then

            Me.pnl_3.BackColor = ColorFromCode(couleurs.Substring(2, 1), 2)

            Me.cbb_Couleur_3.SelectedIndex = IndexFromCode(couleurs.Substring(2, 1))
        Else

            Me.pnl_3.BackColor = ColorFromCode(ResourceStrings.GetString(1875700947), 2)

            Me.cbb_Couleur_3.SelectedIndex = IndexFromCode(ResourceStrings.GetString(1875700947))
        End If

        ' -- Aliment choisi

        IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message11, 0, aliment, AppPaths.ApplicationFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))

        ' The index is assigned straight to the combo; SaveFoodChoice writes it back under the
        ' same key Message11.
        Me.cbb_Aliment.SelectedIndex = aliment

    End Sub ' -- PopulateFields


    ''' <summary>
    ''' sélection objectif
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub SyncTargetWeight(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Goal index 1 is the case where SaveDiet sets a zero energy gap, so the target weight is
        ' copied from the current weight to keep them equal.
        If Me.cbb_Objectif.SelectedIndex = 1 Then

            Me.nud_PoidsSouhaite.Text = Me.nud_Poids.Text
        End If
    End Sub


    ''' <summary>
    ''' click sur le bouton enregistrer le profil
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub SaveDiet(ByVal sender As Object, ByVal e As System.EventArgs)

        ' DateDiff with DateInterval.Year counts year boundaries crossed, not full years, so
        ' someone born late in a year counts one year older from the first day of the next year.
        Dim age As Long = DateDiff(DateInterval.Year, Me.dtp_DateNaiss.Value, Now)

        Dim reponse As System.Windows.Forms.DialogResult

        ' Unchecked is automatic mode, where the calorie target is computed; the Else branch takes
        ' calories and ratios from the spinners enabled by ToggleManualInputs.
        If Not Me.ckbx_Manuel.Checked Then

            ' Index 2 requires a target not below the current weight, and index 0 a target not
            ' above it; either mismatch stops the save before anything is written.
            If Me.cbb_Objectif.SelectedIndex = 2 AndAlso Me.nud_Poids.Value > Me.nud_PoidsSouhaite.Value Then

                MessageBox.Show(ResourceStrings.GetString(1875672698), ResourceStrings.GetString(1875672639), _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                Exit Sub

            End If

            If Me.cbb_Objectif.SelectedIndex = 0 AndAlso Me.nud_Poids.Value < Me.nud_PoidsSouhaite.Value Then

                MessageBox.Show(ResourceStrings.GetString(1875671503), ResourceStrings.GetString(1875672639), _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                Exit Sub
            End If

            ' All three combos need a selection, and a negative SelectedIndex means none.
            If Me.cbb_Sexe.SelectedIndex < 0 OrElse Me.cbb_Activite.SelectedIndex < 0 OrElse Me.cbb_Objectif.SelectedIndex < 0 Then

                MessageBox.Show(ResourceStrings.GetString(1875671440), _
                ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

                Exit Sub
            End If

            Dim poidsActuel As Single = CSng(Me.nud_Poids.Value)
            Dim poidsCible As Single = CSng(Me.nud_PoidsSouhaite.Value)

            ' Weights are converted to kilograms for the energy formulas only; the writes further
            ' down store the raw spinner values in the user's unit.
            If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then

                poidsActuel = Utilities.PoundsToKilograms(poidsActuel)
                poidsCible = Utilities.PoundsToKilograms(poidsCible)
            End If

            ' CInt rounds the spinner value. For feet and inches, the decimal goes through its
            ' string form to FeetInchesToCentimeters instead.
            Dim tailleCm As Integer = CInt(Me.nud_Taille.Value)

            If MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040)) Then

                tailleCm = Utilities.FeetInchesToCentimeters(CStr(Me.nud_Taille.Value))
            End If

            Dim ecartEnergie As Integer

            ' The gap is the weight difference times Threshold, spread over nud_Duree*30.5. With a
            ' 5 kg difference over 2 the divisor is 61, giving -5*Threshold/61 for index 0. Index
            ' 2 uses the same formula but comes out positive, since there the target exceeds the
            ' current weight.
            Select Case Me.cbb_Objectif.SelectedIndex

                Case 0

                    ecartEnergie = CInt(-(poidsActuel - poidsCible) * StringResources.LimitValues.Threshold / _
                            (CDbl(Me.nud_Duree.Value) * 30.5))

                Case 1

                    ecartEnergie = 0

                Case 2

                    ecartEnergie = CInt(-(poidsActuel - poidsCible) * StringResources.LimitValues.Threshold / _
                            (CDbl(Me.nud_Duree.Value) * 30.5))
            End Select

            ' Daily expenditure is basal energy times the activity factor, rounded to an integer;
            ' both inputs come from Utilities.
            Dim facteurActivite As Single = Utilities.GetActivityFactor(Me.cbb_Activite.SelectedIndex)

            Dim metabolismeBase As Integer = Utilities.CalculateBasalEnergy(Me.cbb_Sexe.SelectedIndex _
               , age, tailleCm, poidsActuel)

            Dim depenseJournaliere As Integer = CInt(metabolismeBase * facteurActivite)

            ' Only for goal index 0: if the target would fall below basal energy, the save stops
            ' and a suggested duration is shown instead.
            If depenseJournaliere + ecartEnergie < metabolismeBase _
                AndAlso Me.cbb_Objectif.SelectedIndex = 0 Then

                Dim poidsConseille As Single = Utilities.RoundDoubleTo(poidsActuel - _
                    (depenseJournaliere - metabolismeBase) / StringResources.LimitValues.Threshold * _
                    CDbl(Me.nud_Duree.Value) * 30.5, 2)

                ' -- Gestion des Unité

                Dim unite As String = ResourceStrings.GetString(1875665817)

                If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then

                    unite = ResourceStrings.GetString(1875658525)

                    poidsConseille = Utilities.KilogramsToPounds(poidsConseille)
                End If

                ' The suggested duration is how many 30.5 units are needed for the daily gap to
                ' equal expenditure minus basal energy, rounded up. A 5 kg difference with a
                ' margin of 400 gives Ceiling(5*Threshold/30.5/400).
                Dim dureeConseillee As Single = Math.Ceiling((poidsActuel - poidsCible) * _
                       StringResources.LimitValues.Threshold / 30.5 / (depenseJournaliere - metabolismeBase))

                MessageBox.Show(ResourceStrings.GetString(1875671360) & CStr(dureeConseillee) & ResourceStrings.GetString(1875671124), _
                                 ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, _
                                 MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

                Exit Sub

            End If

            ' The target is expenditure plus the signed gap: lower for index 0, unchanged for
            ' index 1, higher for index 2.
            Dim caloriesCibles As Integer = depenseJournaliere + ecartEnergie

            ' AndAlso binds tighter than OrElse, so the test is (under 1200 and sex index 1) or
            ' (under 1800 and sex index 0). Only an explicit Yes lets the save continue.
            If caloriesCibles < 1200 AndAlso Me.cbb_Sexe.SelectedIndex = 1 _
                OrElse caloriesCibles < 1800 AndAlso Me.cbb_Sexe.SelectedIndex = 0 Then

                Dim reponseSeuil As System.Windows.Forms.DialogResult = MessageBox.Show(ResourceStrings.GetString(1875673446), _
                                    ResourceStrings.GetString(1875668932), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If reponseSeuil <> System.Windows.Forms.DialogResult.Yes Then

                    Exit Sub
                End If
            End If

            ' The final prompt shows the new target next to the current allowed-calories label
            ' text; any answer but Yes leaves every file untouched.
            reponse = MessageBox.Show(ResourceStrings.GetString(1875673220) & CStr(caloriesCibles) & _
                                ResourceStrings.GetString(1875673160) & Me.lbl_CalAutorisees_Valeur.Text & _
                                ResourceStrings.GetString(1875673185), ResourceStrings.GetString(1875668932), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

            If reponse = System.Windows.Forms.DialogResult.Yes Then

                Dim tampon1 As String = Space(255)
                Dim tampon2 As String = Space(255)

                ' Automatic mode always splits calories 15/50/35 percent between proteins,
                ' carbohydrates and lipids, whatever the spinners hold.
                Dim pourcProt As Integer = 15
                Dim pourcGlu As Integer = 50
                Dim pourcLip As Integer = 35

                ' The profile path joins MainForm2.DataFolder, the user's name and a suffix
                ' string; all writes in this branch use it.
                Dim cheminProfil As String = MainForm2.DataFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message13, Me.dtp_DateNaiss.Value.ToShortDateString(), cheminProfil)

                ' The end date is today plus nud_Duree months, written with CStr, so its format
                ' follows the current culture.
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message14, CStr(Date.Today.AddMonths(CInt(Me.nud_Duree.Value))), cheminProfil)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message15, CStr(caloriesCibles), cheminProfil)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message02, CStr(Me.nud_Poids.Value), cheminProfil)

                ' Message19 is written only when ckbx_PoidsReference is checked; otherwise the
                ' stored value under that key is left as it was.
                If Me.ckbx_PoidsReference.Checked Then

                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message19, CStr(Me.nud_Poids.Value), cheminProfil)

                End If

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message20, CStr(Me.nud_Taille.Value), cheminProfil)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message21, Me.cbb_Sexe.SelectedItem.ToString(), cheminProfil)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message22, CStr(Me.nud_PoidsSouhaite.Value), cheminProfil)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message23, CStr(Me.cbb_Activite.SelectedIndex), cheminProfil)

                ' Grams use integer division, truncating at each step. At 2000 calories:
                ' 15*2000\100\4 = 75, 50*2000\100\4 = 250, and 35*2000\100\9 = 700\9 = 77.
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message16, CStr(pourcProt * caloriesCibles \ 100 \ 4), cheminProfil)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message17, CStr(pourcGlu * caloriesCibles \ 100 \ 4), cheminProfil)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message18, CStr(pourcLip * caloriesCibles \ 100 \ 9), cheminProfil)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message32, CStr(metabolismeBase), cheminProfil)

                ' Recomputed with the same expressions so the XML update gets the same gram values
                ' as the profile file.
                Dim grammesProt As Integer = pourcProt * caloriesCibles \ 100 \ 4
                Dim grammesGlu As Integer = pourcGlu * caloriesCibles \ 100 \ 4
                Dim grammesLip As Integer = pourcLip * caloriesCibles \ 100 \ 9

                ' Called after the profile writes and before the goal caption, with today's date
                ' and the document held since construction.
                DietXmlStore.xmlModifierObjectifs(caloriesCibles, grammesProt, grammesGlu, grammesLip, Date.Today, cls_XMLProfilUtilisateur)

                ' The displayed goal text is mapped back to its caption, the reverse of
                ' PopulateFields; text matching none of the three writes nothing under Message24.
                Dim val_Objectif As String = Me.cbb_Objectif.SelectedItem.ToString()

                If val_Objectif = ResourceStrings.GetString(1875669539) Then

                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionThree, cheminProfil)

                ElseIf val_Objectif = ResourceStrings.GetString(1875669631) Then

                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionOne, cheminProfil)

                ElseIf val_Objectif = ResourceStrings.GetString(1875669520) Then

                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionTwo, cheminProfil)
                End If

                MessageBox.Show(ResourceStrings.GetString(1875673120), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                ' Reached only after the Yes answer; the manual branch ends with the same call.
                Utilities.OpenWebsiteAndExit()

            End If

        Else

            ' With no goal selected, this check fires before the weight comparisons below can read
            ' SelectedIndex against 0 or 2.
            If Me.cbb_Objectif.SelectedIndex = -1 Then

                MessageBox.Show(ResourceStrings.GetString(1875671440), _
                    ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

                Exit Sub
            End If

            If Me.cbb_Objectif.SelectedIndex = 2 AndAlso Me.nud_Poids.Value > Me.nud_PoidsSouhaite.Value Then

                MessageBox.Show(ResourceStrings.GetString(1875672698), ResourceStrings.GetString(1875672639), _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                Exit Sub
            End If

            If Me.cbb_Objectif.SelectedIndex = 0 AndAlso Me.nud_Poids.Value < Me.nud_PoidsSouhaite.Value Then

                MessageBox.Show(ResourceStrings.GetString(1875671503), ResourceStrings.GetString(1875672639), _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                Exit Sub
            End If

            If Me.cbb_Sexe.SelectedIndex < 0 OrElse Me.cbb_Activite.SelectedIndex < 0 OrElse Me.cbb_Objectif.SelectedIndex < 0 Then

                MessageBox.Show(ResourceStrings.GetString(1875671440), _
                                ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

                Exit Sub
            End If

            ' The three manual percentages must sum to exactly 100: 20+45+35 passes, while
            ' 20+45+30 is rejected before anything is written.
            If Me.nud_Aut_Prot.Value + Me.nud_Aut_Glu.Value + Me.nud_Aut_Lip.Value <> 100 Then

                MessageBox.Show(ResourceStrings.GetString(1875641475), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

                Exit Sub

            End If

            ' Calories come straight from the spinner; this mode has no energy gap and no
            ' basal-energy check, only the sex-based threshold prompt.
            Dim caloriesManuelles As Integer = CInt(Me.nud_Calories.Value)

            If caloriesManuelles < 1200 AndAlso Me.cbb_Sexe.SelectedIndex = 1 _
                OrElse caloriesManuelles < 1800 AndAlso Me.cbb_Sexe.SelectedIndex = 0 Then

                Dim reponseSeuilManuel As System.Windows.Forms.DialogResult = MessageBox.Show(ResourceStrings.GetString(1875673446), _
                                    ResourceStrings.GetString(1875668932), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If reponseSeuilManuel <> System.Windows.Forms.DialogResult.Yes Then

                    Exit Sub
                End If
            End If

            ' Weight and height are converted here only to compute basal energy, which is stored
            ' under Message32 alongside the manual values.
            Dim poidsManuel As Single = CSng(Me.nud_Poids.Value)

            If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then

                poidsManuel = Utilities.PoundsToKilograms(poidsManuel)
            End If

            Dim tailleManuelle As Integer = CInt(Me.nud_Taille.Value)

            If MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040)) Then

                tailleManuelle = Utilities.FeetInchesToCentimeters(CStr(Me.nud_Taille.Value))
            End If

            Dim metabolismeManuel As Integer = Utilities.CalculateBasalEnergy(Me.cbb_Sexe.SelectedIndex, _
                                age, tailleManuelle, poidsManuel)

            ' The result is held in an Integer and compared with DialogResult.Yes, which works
            ' because DialogResult is an enum with integer values.
            Dim reponseManuelle As Integer = MessageBox.Show(ResourceStrings.GetString(1875673989) & CStr(caloriesManuelles) & _
                            ResourceStrings.GetString(1875673160) & Me.lbl_CalAutorisees_Valeur.Text & _
                            ResourceStrings.GetString(1875673185), ResourceStrings.GetString(1875668932), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

            If reponseManuelle = System.Windows.Forms.DialogResult.Yes Then

                Dim tampon3 As String = Space(255)
                Dim tampon4 As String = Space(255)

                Dim cheminManuel As String = MainForm2.DataFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message13, Me.dtp_DateNaiss.Value.ToShortDateString(), cheminManuel)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message14, CStr(Date.Today.AddMonths(CInt(Me.nud_Duree.Value))), cheminManuel)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message15, CStr(caloriesManuelles), cheminManuel)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message02, CStr(Me.nud_Poids.Value), cheminManuel)

                If Me.ckbx_PoidsReference.Checked Then

                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message19, CStr(Me.nud_Poids.Value), cheminManuel)

                End If

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message20, CStr(Me.nud_Taille.Value), cheminManuel)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message21, Me.cbb_Sexe.SelectedItem.ToString(), cheminManuel)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message22, CStr(Me.nud_PoidsSouhaite.Value), cheminManuel)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message23, CStr(Me.cbb_Activite.SelectedIndex), cheminManuel)

                ' The Decimal product is rounded to Long by CLng before the integer divisions. 20
                ' percent of 1800 gives 36000\100\4 = 90 g.
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message16, CStr(CLng(Me.nud_Aut_Prot.Value * caloriesManuelles) \ 100 \ 4), cheminManuel)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message17, CStr(CLng(Me.nud_Aut_Glu.Value * caloriesManuelles) \ 100 \ 4), cheminManuel)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message18, CStr(CLng(Me.nud_Aut_Lip.Value * caloriesManuelles) \ 100 \ 9), cheminManuel)

                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message32, CStr(metabolismeManuel), cheminManuel)

                ' Same expressions as the writes above, so the XML gets the same gram values as
                ' the profile file.
                Dim ii_push_Proteine As Integer = CInt(CLng(Me.nud_Aut_Prot.Value * caloriesManuelles) \ 100 \ 4)
                Dim ii_push_Gluci As Integer = CInt(CLng(Me.nud_Aut_Glu.Value * caloriesManuelles) \ 100 \ 4)
                Dim ii_push_lip As Integer = CInt(CLng(Me.nud_Aut_Lip.Value * caloriesManuelles) \ 100 \ 9)

                DietXmlStore.xmlModifierObjectifs(caloriesManuelles, ii_push_Proteine, ii_push_Gluci, ii_push_lip, Date.Today, cls_XMLProfilUtilisateur)

                Dim objectifManuel As String = Me.cbb_Objectif.SelectedItem.ToString()

                If objectifManuel = ResourceStrings.GetString(1875669539) Then

                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionThree, cheminManuel)

                ElseIf objectifManuel = ResourceStrings.GetString(1875669631) Then

                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionOne, cheminManuel)

                ElseIf objectifManuel = ResourceStrings.GetString(1875669520) Then

                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionTwo, cheminManuel)
                End If

                MessageBox.Show(ResourceStrings.GetString(1875673120), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                Utilities.OpenWebsiteAndExit()

            End If

        End If

    End Sub


    Public Sub OnHiddenPictureClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' saisie manuelle des calories et des ratios
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub ToggleManualInputs(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Enables or disables together the four inputs read only by SaveDiet's manual branch.
        If Me.ckbx_Manuel.Checked Then

            Me.nud_Calories.Enabled = True
            Me.nud_Aut_Prot.Enabled = True

            Me.nud_Aut_Glu.Enabled = True
            Me.nud_Aut_Lip.Enabled = True

        Else

            Me.nud_Calories.Enabled = False
            Me.nud_Aut_Prot.Enabled = False

            Me.nud_Aut_Glu.Enabled = False
            Me.nud_Aut_Lip.Enabled = False
        End If

    End Sub


    Public Sub SaveColorSelection(ByVal sender As Object, ByVal e As System.EventArgs)


        ' Without a valid licence only a notice is shown and nothing is written.
        If Not HardwareIdentity.IsLicenseValid() Then

            MessageBox.Show(ResourceStrings.GetString(1875660896), ResourceStrings.GetString(1875662761) _
              , MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            Exit Sub
        End If

        ' Three codes are concatenated in panel order. PopulateFields reads them back one
        ' character per position with Substring, so this layout relies on each code being one
        ' character.
        IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message25, CodeFromCombo(Me.cbb_Couleur_1) & CodeFromCombo(Me.cbb_Couleur_2) & CodeFromCombo(Me.cbb_Couleur_3), _
                         MainForm2.DataFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))

        MessageBox.Show(ResourceStrings.GetString(1875673924), ResourceStrings.GetString(1875668932) _
                        , MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

    End Sub


    ''' <summary>
    ''' The default code maps by panel index: White for 0, RGB 51,153,255 for 1, Black for 2, the
    ''' same colours the three Apply handlers use at combo index 0. Every other known code gives one
    ''' colour for any panel. An unknown code, or the default code with an index above 2, returns an
    ''' unset Color value.
    ''' </summary>
    Private Function ColorFromCode(ByVal code As String, ByVal index As Byte) As Color

        Dim couleur As Color

        Select Case code

            Case ResourceStrings.GetString(1875700947)

                If index = 0 Then

                    Return Color.White

                ElseIf index = 1 Then

                    Return Color.FromArgb(51, 153, 255)

                ElseIf index = 2 Then

                    Return Color.Black
                End If

            Case ResourceStrings.GetString(1875701035)

                Return Color.CornflowerBlue

            Case ResourceStrings.GetString(1875701043)

                Return Color.LimeGreen

            Case ResourceStrings.GetString(1875701051)

                Return Color.DarkOrange

            Case ResourceStrings.GetString(1875700931)

                Return Color.OliveDrab

            Case ResourceStrings.GetString(1875700939)

                Return Color.HotPink

            Case ResourceStrings.GetString(1875661390)

                Return Color.Purple

        End Select

        Return couleur

    End Function


    ''' <summary>
    ''' Maps a code to its combo position, 0 to 6, in the same order CodeFromCombo uses; any unknown
    ''' code falls back to 0.
    ''' </summary>
    Private Function IndexFromCode(ByVal code As String) As Integer

        Select Case code

            Case ResourceStrings.GetString(1875700947)

                Return 0

            Case ResourceStrings.GetString(1875701035)

                Return 1

            Case ResourceStrings.GetString(1875701043)

                Return 2

            Case ResourceStrings.GetString(1875701051)

                Return 3

            Case ResourceStrings.GetString(1875700931)

                Return 4

            Case ResourceStrings.GetString(1875700939)

                Return 5

            Case ResourceStrings.GetString(1875661390)

                Return 6

        End Select

        Return 0

    End Function


    ''' <summary>
    ''' Inverse of IndexFromCode: positions 0 to 6 give their code, and no selection (-1) or any
    ''' other index keeps the default code, so every call yields a code.
    ''' </summary>
    Private Function CodeFromCombo(ByVal combo As ComboBox) As String

        Dim code As String = ResourceStrings.GetString(1875700947)

        Select Case combo.SelectedIndex

            Case 0

                code = ResourceStrings.GetString(1875700947)

            Case 1

                code = ResourceStrings.GetString(1875701035)

            Case 2

                code = ResourceStrings.GetString(1875701043)

            Case 3

                code = ResourceStrings.GetString(1875701051)

            Case 4

                code = ResourceStrings.GetString(1875700931)

            Case 5

                code = ResourceStrings.GetString(1875700939)

            Case 6

                code = ResourceStrings.GetString(1875661390)

        End Select

        Return code

    End Function


    ''' <summary>
    ''' Sets panel 1 from the combo position without saving anything; a SelectedIndex of -1 leaves
    ''' the colour unchanged.
    ''' </summary>
    Public Sub ApplyFirstColor(ByVal sender As Object, ByVal e As System.EventArgs)

        Select Case Me.cbb_Couleur_1.SelectedIndex

            Case 0

                Me.pnl_1.BackColor = Color.White

            Case 1

                Me.pnl_1.BackColor = Color.SkyBlue

            Case 2

                Me.pnl_1.BackColor = Color.LimeGreen

            Case 3

                Me.pnl_1.BackColor = Color.DarkOrange

            Case 4

                Me.pnl_1.BackColor = Color.OliveDrab

            Case 5

                Me.pnl_1.BackColor = Color.HotPink

            Case 6

                Me.pnl_1.BackColor = Color.Purple

        End Select

    End Sub


    Public Sub ApplySecondColor(ByVal sender As Object, ByVal e As System.EventArgs)

        Select Case Me.cbb_Couleur_2.SelectedIndex

            Case 0

                ' Index 0 is the only case that differs between the three panels, matching
                ' ColorFromCode's per-panel default colours.
                Me.pnl_2.BackColor = Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))

            Case 1

                Me.pnl_2.BackColor = Color.SkyBlue

            Case 2

                Me.pnl_2.BackColor = Color.LimeGreen

            Case 3

                Me.pnl_2.BackColor = Color.DarkOrange

            Case 4

                Me.pnl_2.BackColor = Color.OliveDrab

            Case 5

                Me.pnl_2.BackColor = Color.HotPink

            Case 6

                Me.pnl_2.BackColor = Color.Purple

        End Select

    End Sub


    Public Sub ApplyThirdColor(ByVal sender As Object, ByVal e As System.EventArgs)

        Select Case Me.cbb_Couleur_3.SelectedIndex

            Case 0

                Me.pnl_3.BackColor = Color.Black

            Case 1

                Me.pnl_3.BackColor = Color.SkyBlue

            Case 2

                Me.pnl_3.BackColor = Color.LimeGreen

            Case 3

                Me.pnl_3.BackColor = Color.DarkOrange

            Case 4

                Me.pnl_3.BackColor = Color.OliveDrab

            Case 5

                Me.pnl_3.BackColor = Color.HotPink

            Case 6

                Me.pnl_3.BackColor = Color.Purple

        End Select
    End Sub


    ''' <summary>
    ''' Food choice is saved under Message11 in the ApplicationFolder profile path, the same path
    ''' and key PopulateFields reads it from.
    ''' </summary>
    Public Sub SaveFoodChoice(ByVal sender As Object, ByVal e As System.EventArgs)

        If Not HardwareIdentity.IsLicenseValid() Then

            MessageBox.Show(ResourceStrings.GetString(1875660896), ResourceStrings.GetString(1875662761) _
                            , MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            Exit Sub
        End If

        IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message11, _
                        CStr(Me.cbb_Aliment.SelectedIndex), AppPaths.ApplicationFolder & System.IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))

        MessageBox.Show(ResourceStrings.GetString(1875673924), ResourceStrings.GetString(1875668932) _
                        , MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

    End Sub


    Public Sub OpenSettings(ByVal sender As Object, ByVal e As System.EventArgs)

        ' ShowDialog is modal, so this handler returns only when the dialog closes.
        Dim dialogue As MessageDialog = New MessageDialog(MessageDialog.DialogKind.Profil)
        dialogue.ShowDialog()

    End Sub

    ''' <summary>
    ''' options sur les commandes
    ''' </summary>
    ''' <param name="m"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub WndProc(ByRef m As Message)

        ' The base handler runs first, so the refresh below happens after the default processing
        ' of the message.
        MyBase.WndProc(m)

        Dim command As Integer

        Select Case m.Msg

            Case &H112
                ' The low four bits of WParam are masked off before comparing with the two command
                ' values.
                command = m.WParam.ToInt32() And &HFFF0

                ' For either command the form is refreshed and then invalidated, which queues one
                ' more repaint.
                If command = &HF030 OrElse command = &HF120 Then

                    Me.Refresh()
                    Me.Invalidate()

                End If

        End Select

    End Sub
    ''' <summary>
    ''' CreateParams
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Two extended-style bits are added on top of whatever the base class sets; the
            ' property is read when the window handle is created.
            cp.ExStyle = cp.ExStyle Or &H2000000
            cp.ExStyle = cp.ExStyle Or &H80000

            Return cp

        End Get
    End Property

    ''' <summary>
    ''' click sur l'onglet Detail du profil
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub SelectFirstTab(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' Each tab handler clears the other two menu items and selects its page by index, so the
        ' tab pages must stay in order 0, 1, 2.
        onglet_Menu_Creer.unselected()
        onglet_Menu_Options.unselected()

        tab_DetailProfil.SelectTab(0)

    End Sub


    ''' <summary>
    ''' click sur l'onglet créer protocole
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub SelectSecondTab(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        onglet_Menu_Detail.unselected()
        onglet_Menu_Options.unselected()

        tab_DetailProfil.SelectTab(1)

    End Sub


    ''' <summary>
    ''' click sur l'onglet options
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub SelectThirdTab(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)


        onglet_Menu_Detail.unselected()
        onglet_Menu_Creer.unselected()

        tab_DetailProfil.SelectTab(2)


    End Sub


    ''' <summary>
    ''' controle de la saisie
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub BlockDecimalKeyWeight(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' On the keypad's decimal key, the resource string is queued as keystrokes and the
        ' original key press is suppressed.
        If e.KeyCode = Keys.Decimal Then

            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True

        End If

    End Sub


    ''' <summary>
    ''' controle de la saisie
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub BlockDecimalKeyTarget(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Same replacement as BlockDecimalKeyWeight, for a different input.
        If e.KeyCode = Keys.Decimal Then

            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True

        End If

    End Sub


    Public Sub ConfirmAndExit(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim reponse As System.Windows.Forms.DialogResult = MessageBox.Show(ResourceStrings.GetString(1875673890), _
                                        ResourceStrings.GetString(1875668932), MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        ' On Yes: DietXmlStore.supprimerXml runs first, then the default activity XML and
        ' measurement files are created, then a notice and the exit call. No does nothing.
        If reponse = System.Windows.Forms.DialogResult.Yes Then

            DietXmlStore.supprimerXml()

            ActivityXmlStorage.CreateDefaultXmlFile()

            MeasurementFile.CreateDefaultFile()

            MessageBox.Show(ResourceStrings.GetString(1875644141), ResourceStrings.GetString(1875668932), _
                                      MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            Utilities.OpenWebsiteAndExit()
        End If

    End Sub
End Class
