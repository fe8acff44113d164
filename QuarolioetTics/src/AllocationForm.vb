' Collects a quantity for one food and the meal it belongs to, then stores it in the day's XML
' documents and in the main form's meal tree. A form is built either from a Food or from a Catalog
' recipe; the recipe is first converted into a Food whose values are per 100 g. OnFormLoad picks
' the starting meal and mode, and the mode, quantity and key handlers keep the calorie warning
' current. Valider writes the entry, then synchronises past days and closes the form.
#Region "Imports"

Imports System.Text.RegularExpressions
Imports System.Xml

#End Region

Friend NotInheritable Class AllocationForm

#Region "Attributes"

    ''' <summary>
    ''' The food that gets stored; in the recipe case it is rebuilt from objAlimentConseille by
    ''' CopyRecipe.
    ''' </summary>
    Private objetAliment As Food
    Private objAlimentConseille As Catalog

    Private docAliment As XmlDocument
    Private docJournee As XmlDocument

    ''' <summary>
    ''' Last quantity typed in gram mode, starting at 100, so switching back from portion mode
    ''' restores it.
    ''' </summary>
    Private _newQuantity As Single

    ''' <summary>
    ''' Only set by the recipe constructor and passed on to the edit dialog.
    ''' </summary>
    Private newPoidsCalorique As List(Of String)
    Private docDureeFeedback As XmlDocument
    Private enterListener As New EnterKeyListener()

#End Region

#Region "Constructeurs"

    ' Constructeur par défaut
    Public Sub New()

        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal p_Aliment As Food, ByVal p_docAliment As XmlDocument, ByVal p_docJournee As XmlDocument)
        Me.InitializeComponent()

        objetAliment = p_Aliment

        txtAliment.Text = objetAliment.Name

        _newQuantity = 100
        docAliment = p_docAliment
        docJournee = p_docJournee
        ' initialisation des libelles

        ptxtAliment.Text = objetAliment.Calories
    End Sub


    Public Sub New(ByRef p_Aliment As Catalog, ByVal p_docAliment As XmlDocument, ByVal p_docJournee As XmlDocument, ByVal p_newPoidsCalorique As List(Of String), ByVal p_docDureeFeedback As XmlDocument)
        Me.InitializeComponent()
        ' The label text and the visible import button mark the recipe variant of the form.
        lbl_Aliment.Text = ResourceStrings.GetString(1875663441)
        objAlimentConseille = p_Aliment

        objetAliment = New Food
        CopyRecipe()

        txtAliment.Text = objetAliment.Name

        _newQuantity = 100
        docAliment = p_docAliment
        docJournee = p_docJournee
        btn_Import.Visible = True
        newPoidsCalorique = p_newPoidsCalorique
        docDureeFeedback = p_docDureeFeedback

        ptxtAliment.Text = objetAliment.Calories
    End Sub

    ''' <summary>
    ''' A recipe is a food of the recipes category: one portion is the whole recipe, and its
    ''' values are given for 100 g like every food's.
    ''' </summary>
    Private Sub CopyRecipe()
        ' Factor that turns whole-recipe values into per-100 g values: a 400 g recipe of 800 kcal
        ' gives 100/400 = 0.25, so 200 kcal per 100 g. A zero weight keeps the factor at 1 and
        ' copies the totals unchanged.
        Dim pour100g As Single = If(objAlimentConseille.Weight > 0, 100.0F / objAlimentConseille.Weight, 1.0F)
        objetAliment.Name = objAlimentConseille.Name
        objetAliment.Category = ResourceStrings.GetString(1875664127)
        objetAliment.Weight = objAlimentConseille.Weight
        ' CInt rounds to the nearest whole number, so fractional calories are lost here but kept
        ' for the macronutrients.
        objetAliment.Calories = CInt(objAlimentConseille.Calories * pour100g)
        objetAliment.Proteins = objAlimentConseille.Proteins * pour100g
        objetAliment.Carbohydrates = objAlimentConseille.Carbohydrates * pour100g
        objetAliment.Lipids = objAlimentConseille.Lipids * pour100g
    End Sub

#End Region

#Region "Methods"

    Private Sub Valider()

        ' When IsLicenseValid returns False, the meals matching LabelTwo and LabelSix are refused
        ' with a message and nothing is stored.
        If Not HardwareIdentity.IsLicenseValid() Then

            If cbo_Recommander_Consommer.SelectedItem IsNot Nothing Then
                If cbo_Recommander_Consommer.SelectedItem.Equals(StringResources.LabelStrings.LabelTwo) OrElse cbo_Recommander_Consommer.SelectedItem.Equals(StringResources.LabelStrings.LabelSix) Then
                    MessageBox.Show(ResourceStrings.GetString(1875666938), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Return
                End If
            End If
        End If
        ' With no meal selected, only a warning is shown and the form stays open.
        If cbo_Recommander_Consommer.SelectedItem Is Nothing Then
            ' Le champ doit avoir une veleur 
            MessageBox.Show(ResourceStrings.GetString(1875666780), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else

            Dim newQte As Single
            ' Mode 0 takes the box value as grams; mode 1 takes it as portions and multiplies by
            ' the food's weight, so 1.5 portions of 200 g store 300.
            If cbo_Poids_Calorique_ParPortion.SelectedIndex = 0 Then
                newQte = Utilities.RoundTo(Convert.ToSingle(PercentBox.Value), 1)
            Else
                ' Le poids total 
                newQte = Utilities.RoundTo(objetAliment.Weight * Convert.ToSingle(PercentBox.Value), 1)

            End If

            ' - J'ajoute l'élément
            Dim elem As String = DietXmlStore.xmlAjouterAliment(objetAliment, cbo_Recommander_Consommer.SelectedItem.ToString(), MainForm2.CurrentDate, newQte, 0, docAliment)

            ' J'ajoute une node au dailymenu
            Select Case cbo_Recommander_Consommer.SelectedIndex
                ' The combo index is used as the index of the top-level tree node, so the combo
                ' items and the tree's meal nodes must stay in the same order. An index above 5
                ' still stores the entry but adds no tree node.
                Case 0
                    MainForm2.NoteTree().Nodes(0).Nodes.Add(elem)

                Case 1
                    MainForm2.NoteTree().Nodes(1).Nodes.Add(elem)

                Case 2
                    MainForm2.NoteTree().Nodes(2).Nodes.Add(elem)

                Case 3
                    MainForm2.NoteTree().Nodes(3).Nodes.Add(elem)

                Case 4
                    MainForm2.NoteTree().Nodes(4).Nodes.Add(elem)

                Case 5
                    MainForm2.NoteTree().Nodes(5).Nodes.Add(elem)

            End Select

            ' Runs after the XML entry and tree node exist, so the count includes the new item.
            DietXmlStore.compterNombreActivite()

            ' Sauvegarder le journalAlimentaire
            If CDate(MainForm2.CurrentDate) < Date.Now Then
                ' Synchronisation only happens when CurrentDate converts to a moment earlier than
                ' now.
                DataSync.Synchronize(docAliment, docJournee)
                If MainForm2.HistoryListBox().Items.Count > 0 Then
                    MainForm2.ToolbarButtonNew.Enabled = True
                    MainForm2.ToggleMonth.Enabled = True
                End If
            End If
            ' Closing only happens on the success path; every refusal above leaves the form open
            ' for correction.
            Close()
        End If
    End Sub

    Public Sub OnConfirmClick(ByVal sender As Object, ByVal e As EventArgs)
        Valider()
    End Sub

    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)

        ' The warning only applies to the objectives CaptionOne and CaptionTwo. StatusValue.Text
        ' must parse as an integer, or CInt throws.
        If MainForm2.CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionOne) OrElse MainForm2.CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionTwo) Then

            If CInt(MainForm2.StatusValue.Text) < CDec(objetAliment.Calories) * PercentBox.Value / 100D Then
                picWarning.Visible = True
            Else
                picWarning.Visible = False

            End If
        End If
        ' The mode is forced to grams before the portion item may be removed, so index 0 is always
        ' valid here.
        cbo_Poids_Calorique_ParPortion.SelectedIndex = 0

        If objetAliment.Weight = 0 Then
            ' A food with no weight loses the portion mode, which divides or multiplies by Weight.
            cbo_Poids_Calorique_ParPortion.Items.RemoveAt(1)
        End If

        If MainForm2.NoteTree().SelectedNode IsNot Nothing Then

            ' A top-level node is a meal itself; a deeper node is a food, so its parent's index
            ' gives the meal. With nothing selected, the first meal is used.
            If MainForm2.NoteTree().SelectedNode.Level = 0 Then

                Select Case (MainForm2.NoteTree().SelectedNode.Index)
                    Case 0
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelOne
                    Case 1
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelTwo
                    Case 2
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelThree
                    Case 3
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelFour
                    Case 4
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelFive
                    Case 5
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelSix

                End Select
            Else
                Select Case (MainForm2.NoteTree().SelectedNode.Parent.Index)
                    Case 0
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelOne
                    Case 1
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelTwo
                    Case 2
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelThree
                    Case 3
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelFour
                    Case 4
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelFive
                    Case 5
                        cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelSix
                End Select
            End If
        Else
            cbo_Recommander_Consommer.Text = StringResources.LabelStrings.LabelOne
        End If

        ' Pressing Enter anywhere on the form runs OnConfirmClick, the same path as the confirm
        ' button.
        enterListener.HookKeyDown(Me)
        enterListener.SetKeyTarget(btn_Valider)
        enterListener.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf OnConfirmClick))

    End Sub

    Public Sub OnModeChanged(ByVal sender As Object, ByVal e As EventArgs)
        If cbo_Poids_Calorique_ParPortion.SelectedIndex = 0 Then
            PercentBox.Value = New Decimal(_newQuantity)
        ElseIf HardwareIdentity.IsLicenseValid() Then
            ' Converts grams to portions: 250 g of a 500 g food gives 0.5, raised to the minimum
            ' of 1 portion by Math.Max.
            PercentBox.Value = New Decimal(Math.Max(Convert.ToSingle(PercentBox.Value) / objetAliment.Weight, 1.0F))
        Else

            MessageBox.Show(ResourceStrings.GetString(1875660896), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ' Without a valid license, the message is shown and the mode is reset to grams.
            cbo_Poids_Calorique_ParPortion.SelectedIndex = 0
        End If
        ComputeWarning()
    End Sub

    Public Sub OnPercentChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Gestion des quantités par apport nutritionnel
        If cbo_Poids_Calorique_ParPortion.SelectedIndex = 0 Then
            ' Only gram values are remembered, so a portion count never overwrites the stored gram
            ' quantity.
            _newQuantity = Convert.ToSingle(PercentBox.Value)
        End If
        ComputeWarning()
    End Sub

    ' Méthode de calcul de la quantité avec possibilité de picture box warning ==>  "maximum atteint"
    Private Sub ComputeWarning()

        ' J'effectue un test par rapport au nutrtionnal objective
        If MainForm2.CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionOne) OrElse MainForm2.CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionTwo) Then

            If cbo_Poids_Calorique_ParPortion.SelectedIndex = 0 Then
                ' Calories are per 100 g, so 250 kcal and 150 g give 250 * 150 / 100 = 375, which
                ' is compared with StatusValue.
                If CInt(MainForm2.StatusValue.Text) < CDec(objetAliment.Calories) * PercentBox.Value / 100D Then
                    picWarning.Visible = True
                Else
                    picWarning.Visible = False
                End If

            ElseIf cbo_Poids_Calorique_ParPortion.SelectedIndex = 1 Then

                ' In portion mode the grams are portions times weight: 250 kcal, 2 portions of 300
                ' g gives 250 * 2 * 300 / 100 = 1500.
                If CInt(MainForm2.StatusValue.Text) < Convert.ToSingle(CDec(objetAliment.Calories) * PercentBox.Value) * objetAliment.Weight / 100.0F Then
                    picWarning.Visible = True
                Else
                    picWarning.Visible = False

                End If
            End If
        End If

    End Sub

    Public Sub OnEditClick(ByVal sender As Object, ByVal e As EventArgs)
        ' The dialog works on the same Catalog and Food objects, so its changes are visible here
        ' once it closes.
        Dim AlimentVsFrmChoixVal As New PageCatalogForm(objAlimentConseille, objetAliment, newPoidsCalorique, docDureeFeedback)
        AlimentVsFrmChoixVal.ShowDialog()
        ' The dialog leaves the recipe's totals in objetAliment; they are given for 100 g again.
        CopyRecipe()
        ' The label and warning are refreshed from the recomputed per-100 g calories.
        ptxtAliment.Text = objetAliment.Calories
        ComputeWarning()

    End Sub

    Public Sub OnPercentKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Decimal Then
            ' Gestion du '.' pour le KeyPadDecimal
            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True
        End If
        Dim motif As New Regex(ResourceStrings.GetString(1875666694))
        Dim resultat As Match = motif.Match(PercentBox.Text)
        ' The warning is only recomputed when the box text matches the resource pattern, so
        ' partial or invalid input leaves it unchanged.
        If resultat.Success Then
            ComputeWarning()
        End If
    End Sub

#End Region

End Class
