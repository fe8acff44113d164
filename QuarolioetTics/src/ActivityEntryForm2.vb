Imports System.IO
Imports System.Xml
''' <summary>
''' Classe permettant de gérer l'ajout de calories à la base de données et devant être ajoutées à l'historique.
''' </summary>
Friend NotInheritable Class ActivityEntryForm2

    ''' <summary>
    ''' La valeur calorifique approximative dépendant d'une quantité simple (1 -> 30).
    ''' </summary>
    Private cal_Q_Approx As Single = 0

    ''' <summary>
    ''' L'unitée de calorie de l'utilisateur.
    ''' </summary>
    Private unite_cal As Single = 1

    ''' <summary>
    ''' Document XML des activités.
    ''' </summary>
    Private base_Calories As XmlDocument = Nothing

    ''' <summary>
    ''' Document XML du bol alimentaire.
    ''' </summary>
    Private base_Historique As XmlDocument = Nothing

    ''' <summary>
    ''' Gère la touche Entrée du formulaire.
    ''' </summary>
    Private manage_ As EnterKeyListener = New EnterKeyListener()

    Public Sub New(ByVal base_Historique As XmlDocument, ByVal base_Calories As XmlDocument)

        InitializeComponent() ' Initialiser
        Dim quantité As String = Nothing ' Variable pour stocker l'unite de quantité du client.
        IniFile.ReadIniValue(ResourcesNames.unite_cal, StringResources.MessageStrings.Message02, String.Empty, quantité, AppPaths.ApplicationFolder & Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ConfigClient.extenFich) ' Récupérer l'unite de quantité
        ' An empty value keeps the default unit; non-numeric text makes this conversion throw.
        ' unite_cal divides every displayed value, so it must be set before 321.
        If Not String.IsNullOrEmpty(quantité) Then unite_cal = CType(quantité, Single)
        Me.base_Historique = base_Historique
        Me.base_Calories = base_Calories
        AfficheractCal_Q_Approx()
        ' Without the licence, the whole scheduling group stays disabled.
        If HardwareIdentity.IsLicenseValid() Then gb_Heure.Enabled = True : lbl_Heure.Visible = False

    End Sub

    Public Sub ShowHelp(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim help_Form As New MessageDialog(MessageDialog.DialogKind.Quantite) : help_Form.ShowDialog() ' Afficher l'aide.

    End Sub

    ''' <summary>
    ''' Evènement permettant d'ajouter une calorie.
    ''' </summary>
    Public Sub SaveEntry(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Only an exactly empty name is refused. Spaces pass.
        If txt_Aliment.Text.Equals(String.Empty) Then
            MessageBox.Show(AjouterAliment_Prog.ALIMENTVIDE, _
                            Variables.titreMsg, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) ' Vérifier qu'il y a aucune erreur
            Return
        End If

        If chk_Repas.Checked Then

            Dim aliment_To_Add As DiaryEntry = New DiaryEntry() ' Aliment à ajouter

            aliment_To_Add.Name = txt_Aliment.Text ' Ajouter le nom spécifié
            aliment_To_Add.Kind = String.Empty ' Aucune images

            ' Vérifier l'unite de quantité du client.
            If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
                ' For the pound unit the value is scaled by the pound value of one kilogram, then
                ' rounded to one decimal.
                aliment_To_Add.Calories = Math.Round(((cal_Q_Approx / unite_cal) * Utilities.KilogramsToPounds(1)), 1) ' Si le client utilise les livres, appliquer le facteur de conversion en kg.
            Else
                aliment_To_Add.Calories = Math.Round((cal_Q_Approx / unite_cal), 1)
            End If
            Dim aliment_Exist As Boolean = False ' Vérifier si déjà inclus dans la liste.

            ' Names are compared exactly, case included. A match updates the existing list item,
            ' so the list gets no duplicate.
            For Each aliment_Actual As DiaryEntry In MainForm2.WeightList().Items

                If (aliment_Actual.Name.Equals(txt_Aliment.Text)) Then

                    FoodDataStore.RemoveDiaryEntry(aliment_To_Add) ' Supprimer l'ancienne entrée
                    aliment_Actual.Calories = aliment_To_Add.Calories
                    aliment_Exist = True
                    Exit For

                End If

            Next

            FoodDataStore.AddDiaryEntryToFile(aliment_To_Add) ' Ajouter.

            ' The file always receives the entry. The list gains one only when no name matched.
            If Not aliment_Exist Then
                MainForm2.WeightList().Items.Add(aliment_To_Add)
            End If

        End If


        ' chk_Activer sits inside gb_Heure, which is enabled only with a valid licence, so only
        ' that case reaches this branch.
        If chk_Activer.Checked Then ' Vérifier que l'heure ou la date est activée

            ' An index of -1 would give a step of zero, and the loop would never advance.
            If cb_Heure.SelectedIndex < 0 Then
                MessageBox.Show("Heure non spécifiée !", _
                                    Variables.titreMsg, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Return
            End If

            ' Différence en jours entre la date courante et la date choisie
            Dim differenceJour As Integer = DateDiff(DateInterval.Day, _
                     CDate(MainForm2.CurrentDate), dtp_Date.Value.Date, FirstDayOfWeek.Sunday)
            ' Today and earlier dates are refused. Any meal from the block above is already saved,
            ' so returning here keeps it but logs no portion.
            If differenceJour < 1 Then ' Si plus petit qu'un jour ne rien ajouter à l'historique.
                MessageBox.Show("Le délai minimum est d'un jour ! Vérifiez la date choisie !", _
                                    Variables.titreMsg, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Return
            End If
            ' The step is the chosen list index plus one: "Minuit" repeats every day, index 2
            ' every third day. Day 0, the current date, is always included. For example, 7 days
            ' with a step of 3 writes days 0, 3 and 6.
            For differenceCT As Integer = 0 To differenceJour Step cb_Heure.SelectedIndex + 1

                Dim dateTest As Date = CDate(MainForm2.CurrentDate).AddDays(differenceCT) ' Ajouter la différence de jours à la date courante.

                ' Both day entries must exist before getXmlCalorie reads the day at 405.
                ActivityXmlStorage.EnsureDayEntryInMemory(dateTest.ToShortDateString, base_Calories) ' Créer l'entrée d'activités du jour s'il n'existe pas.

                DietXmlStore.xmlMettreValeurParDefaut(dateTest.ToShortDateString, base_Historique) ' Créer l'entrée d'historique du jour s'il n'existe pas.

                Dim nb_Q_A As Integer = num_Gramme.Value ' Quantité.
                Dim calorie As DisplayMetrics = DietXmlStore.xmlTraverser(base_Historique, dateTest) ' Récupère les calories se trouvant dans la quantité 1.

                ' Each value is scaled by the product weight over calorie.CalorieGoal and rounded to two
                ' decimals. For example, with ProteinGoal 50, CalorieGoal 100 and 200 g, G_A is 100.
                Dim G_A As Single = Utilities.RoundDoubleTo(nb_Q_A * calorie.ProteinGoal / calorie.CalorieGoal, 2) ' Calcule de la valeur calorifique du produit apr rapport à la quantitée.
                Dim I_A As Single = Utilities.RoundDoubleTo(nb_Q_A * calorie.CarbohydrateGoal / calorie.CalorieGoal, 2) ' Calcule de la valeur calorifique du produit apr rapport à la quantitée.
                Dim Pr_A As Single = Utilities.RoundDoubleTo(nb_Q_A * calorie.LipidGoal / calorie.CalorieGoal, 2) ' Calcule de la valeur calorifique du produit apr rapport à la quantitée.

                Dim aliment_Ajoute As ActivityRecord = _
                        New ActivityRecord(txt_Aliment.Text, _
                                    num_Quantité.Value, _
                                    nb_Q_A, _
                                    G_A, I_A, _
                                    Pr_A, _
                                    dateTest)

                ' Only the current day goes into the in-memory list. Later days are written to the
                ' documents only.
                If dateTest.ToShortDateString.Equals(MainForm2.CurrentDate) Then ' Si la date correspond à la date courante, ajouter l'aliment à la liste.
                    MainForm2.ActivityController.addActivitePratiquee(aliment_Ajoute)
                End If

                ActivityXmlStorage.ApplyActivityTotals(aliment_Ajoute, dateTest.ToShortDateString, base_Historique, False) ' Ajouter à l'historique
                ActivityXmlStorage.AddActivityEntry(aliment_Ajoute, dateTest.ToShortDateString, base_Calories)

                ' Date.Now includes the time of day, so the current date, at midnight, usually
                ' passes and future days are skipped.
                If dateTest < Date.Now Then
                    DataSync.Synchronize(base_Historique, base_Calories)
                End If

            Next
            ' Both documents are saved once, after every day has been written.
            base_Historique.Save(MainForm2.CurrentUser.cheminBolXml.ToString)
            base_Calories.Save(MainForm2.CurrentUser.cheminActiviteXml)
        Else

            Dim nb_Q_A As Integer = num_Gramme.Value ' Quantité.
            Dim calorie As DisplayMetrics = DietXmlStore.xmlTraverser(base_Historique, MainForm2.CurrentDate) ' Récupère les calories se trouvant dans la quantité 1.

            Dim G_A As Single = Utilities.RoundDoubleTo(nb_Q_A * calorie.ProteinGoal / calorie.CalorieGoal, 2) ' Calcule de la valeur calorifique du produit apr rapport à la quantitée.
            Dim I_A As Single = Utilities.RoundDoubleTo(nb_Q_A * calorie.CarbohydrateGoal / calorie.CalorieGoal, 2) ' Calcule de la valeur calorifique du produit apr rapport à la quantitée.
            Dim Pr_A As Single = Utilities.RoundDoubleTo(nb_Q_A * calorie.LipidGoal / calorie.CalorieGoal, 2) ' Calcule de la valeur calorifique du produit apr rapport à la quantitée.

            Dim aliment_Ajoute As ActivityRecord = _
                    New ActivityRecord(txt_Aliment.Text, _
                                num_Quantité.Value, _
                                nb_Q_A, _
                                G_A, I_A, _
                                Pr_A, _
                                MainForm2.CurrentDate)

            MainForm2.ActivityController.addActivitePratiquee(aliment_Ajoute) ' Ajouter l'aliment à la liste.

            ActivityXmlStorage.ApplyActivityTotals(aliment_Ajoute, MainForm2.CurrentDate, base_Historique, False) ' Ajouter à l'historique
            ActivityXmlStorage.AddActivityEntry(aliment_Ajoute, MainForm2.CurrentDate, base_Calories)

            If CDate(MainForm2.CurrentDate) < Date.Now Then
                DataSync.Synchronize(base_Historique, base_Calories)
            End If

            base_Historique.Save(MainForm2.CurrentUser.cheminBolXml.ToString)
            base_Calories.Save(MainForm2.CurrentUser.cheminActiviteXml)
        End If

        ' This is reached only when no check above returned, so a refused entry keeps the form
        ' open.
        Me.Close()
    End Sub
    Public Sub OnItemCodeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AfficheractCal_Q_Approx()

    End Sub

    Public Sub OnAmountChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        AfficheractCal_Q_Approx()

    End Sub
    Public Sub OnAmountKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        AfficheractCal_Q_Approx()
    End Sub
    Public Sub OnItemCodeKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        AfficheractCal_Q_Approx()
    End Sub
    Private Sub AfficheractCal_Q_Approx()
        ' Worked example with the defaults: 30 × 100 g / 30 = 100, shown as 100 when unite_cal is
        ' 1. num_Quantité has a minimum of 1, so this never divides by zero.
        cal_Q_Approx = 30 * num_Gramme.Value / num_Quantité.Value
        lbl_Calorie.Text = Math.Round(cal_Q_Approx / unite_cal, 1)
    End Sub

    Public Sub OnScheduleCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chk_Activer.Checked Then
            lbl_Date.Enabled = True
            cb_Heure.Enabled = True
            dtp_Date.Enabled = True
        Else
            lbl_Date.Enabled = False
            cb_Heure.Enabled = False
            dtp_Date.Enabled = False
        End If
    End Sub

    Public Sub OnProCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Unticks the meal option when the licence is not valid.
        If chk_Repas.Checked AndAlso Not HardwareIdentity.IsLicenseValid() Then MessageBox.Show("Non disponible dans cette version !", Variables.titreMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) : chk_Repas.Checked = False
    End Sub

    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        manage_.HookKeyDown(Me) ' Ajouter le form
        manage_.SetKeyTarget(btn_Ajouter)
        manage_.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf SaveEntry))
    End Sub
End Class
