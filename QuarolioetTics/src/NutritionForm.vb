''' <summary>
''' Shows the day's totals per meal heading from MainForm2.NoteTree on four tabs, and compares
''' intake with the profile's goals in the chosen view mode.
''' </summary>
Friend NotInheritable Class NutritionForm
    ' Déclaration des variables globales
    Dim MacroNutriment_Pie As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(0, 149, 212))
    ''' <summary>
    ''' Each brush has the BackColor of one legend panel on the nutrient tabs. The one above matches
    ''' the Minimum row, this one A Couvrir, then Eaten, Objectif and Apport, and Eaten_Pie matches
    ''' the Tan Incidence row. Changing a colour here without its panel breaks the match between
    ''' slice and legend.
    ''' </summary>
    Dim Glucide_Pie As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(255, 255, 157))
    Dim Proteine_Pie As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(255, 181, 78))
    Dim Lipide_Pie As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(235, 110, 110))
    Dim EndOfDayVitamine_Pie As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(66, 178, 66))
    Dim Eaten_Pie As New System.Drawing.SolidBrush(System.Drawing.Color.Tan)
    Dim nomProfil As String
    ''' <summary>
    ''' One instance lives as long as the form and is handed to every SelectionForm. Its Choice
    ''' picks the view mode on each reload.
    ''' </summary>
    Dim myParamètre As New SelectionForm.SelectionState
    Private myXmlDoc As System.Xml.XmlDocument

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Sub New
    ' PURPOSE:     Initialise la page pour un profil
    ' PARAMETERS:  ByVal e As String
    '              ByVal xmlDoc As System.Xml.XmlDocument
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub New(ByVal e As String, ByVal xmlDoc As System.Xml.XmlDocument)
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Kept for the title; the goals are read for the day the main window shows.
        Me.nomProfil = e

        ' Init du titre de la page
        Me.Text = "Main - Profil : " & e

        ' Mémorise le document XML du profil
        Me.myXmlDoc = xmlDoc
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub ObjectifCalorie_Load(ByVal sender As System.Object, _
    '               ByVal e As System.EventArgs)
    ' PURPOSE:     Charge la page au démarrage
    ' PARAMETERS:  System.Object sender
    '              System.EventArgs e
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub ObjectifCalorie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Si la licence n'est pas valide
        If Not HardwareIdentity.IsLicenseValid() Then
            ' Returns before any figure is computed, so every label keeps its designer placeholder
            ' text.
            MessageBox.Show("Sélectionnez un profil.", "Anomalie", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return
        End If

        ' Charge la page
        RefreshNutrition(SelectionForm.ViewMode.Percentage)
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub RefreshNutrition(ByVal m As SelectionForm.ViewMode)
    ' PURPOSE:     Calcule et affiche la consommation du jour
    ' PARAMETERS:  ByVal m As SelectionForm.ViewMode
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub RefreshNutrition(ByVal m As SelectionForm.ViewMode)
        ' Déclaration des variables locales
        Dim tata As New NutrientTotals
        ' tata, titi, toto and tutu each keep six meal sums for one lookup: tata from
        ' GetCalorie, titi from GetProtide, toto from GetGlucide, tutu from GetLipide.
        Dim titi As New NutrientTotals
        Dim toto As New NutrientTotals
        Dim tutu As New NutrientTotals
        Dim cendre As Single = 0
        Dim vitamine As Single = 0
        Dim eau As Single = 0
        Dim fibre As Single = 0
        Dim btotalProtide1 As Integer
        Dim btotalGlucide1 As Integer
        Dim btotalLipide1 As Integer
        Dim totalCalorie As Single
        Dim totalProtide As Single
        Dim totalGlucide As Single
        Dim totalLipide As Single
        Dim ProtideCalorie As Single

        ' Pour chaque repas du jour
        For Each myNode1 As TreeNode In CType(MainForm2.NoteTree(), TreeView).Nodes
            ' Pour chaque aliment du repas
            For Each myNode2 As TreeNode In myNode1.Nodes
                ' Each food node is looked up by its text four times, once per total. A food
                ' listed twice in a meal is counted twice.
                cendre = EntryFactory.GetCalorie(myNode2.Text)
                vitamine = EntryFactory.GetProtide(myNode2.Text)
                eau = EntryFactory.GetGlucide(myNode2.Text)
                fibre = EntryFactory.GetLipide(myNode2.Text)
                ' Meal headings are compared exactly and case-sensitively. A top-level node with
                ' any other text still goes through the four lookups, but its values are added to
                ' nothing.
                If myNode1.Text.Equals(StringResources.LabelStrings.LabelOne) Then
                    tata._firstAmount += cendre
                    titi._firstAmount += vitamine
                    toto._firstAmount += eau
                    tutu._firstAmount += fibre
                ElseIf myNode1.Text.Equals(StringResources.LabelStrings.LabelTwo) Then
                    tata._secondAmount += cendre
                    titi._secondAmount += vitamine
                    toto._secondAmount += eau
                    tutu._secondAmount += fibre
                ElseIf myNode1.Text.Equals(StringResources.LabelStrings.LabelThree) Then
                    tata._thirdAmount += cendre
                    titi._thirdAmount += vitamine
                    toto._thirdAmount += eau
                    tutu._thirdAmount += fibre
                ElseIf myNode1.Text.Equals(StringResources.LabelStrings.LabelFour) Then
                    tata._fourthAmount += cendre
                    titi._fourthAmount += vitamine
                    toto._fourthAmount += eau
                    tutu._fourthAmount += fibre
                ElseIf myNode1.Text.Equals(StringResources.LabelStrings.LabelFive) Then
                    tata._fifthAmount += cendre
                    titi._fifthAmount += vitamine
                    toto._fifthAmount += eau
                    tutu._fifthAmount += fibre
                ElseIf myNode1.Text.Equals(StringResources.LabelStrings.LabelSix) Then
                    tata._sixthAmount += cendre
                    titi._sixthAmount += vitamine
                    toto._sixthAmount += eau
                    tutu._sixthAmount += fibre
                End If
            Next
        Next

        ' The sum of the six meals is the denominator of every percentage below. When it is 0 the
        ' whole block is skipped, and the labels and PieData13 keep the text and slices they
        ' already had.
        totalCalorie = tata._firstAmount + tata._secondAmount + tata._thirdAmount + tata._fourthAmount + tata._fifthAmount + tata._sixthAmount
        'Si la somme !=0
        If totalCalorie <> 0 Then
            ' The rows go top to bottom as Minimum, A Couvrir, Eaten, Objectif, Apport, Incidence.
            ' The percentage is the meal's share of the six-meal sum, e.g. 30 of 120 gives 25 %.
            Label39.Text = CStr(Utilities.RoundTo(tata._firstAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tata._firstAmount / totalCalorie * 100, 2)) & " %)"
            Label47.Text = CStr(Utilities.RoundTo(tata._secondAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tata._secondAmount / totalCalorie * 100, 2)) & " %)"
            Label45.Text = CStr(Utilities.RoundTo(tata._thirdAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tata._thirdAmount / totalCalorie * 100, 2)) & " %)"
            Label43.Text = CStr(Utilities.RoundTo(tata._fourthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tata._fourthAmount / totalCalorie * 100, 2)) & " %)"
            Label41.Text = CStr(Utilities.RoundTo(tata._fifthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tata._fifthAmount / totalCalorie * 100, 2)) & " %)"
            Label35.Text = CStr(Utilities.RoundTo(tata._sixthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tata._sixthAmount / totalCalorie * 100, 2)) & " %)"

            ' Slices must stay in the six-meal order so that each one takes the colour of its
            ' legend panel.
            Dim data As New List(Of Composants.PieData)
            data.Add(New Composants.PieData(String.Empty, tata._firstAmount, Me.MacroNutriment_Pie))
            data.Add(New Composants.PieData(String.Empty, tata._secondAmount, Me.Glucide_Pie))
            data.Add(New Composants.PieData(String.Empty, tata._thirdAmount, Me.Proteine_Pie))
            data.Add(New Composants.PieData(String.Empty, tata._fourthAmount, Me.Lipide_Pie))
            data.Add(New Composants.PieData(String.Empty, tata._fifthAmount, Me.EndOfDayVitamine_Pie))
            data.Add(New Composants.PieData(String.Empty, tata._sixthAmount, Me.Eaten_Pie))
            PieData13.SetList(data)
        End If

        ' This second total fills the rows of TabPage3 and its chart PieData8.
        totalProtide = titi._firstAmount + titi._secondAmount + titi._thirdAmount + titi._fourthAmount + titi._fifthAmount + titi._sixthAmount
        'Si la somme !=0
        If totalProtide <> 0 Then
            Label18.Text = CStr(Utilities.RoundTo(titi._firstAmount, 2)) & " g (" & CStr(Utilities.RoundTo(titi._firstAmount / totalProtide * 100, 2)) & " %)"
            Label20.Text = CStr(Utilities.RoundTo(titi._secondAmount, 2)) & " g (" & CStr(Utilities.RoundTo(titi._secondAmount / totalProtide * 100, 2)) & " %)"
            Label21.Text = CStr(Utilities.RoundTo(titi._thirdAmount, 2)) & " g (" & CStr(Utilities.RoundTo(titi._thirdAmount / totalProtide * 100, 2)) & " %)"
            Label22.Text = CStr(Utilities.RoundTo(titi._fourthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(titi._fourthAmount / totalProtide * 100, 2)) & " %)"
            Label36.Text = CStr(Utilities.RoundTo(titi._fifthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(titi._fifthAmount / totalProtide * 100, 2)) & " %)"
            Label33.Text = CStr(Utilities.RoundTo(titi._sixthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(titi._sixthAmount / totalProtide * 100, 2)) & " %)"

            Dim data As New List(Of Composants.PieData)
            data.Add(New Composants.PieData(String.Empty, titi._firstAmount, Me.MacroNutriment_Pie))
            data.Add(New Composants.PieData(String.Empty, titi._secondAmount, Me.Glucide_Pie))
            data.Add(New Composants.PieData(String.Empty, titi._thirdAmount, Me.Proteine_Pie))
            data.Add(New Composants.PieData(String.Empty, titi._fourthAmount, Me.Lipide_Pie))
            data.Add(New Composants.PieData(String.Empty, titi._fifthAmount, Me.EndOfDayVitamine_Pie))
            data.Add(New Composants.PieData(String.Empty, titi._sixthAmount, Me.Eaten_Pie))
            PieData8.SetList(data)
        End If

        ' This third total fills the rows of TabPage4 and its chart PieData14.
        totalGlucide = toto._firstAmount + toto._secondAmount + toto._thirdAmount + toto._fourthAmount + toto._fifthAmount + toto._sixthAmount
        'Si la somme !=0
        If totalGlucide <> 0 Then
            Label56.Text = CStr(Utilities.RoundTo(toto._firstAmount, 2)) & " g (" & CStr(Utilities.RoundTo(toto._firstAmount / totalGlucide * 100, 2)) & " %)"
            Label68.Text = CStr(Utilities.RoundTo(toto._secondAmount, 2)) & " g (" & CStr(Utilities.RoundTo(toto._secondAmount / totalGlucide * 100, 2)) & " %)"
            Label64.Text = CStr(Utilities.RoundTo(toto._thirdAmount, 2)) & " g (" & CStr(Utilities.RoundTo(toto._thirdAmount / totalGlucide * 100, 2)) & " %)"
            Label63.Text = CStr(Utilities.RoundTo(toto._fourthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(toto._fourthAmount / totalGlucide * 100, 2)) & " %)"
            Label30003.Text = CStr(Utilities.RoundTo(toto._fifthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(toto._fifthAmount / totalGlucide * 100, 2)) & " %)"
            Label60.Text = CStr(Utilities.RoundTo(toto._sixthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(toto._sixthAmount / totalGlucide * 100, 2)) & " %)"

            Dim data As New List(Of Composants.PieData)
            data.Add(New Composants.PieData(String.Empty, toto._firstAmount, Me.MacroNutriment_Pie))
            data.Add(New Composants.PieData(String.Empty, toto._secondAmount, Me.Glucide_Pie))
            data.Add(New Composants.PieData(String.Empty, toto._thirdAmount, Me.Proteine_Pie))
            data.Add(New Composants.PieData(String.Empty, toto._fourthAmount, Me.Lipide_Pie))
            data.Add(New Composants.PieData(String.Empty, toto._fifthAmount, Me.EndOfDayVitamine_Pie))
            data.Add(New Composants.PieData(String.Empty, toto._sixthAmount, Me.Eaten_Pie))
            PieData14.SetList(data)
        End If

        ' This fourth total fills the rows of TabPage2 and its chart Pie1.
        totalLipide = tutu._firstAmount + tutu._secondAmount + tutu._thirdAmount + tutu._fourthAmount + tutu._fifthAmount + tutu._sixthAmount
        'Si la somme !=0
        If totalLipide <> 0 Then
            Label62.Text = CStr(Utilities.RoundTo(tutu._firstAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tutu._firstAmount / totalLipide * 100, 2)) & " %)"
            Label80.Text = CStr(Utilities.RoundTo(tutu._secondAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tutu._secondAmount / totalLipide * 100, 2)) & " %)"
            Label84.Text = CStr(Utilities.RoundTo(tutu._thirdAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tutu._thirdAmount / totalLipide * 100, 2)) & " %)"
            Label82.Text = CStr(Utilities.RoundTo(tutu._fourthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tutu._fourthAmount / totalLipide * 100, 2)) & " %)"
            Label79.Text = CStr(Utilities.RoundTo(tutu._fifthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tutu._fifthAmount / totalLipide * 100, 2)) & " %)"
            Label86.Text = CStr(Utilities.RoundTo(tutu._sixthAmount, 2)) & " g (" & CStr(Utilities.RoundTo(tutu._sixthAmount / totalLipide * 100, 2)) & " %)"

            Dim data As New List(Of Composants.PieData)
            data.Add(New Composants.PieData(String.Empty, tutu._firstAmount, Me.MacroNutriment_Pie))
            data.Add(New Composants.PieData(String.Empty, tutu._secondAmount, Me.Glucide_Pie))
            data.Add(New Composants.PieData(String.Empty, tutu._thirdAmount, Me.Proteine_Pie))
            data.Add(New Composants.PieData(String.Empty, tutu._fourthAmount, Me.Lipide_Pie))
            data.Add(New Composants.PieData(String.Empty, tutu._fifthAmount, Me.EndOfDayVitamine_Pie))
            data.Add(New Composants.PieData(String.Empty, tutu._sixthAmount, Me.Eaten_Pie))
            Pie1.SetList(data)
        End If

        ' Cherche la valeur de l'objectif
        Dim metrics As DisplayMetrics = DietXmlStore.xmlTraverser(myXmlDoc, MainForm2.CurrentDate)
        ' The goal figures come from these DisplayMetrics fields. CaloriesLeft, ProteinsLeft, CarbohydratesLeft and
        ' LipidsLeft are subtracted from them in the calorie split.
        Dim ObjpCalorie As Integer = metrics.CalorieGoal
        Dim ObjpProtide As Integer = metrics.ProteinGoal
        Dim ObjpGlucide As Integer = metrics.CarbohydrateGoal
        Dim ObjpLipide As Integer = metrics.LipidGoal
        ' Kcal per gram of 4, 4 and 9. E.g. 50, 200 and 60 give 200 + 800 + 540 = 1540.
        ProtideCalorie = totalProtide * 4 + totalGlucide * 4 + totalLipide * 9

        ' Si le choix est pourcentage
        If m = SelectionForm.ViewMode.Percentage Then
            Dim xNew_pc As Single
            Dim xNew_pp As Single
            Dim xNew_pg As Single
            'Si la somme !=0
            If ProtideCalorie <> 0 Then
                ' With the example above: 200 / 1540 gives 12.99 %, 800 / 1540 gives 51.95 % and
                ' 540 / 1540 gives 35.06 %.
                xNew_pc = totalProtide * 4 / ProtideCalorie * 100
                xNew_pp = totalGlucide * 4 / ProtideCalorie * 100
                xNew_pg = totalLipide * 9 / ProtideCalorie * 100
            Else
                xNew_pc = 0
                xNew_pp = 0
                xNew_pg = 0
            End If
            Label_F2.Text = CStr(Utilities.RoundTo(xNew_pc, 2)) & " %"
            Label_F3.Text = CStr(Utilities.RoundTo(xNew_pp, 2)) & " %"
            Label_F4.Text = CStr(Utilities.RoundTo(xNew_pg, 2)) & " %"

            Dim data As New List(Of Composants.PieData)
            data.Add(New Composants.PieData("Protide", xNew_pc, StringResources.StatusBrushes.BlueBrush))
            data.Add(New Composants.PieData("Glucide", xNew_pp, StringResources.StatusBrushes.YellowBrush))
            data.Add(New Composants.PieData("LipideSaturedContent", xNew_pg, StringResources.StatusBrushes.GreenBrush))
            PieData7.SetList(data)

            ' Si le choix est calorie
        ElseIf m = SelectionForm.ViewMode.Calories Then
            ' Whole kcal values. The Integer assignments round with CInt.
            Dim reste As Integer
            Dim xNew_pc_g As Integer
            Dim xNew_pp_g As Integer
            Dim xNew_pg_g As Integer
            'Si la somme !=0
            If ProtideCalorie <> 0 Then
                ' The calorie goal (ObjpCalorie - metrics.CaloriesLeft + activity calories) minus the
                ' kcal of the three adjusted macro goals. E.g. a total of 2000 with 100 g, 250 g
                ' and 60 g gives 2000 - 400 - 1000 - 540 = 60 kcal left to spread.
                reste = CInt(ObjpCalorie - metrics.CaloriesLeft + MainForm2.ActivityController.getTotalCalorie() - (ObjpProtide - metrics.ProteinsLeft + MainForm2.ActivityController.getTotalProtide()) * 4.0F - (ObjpGlucide - metrics.CarbohydratesLeft + MainForm2.ActivityController.getTotalGlucide()) * 4.0F - (ObjpLipide - metrics.LipidsLeft + MainForm2.ActivityController.getTotalLipide()) * 9.0F)
                ' Fix truncates toward zero, so 60 adds 15 here and 15 below, while -6 adds -1 to
                ' each. This figure goes to Label_F2 and the "Protide" slice despite its name.
                xNew_pg_g = CInt((ObjpProtide - metrics.ProteinsLeft + MainForm2.ActivityController.getTotalProtide()) * 4.0F + Fix(reste / 4))
                xNew_pc_g = CInt((ObjpGlucide - metrics.CarbohydratesLeft + MainForm2.ActivityController.getTotalGlucide()) * 4.0F + Fix(reste / 4))
                ' Takes whatever is left, so the three figures always add up to the calorie total.
                ' In the example, 2000 - 415 - 1015 = 570.
                xNew_pp_g = ObjpCalorie - metrics.CaloriesLeft + MainForm2.ActivityController.getTotalCalorie() - xNew_pg_g - xNew_pc_g
            Else
                xNew_pg_g = 0
                xNew_pc_g = 0
                xNew_pp_g = 0
            End If
            Label_F2.Text = CStr(xNew_pg_g) & " Kcal"
            Label_F3.Text = CStr(xNew_pc_g) & " Kcal"
            Label_F4.Text = CStr(xNew_pp_g) & " Kcal"

            Dim data As New List(Of Composants.PieData)
            data.Add(New Composants.PieData("Protide", xNew_pg_g, StringResources.StatusBrushes.BlueBrush))
            data.Add(New Composants.PieData("Glucide", xNew_pc_g, StringResources.StatusBrushes.YellowBrush))
            data.Add(New Composants.PieData("LipideSaturedContent", xNew_pp_g, StringResources.StatusBrushes.GreenBrush))
            PieData7.SetList(data)

            ' Si le choix est gramme
        ElseIf m = SelectionForm.ViewMode.Grams Then
            Dim xNew_pc_p As Integer
            Dim xNew_pp_p As Integer
            Dim xNew_pg_p As Integer
            'Si la somme !=0
            If ProtideCalorie <> 0 Then
                ' CInt rounds to whole grams (12.5 gives 12, 13.5 gives 14), so the RoundTo below
                ' only ever sees integers.
                xNew_pc_p = CInt(totalProtide)
                xNew_pp_p = CInt(totalGlucide)
                xNew_pg_p = CInt(totalLipide)
            Else
                xNew_pc_p = 0
                xNew_pp_p = 0
                xNew_pg_p = 0
            End If
            Label_F2.Text = CStr(Utilities.RoundTo(CSng(xNew_pc_p), 2)) & " g"
            Label_F3.Text = CStr(Utilities.RoundTo(CSng(xNew_pp_p), 2)) & " g"
            Label_F4.Text = CStr(Utilities.RoundTo(CSng(xNew_pg_p), 2)) & " g"

            Dim data As New List(Of Composants.PieData)
            data.Add(New Composants.PieData("Protide", xNew_pc_p, StringResources.StatusBrushes.BlueBrush))
            data.Add(New Composants.PieData("Glucide", xNew_pp_p, StringResources.StatusBrushes.YellowBrush))
            data.Add(New Composants.PieData("LipideSaturedContent", xNew_pg_p, StringResources.StatusBrushes.GreenBrush))
            PieData7.SetList(data)
        End If

        ' The calorie goal less metrics.CaloriesLeft plus activity calories. Label_F9 below shows the
        ' same sum without the CaloriesLeft term.
        Label_F5.Text = (ObjpCalorie - metrics.CaloriesLeft + MainForm2.ActivityController.getTotalCalorie()).ToString() & " Kcal"

        ' Affiche la consommation du jour 
        Label_F9.Text = CStr(ObjpCalorie + MainForm2.ActivityController.getTotalCalorie()) & " Kcal"

        ' Consommation du jour en pourcentage 
        If m = SelectionForm.ViewMode.Percentage AndAlso ObjpCalorie <> 0 Then
            ' Skipped when ObjpCalorie is 0, so the labels and PieData22 keep what they had.
            ' E.g. 100 g of 2000 kcal gives 400 / 2000 * 100 = 20
            ' %.
            Label_F6.Text = CStr(CInt(ObjpProtide * 4 / ObjpCalorie * 100)) & " %"
            Label_F7.Text = CStr(CInt(ObjpGlucide * 4 / ObjpCalorie * 100)) & " %"
            Label_F8.Text = CStr(CInt(ObjpLipide * 9 / ObjpCalorie * 100)) & " %"

            Dim data As New List(Of Composants.PieData)
            ' Each share is rounded on its own by CInt (to even on .5), so the three slices need
            ' not total exactly 100.
            data.Add(New Composants.PieData("Protide", CInt(ObjpProtide * 4 / ObjpCalorie * 100), StringResources.StatusBrushes.BlueBrush))
            data.Add(New Composants.PieData("Glucide", CInt(ObjpGlucide * 4 / ObjpCalorie * 100), StringResources.StatusBrushes.YellowBrush))
            data.Add(New Composants.PieData("LipideSaturedContent", CInt(ObjpLipide * 9 / ObjpCalorie * 100), StringResources.StatusBrushes.GreenBrush))
            PieData22.SetList(data)
            ' Sinon si en calorie 
        ElseIf m = SelectionForm.ViewMode.Calories Then
            ' The same split as above but without the metrics.CaloriesLeft, ProteinsLeft, CarbohydratesLeft and LipidsLeft
            ' terms, so it adds up to the Label_F9 total rather than the Label_F5 one.
            Dim resteJour As Integer = CInt(ObjpCalorie + MainForm2.ActivityController.getTotalCalorie() - (ObjpProtide + MainForm2.ActivityController.getTotalProtide()) * 4.0F - (ObjpGlucide + MainForm2.ActivityController.getTotalGlucide()) * 4.0F - (ObjpLipide + MainForm2.ActivityController.getTotalLipide()) * 9.0F)
            btotalProtide1 = CInt((ObjpProtide + MainForm2.ActivityController.getTotalProtide()) * 4.0F + Fix(resteJour / 4))
            btotalGlucide1 = CInt((ObjpGlucide + MainForm2.ActivityController.getTotalGlucide()) * 4.0F + Fix(resteJour / 4))
            ' Takes the remainder, so the three values always sum to ObjpCalorie plus activity
            ' calories, whatever the rounding of the first two.
            btotalLipide1 = ObjpCalorie + MainForm2.ActivityController.getTotalCalorie() - btotalProtide1 - btotalGlucide1

            Label_F6.Text = CStr(btotalProtide1) & " Kcal"
            Label_F7.Text = CStr(btotalGlucide1) & " Kcal"
            Label_F8.Text = CStr(btotalLipide1) & " Kcal"

            Dim data As New List(Of Composants.PieData)
            data.Add(New Composants.PieData("Protide", btotalProtide1, StringResources.StatusBrushes.BlueBrush))
            data.Add(New Composants.PieData("Glucide", btotalGlucide1, StringResources.StatusBrushes.YellowBrush))
            data.Add(New Composants.PieData("LipideSaturedContent", btotalLipide1, StringResources.StatusBrushes.GreenBrush))
            PieData22.SetList(data)
            ' Sinon si en gramme 
        ElseIf m = SelectionForm.ViewMode.Grams Then
            ' The goal grams plus activity grams, rounded to whole grams by CInt.
            btotalProtide1 = CInt(ObjpProtide + MainForm2.ActivityController.getTotalProtide())
            btotalGlucide1 = CInt(ObjpGlucide + MainForm2.ActivityController.getTotalGlucide())
            btotalLipide1 = CInt(ObjpLipide + MainForm2.ActivityController.getTotalLipide())

            Label_F6.Text = CStr(btotalProtide1) & " g"
            Label_F7.Text = CStr(btotalGlucide1) & " g"
            Label_F8.Text = CStr(btotalLipide1) & " g"

            Dim data As New List(Of Composants.PieData)
            data.Add(New Composants.PieData("Protide", btotalProtide1, StringResources.StatusBrushes.BlueBrush))
            data.Add(New Composants.PieData("Glucide", btotalGlucide1, StringResources.StatusBrushes.YellowBrush))
            data.Add(New Composants.PieData("LipideSaturedContent", btotalLipide1, StringResources.StatusBrushes.GreenBrush))
            PieData22.SetList(data)
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub OpenMealsDialog(ByVal sender As System.Object, _
    '              ByVal e As System.EventArgs)
    ' PURPOSE:     Ouvre la fenêtre de consommation
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub OpenMealsDialog(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ConsommationJours As MessageDialog
        ConsommationJours = New MessageDialog(MessageDialog.DialogKind.DailyIntake)
        ConsommationJours.ShowDialog()
        ConsommationJours.Dispose()
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub OpenFoodsDialog(ByVal sender As System.Object, _
    '              ByVal e As System.EventArgs) Handles PictureBoxPrevious.Click
    ' PURPOSE:     Ouvre la fenêtre de consommation
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub OpenFoodsDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxPrevious.Click
        Dim ConsommationJours As MessageDialog
        ConsommationJours = New MessageDialog(MessageDialog.DialogKind.DailyIntake)
        ConsommationJours.ShowDialog()
        ConsommationJours.Dispose()
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub OpenRecipesDialog(ByVal sender As System.Object, _
    '              ByVal e As System.EventArgs) Handles PictureBoxNext.Click
    ' PURPOSE:     Ouvre la liste des repas
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub OpenRecipesDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxNext.Click
        Dim ConsommationJours As MessageDialog
        ConsommationJours = New MessageDialog(MessageDialog.DialogKind.Recipes)
        ConsommationJours.ShowDialog()
        ConsommationJours.Dispose()
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub SelectOverviewTab(ByVal sender As Object, _
    '              ByVal e As System.Windows.Forms.MouseEventArgs) Handles Onglet2.MouseClick
    ' PURPOSE:     Affiche la page correspondant à l'onglet
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub SelectOverviewTab(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Onglet2.MouseClick
        ' Déselectionne les autres onglets
        Onglet3.unselected()
        Onglet4.unselected()
        Onglet5.unselected()
        ' SelectTab takes the position in TabControl2's Controls order. Index 0 is TabPage8, the
        ' first page added, so reordering the designer's Controls.Add calls changes the page each
        ' tab opens.
        Onglet1.unselected()

        ' Ouvre la page
        TabControl2.SelectTab(0)
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub SelectSecondTab(ByVal sender As Object, _
    '              ByVal e As System.Windows.Forms.MouseEventArgs) Handles Onglet3.MouseClick
    ' PURPOSE:     Affiche la page correspondant à l'onglet
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub SelectSecondTab(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Onglet3.MouseClick
        ' Déselectionne les autres onglets
        Onglet2.unselected()
        Onglet4.unselected()
        Onglet5.unselected()
        ' Index 1 is TabPage1, the second page added to TabControl2.
        Onglet1.unselected()

        ' Ouvre la page
        TabControl2.SelectTab(1)
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub SelectHistoryTab(ByVal sender As Object, _
    '              ByVal e As System.Windows.Forms.MouseEventArgs) Handles Onglet5.MouseClick
    ' PURPOSE:     Affiche la page correspondant à l'onglet
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub SelectHistoryTab(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Onglet5.MouseClick
        ' Déselectionne les autres onglets
        Onglet2.unselected()
        Onglet3.unselected()
        Onglet1.unselected()
        ' Index 4 is TabPage2, the last page added to TabControl2.
        Onglet4.unselected()

        ' Ouvre la page
        TabControl2.SelectTab(4)
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub SelectSummaryTab(ByVal sender As Object, _
    '              ByVal e As System.Windows.Forms.MouseEventArgs) Handles Onglet1.MouseClick
    ' PURPOSE:     Affiche la page correspondant à l'onglet
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub SelectSummaryTab(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Onglet1.MouseClick
        ' Déselectionne les autres onglets
        Onglet2.unselected()
        Onglet3.unselected()
        Onglet4.unselected()
        ' Index 2 is TabPage3, the third page added to TabControl2.
        Onglet5.unselected()

        ' Ouvre la page
        TabControl2.SelectTab(2)
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub SelectGoalsTab(ByVal sender As Object, _
    '              ByVal e As System.Windows.Forms.MouseEventArgs) Handles Onglet4.MouseClick
    ' PURPOSE:     Affiche la page correspondant à l'onglet
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub SelectGoalsTab(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Onglet4.MouseClick
        ' Déselectionne les autres onglets
        Onglet2.unselected()
        Onglet3.unselected()
        Onglet1.unselected()
        ' Index 3 is TabPage4, the fourth page added to TabControl2.
        Onglet5.unselected()

        ' Ouvre la page
        TabControl2.SelectTab(3)
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NAME:        Public Sub EditProfile(ByVal sender As System.Object, _
    '              ByVal e As System.EventArgs) Handles PictureBox4.Click
    ' PURPOSE:     Choisit le mode d'affichage puis recharge la page
    ' RETURNS:
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub EditProfile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' ShowDialog blocks until the dialog closes, so Choice is read only after the user has
        ' picked a mode.
        Dim vmr As New SelectionForm(myParamètre)
        vmr.ShowDialog()
        vmr.Dispose()
        ' Recharge la page avec le choix retenu
        RefreshNutrition(myParamètre.Choice)
    End Sub

    ' Totaux par repas
    Private NotInheritable Class NutrientTotals
        ''' <summary>
        ''' One field per meal heading in the order matched above: first is LabelOne, sixth is
        ''' LabelSix.
        ''' </summary>
        Public _firstAmount As Single
        Public _secondAmount As Single
        Public _thirdAmount As Single
        Public _fourthAmount As Single
        Public _fifthAmount As Single
        Public _sixthAmount As Single

        Public Sub New()
            _firstAmount = 0
            _secondAmount = 0
            _thirdAmount = 0
            _fourthAmount = 0
            _fifthAmount = 0
            _sixthAmount = 0
        End Sub
    End Class
End Class
