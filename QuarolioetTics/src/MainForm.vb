' MainForm is a wizard spread over five tabs that gathers a profile, a macronutrient split and a
' goal, computes a daily energy target, and saves the result as per-user files. Each step's
' handler checks its inputs and then selects the next tab: tab 1 holds the profile,
' OnValidateAndNext moves to tab 2 for the split, OnDistributionNext moves to tab 3, and
' OnCalculateClick shows the results on tab 4. OnCalculateClick stores the basal energy and the
' daily target in the two fields, and OnSaveReportClick reads them back, so saving uses whatever
' the last successful calculation left there. The unit radio handlers convert the weight and
' height fields in place and change their ranges. OnCalculateClick converts those values back to
' kilograms and centimetres before doing any arithmetic.
Partial Friend NotInheritable Class MainForm

    ''' <summary>
    ''' Holds the daily calorie target, which is activity energy plus the goal adjustment. Only the
    ''' non-custom path of OnCalculateClick sets it, and only when that path does not stop early.
    ''' The non-custom save branch then writes it to the ini file and the diet XML.
    ''' </summary>
    Private _dailyTarget As Integer 'variable contenant les besoins journaliers (pour créer un journal alimentaire)
    ''' <summary>
    ''' Holds the basal energy from Utilities.CalculateBasalEnergy, before the activity factor is
    ''' applied. Both calculation paths set it. It is also the floor that a goal-0 target must not
    ''' fall below.
    ''' </summary>
    Private _basalEnergy As Integer 'variable contenant les besoins journaliers sans compter l'activité physique

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub OnCloseClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the custom-calorie input only while the box is ticked, so the two calculation and save
    ''' branches depend on this checkbox state.
    ''' </summary>
    Public Sub OnCustomModeToggled(ByVal sender As Object, ByVal e As EventArgs)
        'Cette procédure fait apparaître ou disparaître la saisie des besoins personnalisés selon la case
        'cochée, puis passe à la page suivante.

        If chkCustomMode.Checked Then
            lblCustomCalories.Visible = True
            numCustomCalories.Visible = True
        Else
            lblCustomCalories.Visible = False
            numCustomCalories.Visible = False
        End If

        tabControl.SelectTab(1)
    End Sub

    ''' <summary>
    ''' Moves straight to the results tab without recalculating, so the labels there keep the values
    ''' from the last calculation.
    ''' </summary>
    Public Sub OnShowResultTab(ByVal sender As Object, ByVal e As EventArgs)
        tabControl.SelectTab(4)
    End Sub

    Public Sub OnExitClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Draws the pie chart from the starting percentage values, then selects the first sex and goal
    ''' entries. This means OnValidateAndNext's empty-sex check only fails if the selection is
    ''' cleared later.
    ''' </summary>
    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)
        CultureSetup.ApplyInvariantCulture()
        UpdatePieChart()
        cboSex.SelectedIndex = 0
        cboGoal.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Goal index 1 copies the current weight into the target and disables the duration controls.
    ''' Indexes 0 and 2 enable those controls again, and index -1 leaves everything unchanged.
    ''' </summary>
    Public Sub OnScaleChanged(ByVal sender As Object, ByVal e As EventArgs)
        'Lorsque l'objectif choisi est le maintien du poids, le poids idéal prend la valeur du poids actuel
        'et la durée est bloquée.

        If cboGoal.SelectedIndex = 1 Then
            numTargetWeight.Text = numWeight.Text
            lblDuration.Enabled = False
            lblMonths.Enabled = False
            numMonths.Enabled = False
        End If

        If cboGoal.SelectedIndex = 0 Or cboGoal.SelectedIndex = 2 Then
            lblDuration.Enabled = True
            lblMonths.Enabled = True
            numMonths.Enabled = True
        End If
    End Sub

    Public Sub OnShowHelpTopic(ByVal sender As Object, ByVal e As EventArgs)
        Dim info As New MessageDialog(MessageDialog.DialogKind.Objectif)
        info.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks the goal against the weight pair, converts units, computes basal and activity energy,
    ''' and then fills the result labels by one of two paths. The custom path shows the calories the
    ''' user typed. The goal path derives a daily target from the weight gap spread over the chosen
    ''' months.
    ''' </summary>
    Public Sub OnCalculateClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim adjustment As Integer

        ' DateDiff with DateInterval.Year counts calendar-year boundaries crossed, so one year is
        ' taken off between New Year and the birthday.
        Dim age As Integer = DateDiff(DateInterval.Year, dtpBirthDate.Value, Now)
        If dtpBirthDate.Value.Date.AddYears(age) > Now.Date Then age -= 1
        'la procédure empêche l'utilisateur d'entrer un poids idéal incohérent avec l'objectif choisi.

        If cboGoal.SelectedIndex = 2 Then
            ' Goal 2 rejects a target weight below the current weight. Both values are compared as
            ' Decimal in the unit shown on screen, before any conversion.
            If CDec(numWeight.Value) > CDec(numTargetWeight.Value) Then
                MessageBox.Show(ResourceStrings.GetString(1875672698), ResourceStrings.GetString(1875672639), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        End If


        ' Goal 0 is the reverse rule and rejects a target above the current weight. Goal 1 has no
        ' check because OnScaleChanged already set the target equal to the weight.
        If cboGoal.SelectedIndex = 0 Then
            If CDec(numWeight.Value) < CDec(numTargetWeight.Value) Then
                MessageBox.Show(ResourceStrings.GetString(1875671503), ResourceStrings.GetString(1875672639), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        End If

        ' An empty goal selection is only caught here, after the two goal-specific checks. That
        ' order is harmless because those checks require index 0 or 2.
        If cboGoal.SelectedIndex = -1 Then
            MessageBox.Show(ResourceStrings.GetString(1875671440), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        If chkCustomMode.Checked = True Then
            ' In custom mode, an empty text in any of the three numeric boxes stops the
            ' calculation before the values are read.
            If numWeight.Text.Equals(String.Empty) OrElse numHeight.Text.Equals(String.Empty) OrElse numCustomCalories.Text.Equals(String.Empty) Then
                MessageBox.Show(ResourceStrings.GetString(1875671440), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        End If


        ' Both weights are converted together, so the gap between them and all the energy
        ' arithmetic below are always in kilograms, whichever unit is displayed.
        Dim weight As Single = Convert.ToSingle(numWeight.Value)
        Dim targetWeight As Single = Convert.ToSingle(numTargetWeight.Value)

        If rbPounds.Checked = True Then
            weight = Utilities.PoundsToKilograms(weight)
            targetWeight = Utilities.PoundsToKilograms(targetWeight)
        End If

        ' CInt-style conversion rounds the centimetre value. The feet branch replaces it with the
        ' result of converting the displayed value passed as text.
        Dim heightCm As Integer = Convert.ToInt32(numHeight.Value)

        If rbHeightFeet.Checked = True Then
            heightCm = Utilities.FeetInchesToCentimeters(CStr(numHeight.Value))
        End If


        ' The activity slider position, 0 to 4 according to OnScaleScroll's cases, selects the
        ' multiplier applied to basal energy.
        Dim muscu As Single = Utilities.GetActivityFactor(CByte(trkActivity.Value))

        _basalEnergy = Utilities.CalculateBasalEnergy(CByte(cboSex.SelectedIndex), age, heightCm, weight)
        ' CInt rounds to the nearest integer, with halves going to the even value. For example, a
        ' basal of 1600 with a factor of 1.375 gives 2200.
        Dim energy As Integer = CInt(_basalEnergy * muscu)

        If chkCustomMode.Checked = True Then
            ' BMI is kilograms divided by the square of the height in metres. The VB / operator
            ' returns Double, so the integer height squared is not truncated. For example, 70 kg
            ' at 175 cm gives 70 / 3.0625 = 22.857, shown as 22.9.
            lblBmiValue.Text = Math.Round(weight / ((heightCm * heightCm) / 10000), 1)
            lblTargetValue.Text = numCustomCalories.Value
            lblBasalValue.Text = _basalEnergy
            lblActivityEnergyValue.Text = energy

            ' The warning uses a 1200 kcal floor for sex index 1 and an 1800 kcal floor for index
            ' 0. Here it is checked against the typed custom calories.
            If (numCustomCalories.Value < 1200 AndAlso cboSex.SelectedIndex = 1) OrElse (numCustomCalories.Value < 1800 AndAlso cboSex.SelectedIndex = 0) Then
                lblWarning.Visible = True
                picWarning.Visible = True
            Else
                lblWarning.Visible = False
                picWarning.Visible = False
            End If

        Else

            ' The adjustment is -(weight − target) × Threshold / (months × 30.5) kcal per day. For
            ' example, going from 80 to 75 kg over 2 months gives -5 × Threshold / 61, a daily
            ' deficit. Going from 60 to 65 kg under goal 2 gives the same size as a surplus.
            Select Case cboGoal.SelectedIndex
                Case 0
                    adjustment = CInt(-(weight - targetWeight) * StringResources.LimitValues.Threshold / (CDbl(numMonths.Value) * 30.5)) 'réparti sur le nombre de jours (1 mois = 30.5 jours)
                Case 1
                    adjustment = 0
                Case 2
                    adjustment = CInt(-(weight - targetWeight) * StringResources.LimitValues.Threshold / (CDbl(numMonths.Value) * 30.5)) 'réparti sur le nombre de jours (1 mois = 30.5 jours)
            End Select


            ' Under goal 0, a target below basal energy stops the calculation. The message reports
            ' how long the loss would take instead, and _dailyTarget keeps its previous value.
            If (energy + adjustment) < _basalEnergy AndAlso cboGoal.SelectedIndex = 0 Then
                Dim jours As Single
                Dim projected As Single = Utilities.RoundDoubleTo(weight - CDbl(energy - _basalEnergy) / CDbl(StringResources.LimitValues.Threshold) * CDbl(numMonths.Value) * 30.5, 2)
                Dim uni As String = ResourceStrings.GetString(1875665817)
                If rbPounds.Checked Then
                    uni = ResourceStrings.GetString(1875658525)
                    projected = Utilities.KilogramsToPounds(projected)
                End If
                ' The kilogram gap times Threshold is the total energy to lose. Dividing by energy
                ' − basal, the largest daily deficit that stays above basal, gives days. The
                ' further division by 30.5 turns that into 30.5-day months, rounded up.
                jours = CSng(Math.Ceiling(((weight - targetWeight) * StringResources.LimitValues.Threshold) / 30.5 / (energy - _basalEnergy)))
                MessageBox.Show(ResourceStrings.GetString(1875671360) & jours & ResourceStrings.GetString(1875671124), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            Else
                ' This is reached for goals 1 and 2, and for goal 0 when the deficit keeps the
                ' target at or above basal energy.
                _dailyTarget = (energy + adjustment)
            End If


            lblBmiValue.Text = Math.Round(weight / ((heightCm * heightCm) / 10000), 1).ToString
            lblTargetValue.Text = _dailyTarget.ToString
            lblBasalValue.Text = _basalEnergy.ToString
            lblActivityEnergyValue.Text = energy.ToString


            ' Uses the same floors as the custom path, applied to the computed target.
            If ((energy + adjustment) < 1200 AndAlso cboSex.SelectedIndex = 1) OrElse ((energy + adjustment) < 1800 AndAlso cboSex.SelectedIndex = 0) Then
                lblWarning.Visible = True
                picWarning.Visible = True
            Else
                lblWarning.Visible = False
                picWarning.Visible = False

            End If
        End If


        ' Both paths end on the results tab. Every early Exit Sub above leaves the user on the
        ' current tab with the labels unchanged.
        tabControl.SelectTab(4)


    End Sub

    Public Sub OnReturnToInput(ByVal sender As Object, ByVal e As EventArgs)
        tabControl.SelectTab(1)
    End Sub

    ''' <summary>
    ''' Writes the profile to an ini file beside three data files, all named from the user name. The
    ''' two branches differ only in where the calories come from: the calculated _dailyTarget, or
    ''' the typed custom value.
    ''' </summary>
    Public Sub OnSaveReportClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim age As Integer = DateDiff(DateInterval.Year, dtpBirthDate.Value, Now)


        ' These unit strings are written as they are shown, because the stored weights and heights
        ' are the on-screen values, not the converted kilograms and centimetres.
        Dim weightUnit As String = ResourceStrings.GetString(1875665817)

        If rbPounds.Checked Then
            weightUnit = ResourceStrings.GetString(1875658525)
        End If


        Dim heightUnit As String = ResourceStrings.GetString(1875665630)

        If rbHeightFeet.Checked Then
            heightUnit = ResourceStrings.GetString(1875657040)
        End If


        If chkCustomMode.Checked = False Then

            'quantités calculées à partir des pourcentages donnés par l'utilisateur pour le diagramme


            Dim proteinGrams As Integer = CInt(Convert.ToInt64(CDec(numProteinPercent.Value) * _dailyTarget) \ 100 \ 4)
            ' Grams are calories × percent \ 100 \ energy per gram, with 4 kcal/g for protein and
            ' carbohydrate and 9 kcal/g for fat. Integer division truncates at each step. For
            ' example, 30% of 2000 gives 60000 \ 100 = 600 \ 4 = 150 g, and 25% fat gives 500 \ 9
            ' = 55 g.
            Dim carbGrams As Integer = CInt(Convert.ToInt64(CDec(numCarbPercent.Value) * _dailyTarget) \ 100 \ 4)
            Dim fatGrams As Integer = CInt(Convert.ToInt64(CDec(numFatPercent.Value) * _dailyTarget) \ 100 \ 9)

            ' The ini path is the application folder plus the transformed name plus a fixed
            ' suffix. Two names that transform to the same text share one set of files.
            Dim iniPath As String = AppPaths.ApplicationFolder & IO.Path.DirectorySeparatorChar & Utilities.CyrillicToAscii(txtName.Text) & ResourceStrings.GetString(1875662838)

            ' WriteAllText replaces any existing file, so each save starts from a fresh first line
            ' holding the target and today's date. The IniFile writes that follow add to that
            ' content.
            IO.File.WriteAllText(iniPath, ResourceStrings.GetString(1875671137) & _dailyTarget.ToString & ResourceStrings.GetString(1875671162) & Date.Now.ToShortDateString)


            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message13, dtpBirthDate.Value.ToShortDateString, iniPath)

            ' The goal end date is today plus the chosen whole number of months.
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message14, Date.Today.AddMonths(CInt(numMonths.Value)), iniPath)

            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message02, numWeight.Value, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message19, numWeight.Value, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message20, numHeight.Value, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message22, numTargetWeight.Value, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message30, weightUnit, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message31, heightUnit, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message21, cboSex.SelectedItem.ToString(), iniPath)

            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message16, proteinGrams, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message17, carbGrams, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message18, fatGrams, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message23, trkActivity.Value.ToString, iniPath)

            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message32, _basalEnergy, iniPath)

            If chkOption.Checked Then
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message33, ResourceStrings.GetString(1875657140), iniPath)
            Else
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message33, ResourceStrings.GetString(1875671044), iniPath)
            End If

            ' The profile's data files sit beside its ini file, in AppPaths.ApplicationFolder. Both are
            ' built from the name passed through CyrillicToAscii.
            Dim dataFolder As String = AppPaths.ApplicationFolder & IO.Path.DirectorySeparatorChar & Utilities.CyrillicToAscii(txtName.Text)
            ' The activity XML and the diet XML are each created with the True flag, and then
            ' given an entry for today. The diet entry carries the target and the three gram
            ' amounts computed above.
            ActivityXmlStorage.CreateXmlFile(dataFolder & ResourceStrings.GetString(1875671052), True)

            ActivityXmlStorage.EnsureDayNodeInFile(Date.Today.ToShortDateString, dataFolder & ResourceStrings.GetString(1875671052))


            DietXmlStore.creerFichierXml(dataFolder & ResourceStrings.GetString(1875671072), True)

            DietXmlStore.xmlRecreerElementJourly(Date.Today.ToShortDateString, _dailyTarget, proteinGrams, carbGrams, fatGrams, dataFolder & ResourceStrings.GetString(1875671072))


            ' The goal is matched by its displayed text against three resource strings. If the
            ' combo text matches none of them, no goal key is written.
            Select Case cboGoal.SelectedItem.ToString()
                Case ResourceStrings.GetString(1875669539)
                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, ResourceStrings.GetString(1875656736), iniPath)
                Case ResourceStrings.GetString(1875669631)
                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, ResourceStrings.GetString(1875656709), iniPath)
                Case ResourceStrings.GetString(1875669520)
                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, ResourceStrings.GetString(1875656721), iniPath)
            End Select


            'enregistre le poids de départ en même temps que le journal alimentaire.

            Dim entries() As WeightEntry = {New WeightEntry(Now, CSng(numWeight.Value))}
            ' The weight history starts with one entry holding the current on-screen weight and
            ' the current time, in the unit that is displayed.
            Dim records = New List(Of WeightEntry)(entries)
            MeasurementFile.SaveRecords(records, dataFolder & ResourceStrings.GetString(1875671087))

            Dim succ As DialogResult = MessageBox.Show(ResourceStrings.GetString(1875671100), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            ' Utilities.OpenWebsiteAndExit only runs after the user confirms the success message.
            If succ = DialogResult.OK Then
                Utilities.OpenWebsiteAndExit()
            End If


        Else

            Dim proteinGrams, carbGrams, fatGrams As Integer

            ' Same gram formula as the other branch, but based on the typed custom calories
            ' instead of _dailyTarget.
            proteinGrams = CInt(Convert.ToInt64(CDec(numProteinPercent.Value) * CDec(numCustomCalories.Value)) \ 100 \ 4)
            carbGrams = CInt(Convert.ToInt64(CDec(numCarbPercent.Value) * CDec(numCustomCalories.Value)) \ 100 \ 4)
            fatGrams = CInt(Convert.ToInt64(CDec(numFatPercent.Value) * CDec(numCustomCalories.Value)) \ 100 \ 9)

            Dim iniPath As String = AppPaths.ApplicationFolder & IO.Path.DirectorySeparatorChar & Utilities.CyrillicToAscii(txtName.Text) & ResourceStrings.GetString(1875662838)

            IO.File.WriteAllText(iniPath, ResourceStrings.GetString(1875671137) & CStr(numCustomCalories.Value) & ResourceStrings.GetString(1875671162) & Date.Now.ToShortDateString)


            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message13, dtpBirthDate.Value.ToShortDateString, iniPath)

            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message14, Date.Today.AddMonths(CInt(numMonths.Value)), iniPath)

            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message02, numWeight.Value, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message19, numWeight.Value, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message20, numHeight.Value, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message22, numTargetWeight.Value, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message30, weightUnit, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message31, heightUnit, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message21, cboSex.SelectedItem.ToString(), iniPath)

            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message16, proteinGrams, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message17, carbGrams, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message18, fatGrams, iniPath)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message23, trkActivity.Value.ToString, iniPath)

            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message32, _basalEnergy, iniPath)

            If chkOption.Checked Then
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message33, ResourceStrings.GetString(1875657140), iniPath)
            Else
                IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message33, ResourceStrings.GetString(1875671044), iniPath)
            End If

            Dim dataFolder As String = AppPaths.ApplicationFolder & IO.Path.DirectorySeparatorChar & Utilities.CyrillicToAscii(txtName.Text)
            ActivityXmlStorage.CreateXmlFile(dataFolder & ResourceStrings.GetString(1875671052), True)

            ActivityXmlStorage.EnsureDayNodeInFile(Date.Today.ToShortDateString, dataFolder & ResourceStrings.GetString(1875671052))


            DietXmlStore.creerFichierXml(dataFolder & ResourceStrings.GetString(1875671072), True)
            DietXmlStore.xmlRecreerElementJourly(Date.Today.ToShortDateString, CInt(numCustomCalories.Value), proteinGrams, carbGrams, fatGrams, dataFolder & ResourceStrings.GetString(1875671072))

            ' Unlike the other branch, the goal value written here comes from
            ' StringResources.ButtonCaptions rather than ResourceStrings.
            Select Case cboGoal.SelectedItem.ToString()
                Case ResourceStrings.GetString(1875669539)
                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionThree, iniPath)
                Case ResourceStrings.GetString(1875669631)
                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionOne, iniPath)
                Case ResourceStrings.GetString(1875669520)
                    IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message24, StringResources.ButtonCaptions.CaptionTwo, iniPath)
            End Select

            Dim entries() As WeightEntry = {New WeightEntry(Now, CSng(numWeight.Value))}
            Dim records = New List(Of WeightEntry)(entries)
            MeasurementFile.SaveRecords(records, dataFolder & ResourceStrings.GetString(1875671087))

            Dim succ As DialogResult = MessageBox.Show(ResourceStrings.GetString(1875671100), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            If succ = DialogResult.OK Then
                Utilities.OpenWebsiteAndExit()
            End If

        End If


    End Sub

    ''' <summary>
    ''' Checks the sex selection and the name before leaving the profile page. The name must not
    ''' equal a fixed resource string and must be at least two characters long.
    ''' </summary>
    Public Sub OnValidateAndNext(ByVal sender As Object, ByVal e As EventArgs)
        'Cette procédure passe à la page suivante, tout en vérifiant au préalable les données entrées par
        'l'utilisateur.


        If cboSex.SelectedItem Is Nothing Then
            MessageBox.Show(ResourceStrings.GetString(1875671946), ResourceStrings.GetString(1875672639), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        If txtName.Text.Equals(ResourceStrings.GetString(1875671982)) Then
            MessageBox.Show(ResourceStrings.GetString(1875671996), ResourceStrings.GetString(1875672639), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        If txtName.TextLength < 2 Then
            MessageBox.Show(ResourceStrings.GetString(1875671934), ResourceStrings.GetString(1875672639), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If


        ' The target is reset to the current weight every time the profile page is validated, so a
        ' target typed earlier is lost after going back. numTargetWeight's maximum is raised to
        ' numWeight's when needed; assigning a NumericUpDown value outside its range throws
        ' ArgumentOutOfRangeException.
        numTargetWeight.Maximum = Math.Max(numTargetWeight.Maximum, numWeight.Maximum)
        ' Raising the maximum first lets this assignment succeed even when the weight range was
        ' widened by OnImperialSelected.
        numTargetWeight.Value = numWeight.Value

        tabControl.SelectTab(2)

    End Sub

    Public Sub OnGoToStart(ByVal sender As Object, ByVal e As EventArgs)
        tabControl.SelectTab(0)
    End Sub

    ''' <summary>
    ''' Maps each of the slider's five positions to its description text. Any other value leaves the
    ''' label unchanged.
    ''' </summary>
    Public Sub OnScaleScroll(ByVal sender As Object, ByVal e As EventArgs)
        Select Case trkActivity.Value
            Case 0
                lblActivityDescription.Text = ResourceStrings.GetString(1875672459)
            Case 1
                lblActivityDescription.Text = ResourceStrings.GetString(1875671869)
            Case 2
                lblActivityDescription.Text = ResourceStrings.GetString(1875671667)
            Case 3
                lblActivityDescription.Text = ResourceStrings.GetString(1875641736)
            Case 4
                lblActivityDescription.Text = ResourceStrings.GetString(1875641629)
        End Select
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message) 'FIX BUG TRANSPARENCY WHEN COMING BACK FROM MENU RESTORE/MAXIMIZE
        ' The base handler runs first, so the repaint below happens after the system has restored
        ' or maximised the window.
        MyBase.WndProc(m)
        Const WM_SYSCOMMAND As Integer = &H112
        Const SC_RESTORE As Integer = &HF120
        Const SC_MAXIMIZE As Integer = &HF030

        If m.Msg = WM_SYSCOMMAND Then
            ' The low four bits of wParam in WM_SYSCOMMAND are used internally by the system, so
            ' they are masked off before comparing the command.
            Dim command As Integer = m.WParam.ToInt32 And &HFFF0

            If command = SC_MAXIMIZE OrElse command = SC_RESTORE Then
                Me.Refresh()
                Me.Invalidate()
            End If
        End If

    End Sub

#Region "Form's Settings"
    ''' <summary>
    ''' Two extended-style bits are ORed into the base parameters. They apply every time the window
    ''' handle is created.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim formParams As CreateParams = MyBase.CreateParams
            formParams.ExStyle = formParams.ExStyle Or 33554432
            formParams.ExStyle = formParams.ExStyle Or 524288
            Return formParams
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Only lets the user continue when the three percentages add up to exactly 100. The summary
    ''' label is rebuilt from the current values each time.
    ''' </summary>
    Public Sub OnDistributionNext(ByVal sender As Object, ByVal e As EventArgs)

        'si ce message n'est pas là, alors on pourrait rentrer des pourcentages infinis si on veut donc c'est
        'une sorte de sécurité.

        If numProteinPercent.Value + numCarbPercent.Value + numFatPercent.Value <> 100 Then
            MessageBox.Show(ResourceStrings.GetString(1875641475), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        Else
            lblDistributionSummary.Text = ResourceStrings.GetString(1875641428) & numProteinPercent.Value & ResourceStrings.GetString(1875641355) & numCarbPercent.Value & ResourceStrings.GetString(1875641369) & numFatPercent.Value & ResourceStrings.GetString(1875665452)
            tabControl.SelectTab(3)
        End If


    End Sub

    Public Sub OnGoBackToDistribution(ByVal sender As Object, ByVal e As EventArgs)
        tabControl.SelectTab(2)

    End Sub

    ''' <summary>
    ''' Rebuilds the whole three-slice list from the current percentage boxes and hands it to the
    ''' chart on every call. That is why every percentage and style handler calls it.
    ''' </summary>
    Private Sub UpdatePieChart() 'sub utilisée pour le dessin du diagramme
        Dim data As New List(Of Composants.PieData)()
        data.Add(New Composants.PieData(ResourceStrings.GetString(1875664014), Convert.ToSingle(numProteinPercent.Value), StringResources.StatusBrushes.BlueBrush))
        data.Add(New Composants.PieData(ResourceStrings.GetString(1875661390), Convert.ToSingle(numCarbPercent.Value), StringResources.StatusBrushes.YellowBrush))
        data.Add(New Composants.PieData(ResourceStrings.GetString(1875664022), Convert.ToSingle(numFatPercent.Value), StringResources.StatusBrushes.GreenBrush))
        pieChart.SetList(data)
    End Sub

    Public Sub OnPercentAChanged(ByVal sender As Object, ByVal e As EventArgs)
        UpdatePieChart()
    End Sub

    Public Sub OnPercentBChanged(ByVal sender As Object, ByVal e As EventArgs)
        UpdatePieChart()
    End Sub

    Public Sub OnPercentCChanged(ByVal sender As Object, ByVal e As EventArgs)
        UpdatePieChart()
    End Sub

    Public Sub OnStyleChanged(ByVal sender As Object, ByVal e As EventArgs)
        UpdatePieChart()
    End Sub

    Public Sub OnWeightKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' The numeric keypad's decimal key is swallowed and a fixed resource string is sent in its
        ' place. The same substitution is used in OnAgeKeyDown and OnRateKeyDown.
        If e.KeyCode = Keys.Decimal Then
            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True
        End If
    End Sub

    Public Sub OnAgeKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Decimal Then
            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True
        End If
    End Sub

    Public Sub OnMetricSelected(ByVal sender As Object, ByVal e As EventArgs)
        ' The radio buttons have AutoCheck off, so these handlers set both states by hand and
        ' convert the displayed value to the new unit. The unit in force is read from the other
        ' radio (Mono toggles the clicked one before Click): clicking it again converts nothing.
        If Not rbPounds.Checked Then rbKilograms.Checked = True : Exit Sub
        rbKilograms.Checked = True
        rbPounds.Checked = False
        lblWeightUnit.Text = ResourceStrings.GetString(1875665817)

        ' The converted value is clamped to the new 30–300 range before it is assigned, because an
        ' out-of-range Value throws. For example, 20 lb converts to about 9.07 kg and becomes 30.
        Dim val As Single = Utilities.PoundsToKilograms(CSng(numWeight.Value))
        numWeight.Minimum = 30
        numWeight.Maximum = 300


        If val > numWeight.Maximum Then
            val = numWeight.Maximum
        End If

        If val < numWeight.Minimum Then
            val = numWeight.Minimum
        End If

        numWeight.Value = CDec(val)

    End Sub

    Public Sub OnImperialSelected(ByVal sender As Object, ByVal e As EventArgs)
        If Not rbKilograms.Checked Then rbPounds.Checked = True : Exit Sub
        rbKilograms.Checked = False
        rbPounds.Checked = True
        lblWeightUnit.Text = ResourceStrings.GetString(1875658525)

        ' The pound range is 30–600. For example, 250 kg converts to about 551 lb and fits; values
        ' outside the range are clamped the same way.
        Dim val As Single = Utilities.KilogramsToPounds(CSng(numWeight.Value))
        numWeight.Minimum = 30
        numWeight.Maximum = 600

        If val > numWeight.Maximum Then
            val = numWeight.Maximum
        End If

        If val < numWeight.Minimum Then
            val = numWeight.Minimum
        End If

        numWeight.Value = CDec(val)
    End Sub

    Public Sub OnMonthsSelected(ByVal sender As Object, ByVal e As EventArgs)
        ' Switches height to whole centimetres with a 120–300 range. Changing Minimum can push the
        ' current value up for a moment, but the clamped converted value overwrites it straight
        ' away.
        If Not rbHeightFeet.Checked Then rbHeightCm.Checked = True : Exit Sub
        rbHeightCm.Checked = True
        rbHeightFeet.Checked = False

        ' The feet value is converted from its text before the range changes, so it is read while
        ' it still has two decimals.
        Dim val As Integer = Utilities.FeetInchesToCentimeters(CStr(numHeight.Value))

        numHeight.DecimalPlaces = 0
        numHeight.Increment = 1
        numHeight.Minimum = 120
        numHeight.Maximum = 300

        If val > numHeight.Maximum Then
            val = CInt(numHeight.Maximum)
        End If

        If val < numHeight.Minimum Then
            val = CInt(numHeight.Minimum)
        End If

        numHeight.Value = val

    End Sub

    Public Sub OnYearsSelected(ByVal sender As Object, ByVal e As EventArgs)
        ' Switches height to two decimals with a 4–9 range, after converting the centimetre value.
        ' The result is clamped the same way before it is assigned.
        If Not rbHeightCm.Checked Then rbHeightFeet.Checked = True : Exit Sub
        rbHeightCm.Checked = False
        rbHeightFeet.Checked = True

        Dim decVal As Decimal = Utilities.CentimetersToFeetInches(CInt(numHeight.Value))

        numHeight.DecimalPlaces = 2
        numHeight.Increment = 0.01D
        numHeight.Minimum = 4
        numHeight.Maximum = 9

        If decVal > numHeight.Maximum Then
            decVal = numHeight.Maximum
        End If

        If decVal < numHeight.Minimum Then
            decVal = numHeight.Minimum
        End If

        numHeight.Value = decVal

    End Sub

    Public Sub OnRateKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Decimal Then
            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the informational dialog of the Muscu kind, just as OnShowHelpTopic opens the Objectif
    ''' kind.
    ''' </summary>
    Public Sub OnHelpIconClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim info As New MessageDialog(MessageDialog.DialogKind.Muscu)
        info.ShowDialog()
    End Sub
End Class
