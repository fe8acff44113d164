Imports System.Xml

Friend NotInheritable Class PriceCalculatorDialog

    'Informations concernant l'aliment cliqué
    Private nomAliment As String
    ''' <summary>
    ''' This holds the logged quantity parsed from the node text, not an energy. It seeds the
    ''' quantity box and serves as the divisor for the per-100 rates.
    ''' </summary>
    Private energieAlimKcal As Single
    ''' <summary>
    ''' These are the entry's current totals. ApplyChanges subtracts them so that only the change is
    ''' sent.
    ''' </summary>
    Private energieAlimKj As Integer
    Private proteines As Single
    Private glycides As Single
    Private lipides As Single
    'Informations de l'aliment trouvé dans la base des aliments personnels
    Dim alimentUtilisable As New Food
    'Existe deja gère le faite si l'aliment est dans la base des aliments personnels ou non
    Private existeDeja As Boolean = False

    'Base de donnees de l'utilisateur
    Dim utilisateur_bdd As XmlDocument
    'Base de donnees locale
    Dim locales_bdd As XmlDocument
    'Base de donnees des aliments personnels
    Dim aliments_personnels_bdd As XmlDocument

    'Node selectionné dans le treeview sur le formulaire principal
    Dim nodeCourant As TreeNode
    Dim h As New EnterKeyListener


    Public Sub New(ByVal x As TreeNode, ByVal bu As XmlDocument, ByVal bl As XmlDocument, ByVal bap As XmlDocument)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        nodeCourant = x
        utilisateur_bdd = bu
        locales_bdd = bl
        aliments_personnels_bdd = bap
    End Sub

    'Charger les informations de l'aliment à partir du texte du node
    Public Function LoadProductValues(ByVal v As String) As Boolean

        nomAliment = EntryFactory.GetName(v)
        energieAlimKcal = EntryFactory.GetQuantity(v)
        energieAlimKj = EntryFactory.GetCalorie(v)
        proteines = EntryFactory.GetProtide(v)
        glycides = EntryFactory.GetGlucide(v)
        lipides = EntryFactory.GetLipide(v)

        ' Always True, whatever the text held.
        Return True
    End Function

    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)

        ' This fires OnUnitChanged before the values are loaded. energieAlimKcal is still 0 then,
        ' so the box holds 1 until the assignment below.
        cbxUnite.SelectedIndex = 0

        'Recupere l'ensemble des informations de l'aliment sur node du treeview
        LoadProductValues(nodeCourant.Text)

        'Parcourir la base des aliments personnels
        For Each n As XmlNode In aliments_personnels_bdd.DocumentElement.ChildNodes

            For Each m As XmlElement In n.ChildNodes

                'Aliment trouvé dans la base des aliments personnels
                If m.InnerText.Equals(nomAliment) Then
                    existeDeja = True
                    With alimentUtilisable
                        .Name = m.InnerText
                        ' A missing attribute reads as an empty string, which CInt and CSng
                        ' reject. Only the last attribute has a fallback to 0.
                        .Calories = CInt(m.GetAttribute(ResourceStrings.GetString(1875658116)))
                        .Proteins = CSng(m.GetAttribute(ResourceStrings.GetString(1875658735)))
                        .Carbohydrates = CSng(m.GetAttribute(ResourceStrings.GetString(1875658745)))
                        .Lipids = CSng(m.GetAttribute(ResourceStrings.GetString(1875658635)))
                        .Weight = If(m.GetAttribute(ResourceStrings.GetString(1875658412)).Equals(String.Empty), 0, CSng(m.GetAttribute(ResourceStrings.GetString(1875658412))))
                    End With
                    ' This leaves only the inner loop. A later entry with the same name overwrites
                    ' alimentUtilisable, so the last match wins.
                    Exit For
                End If
            Next
        Next

        'L'aliment n'est pas dans la base des aliments personnels
        If Not existeDeja Then
            ' Item 1 is the second unit. It is offered only for a personal food whose Weight
            ' is nonzero.
            cbxUnite.Items.RemoveAt(1)
        ElseIf alimentUtilisable.Weight = 0 Then
            cbxUnite.Items.RemoveAt(1)
        End If

        'Afficher les informations sur l'aliment dans les zones de texte
        txtNomAliment.Text = nomAliment
        ' The box accepts values from 1 to 10000. Any value outside that range throws.
        NumericUpDownBorder1.Value = energieAlimKcal

        'Gestion de la touche Entrée
        h.HookKeyDown(Me)
        h.SetKeyTarget(pctAjouter)
        ' Pressing Enter applies the change just as a click on pctAjouter does.
        h.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf ApplyChanges))

    End Sub

    'Modifier l'aliment dans le journal
    'Méthode principale du code
    Public Sub ApplyChanges()

        Dim energieAlimentRecalculer As Integer
        Dim quantiteAlimentRecalculer As Single

        Dim proteinesRecalculer As Single
        Dim glucidesRecalculer As Single
        Dim lipidesRecalculer As Single

        If existeDeja Then

            Dim prixAlim As Integer = alimentUtilisable.Calories
            Dim proteineAlim As Single = Utilities.RoundTo(CSng(alimentUtilisable.Proteins), 2)
            Dim glucideAlim As Single = Utilities.RoundTo(CSng(alimentUtilisable.Carbohydrates), 2)
            Dim lipideAlim As Single = Utilities.RoundTo(CSng(alimentUtilisable.Lipids), 2)

            If cbxUnite.SelectedIndex = 0 Then

                quantiteAlimentRecalculer = Utilities.RoundTo(NumericUpDownBorder1.Value, 1)

            Else

                ' The second-unit count times Weight gives the quantity. E.g. 2 × 30 = 60.0.
                quantiteAlimentRecalculer = Utilities.RoundTo(alimentUtilisable.Weight * NumericUpDownBorder1.Value, 1)

            End If

            ' The journal gets a change, not a total: energy per 100 units times the new quantity,
            ' minus the entry's old energy. E.g. rate 250, quantity 150, old 300: 37500 \ 100 -
            ' 300 = 75. CLng rounds the product before the integer division truncates.
            energieAlimentRecalculer = CInt(CLng(prixAlim * quantiteAlimentRecalculer) \ 100 - energieAlimKj)
            proteinesRecalculer = Utilities.RoundTo(proteineAlim * quantiteAlimentRecalculer / 100 - proteines, 2)
            glucidesRecalculer = Utilities.RoundTo(glucideAlim * quantiteAlimentRecalculer / 100 - glycides, 2)
            lipidesRecalculer = Utilities.RoundTo(lipideAlim * quantiteAlimentRecalculer / 100 - lipides, 2)

            ' This must run before the node text is overwritten below, because the old text and
            ' its parent identify the entry. It targets the tree's selected node, not nodeCourant.
            DietXmlStore.xmlModifierAliment(nomAliment & ResourceStrings.GetString(1875658674) & quantiteAlimentRecalculer & ResourceStrings.GetString(1875658683) & CLng(prixAlim * quantiteAlimentRecalculer) \ 100 & ResourceStrings.GetString(1875658567) &
                Utilities.RoundTo(proteineAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658577) & Utilities.RoundTo(glucideAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658594) &
                Utilities.RoundTo(lipideAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658607), _
                MainForm2.NoteTree.SelectedNode.Text, MainForm2.NoteTree.SelectedNode.Parent.Text, _
                MainForm2.CurrentDate, energieAlimentRecalculer, proteinesRecalculer, glucidesRecalculer, lipidesRecalculer, utilisateur_bdd)

            ' This is the same text as the one just stored. LoadProductValues parses this format
            ' back, so the two must stay identical.
            MainForm2.NoteTree.SelectedNode.Text = nomAliment & ResourceStrings.GetString(1875658674) & quantiteAlimentRecalculer & ResourceStrings.GetString(1875658683) & CLng(prixAlim * quantiteAlimentRecalculer) \ 100 & ResourceStrings.GetString(1875658567) &
                Utilities.RoundTo(proteineAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658577) & Utilities.RoundTo(glucideAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658594) &
                Utilities.RoundTo(lipideAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658607)
        Else

            ' The rate per 100 units is derived from the entry itself. E.g. energy 420 over
            ' quantity 150 gives 42000 / 150 = 280. The result is truncated to a whole number
            ' after this division.
            Dim prixAlim As Integer = CInt(Fix(100 * energieAlimKj / energieAlimKcal))
            Dim proteineAlim As Single = 100 * proteines / energieAlimKcal
            Dim glucideAlim As Single = 100 * glycides / energieAlimKcal
            Dim lipideAlim As Single = 100 * lipides / energieAlimKcal
            quantiteAlimentRecalculer = Utilities.RoundTo(NumericUpDownBorder1.Value, 1)


            energieAlimentRecalculer = CInt(CLng(prixAlim * quantiteAlimentRecalculer) \ 100 - energieAlimKj)
            proteinesRecalculer = Utilities.RoundTo(proteineAlim * quantiteAlimentRecalculer / 100 - proteines, 2)
            glucidesRecalculer = Utilities.RoundTo(glucideAlim * quantiteAlimentRecalculer / 100 - glycides, 2)
            lipidesRecalculer = Utilities.RoundTo(lipideAlim * quantiteAlimentRecalculer / 100 - lipides, 2)

            DietXmlStore.xmlModifierAliment(nomAliment & ResourceStrings.GetString(1875658674) & quantiteAlimentRecalculer & ResourceStrings.GetString(1875658683) & CLng(prixAlim * quantiteAlimentRecalculer) \ 100 & ResourceStrings.GetString(1875658567) &
                Utilities.RoundTo(proteineAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658577) & Utilities.RoundTo(glucideAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658594) &
                Utilities.RoundTo(lipideAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658607), _
               MainForm2.NoteTree.SelectedNode.Text, MainForm2.NoteTree.SelectedNode.Parent.Text, _
               MainForm2.CurrentDate, energieAlimentRecalculer, proteinesRecalculer, glucidesRecalculer, lipidesRecalculer, utilisateur_bdd)

            MainForm2.NoteTree.SelectedNode.Text = nomAliment & ResourceStrings.GetString(1875658674) & quantiteAlimentRecalculer & ResourceStrings.GetString(1875658683) & CLng(prixAlim * quantiteAlimentRecalculer) \ 100 & ResourceStrings.GetString(1875658567) &
                Utilities.RoundTo(proteineAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658577) & Utilities.RoundTo(glucideAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658594) &
                Utilities.RoundTo(lipideAlim * quantiteAlimentRecalculer / 100, 2) & ResourceStrings.GetString(1875658607)

        End If

        'Si la date du calendrier est passée, synchronisation des bases de données
        If MainForm2.CurrentDate < Date.Now Then
            ' Date.Now carries the time of day, so a date earlier today also counts as past.
            DataSync.Synchronize(utilisateur_bdd, locales_bdd)
        End If

        'Fermer la fênetre actuelle
        Me.Close()
    End Sub

    ' Appel de la méthode lorsque l'on clic sur le button
    Public Sub OnApplyClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ApplyChanges()
    End Sub

    'Lors de la sélection d'une combobox
    Public Sub OnUnitChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If cbxUnite.SelectedIndex = 0 Then

            NumericUpDownBorder1.Value = If(energieAlimKcal = 0, 1, energieAlimKcal)

        Else
            ' The licence is checked on every switch to the second unit. On refusal, resetting to
            ' index 0 re-enters this handler and restores the quantity.
            If HardwareIdentity.IsLicenseValid() Then

                ' This converts the quantity into a second-unit count. A Weight of 0 falls back to
                ' 1.
                NumericUpDownBorder1.Value = If(alimentUtilisable.Weight = 0, 1, energieAlimKcal / alimentUtilisable.Weight)
            Else
                MessageBox.Show(ResourceStrings.GetString(1875660896), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                cbxUnite.SelectedIndex = 0
            End If

        End If

    End Sub
End Class
