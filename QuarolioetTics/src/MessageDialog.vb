' Shows a fixed message chosen by a DialogKind value. The constructor stores the kind in
' typeErreur, and OnFormLoad later switches on it to set the window title and the message label
' from ResourceStrings. Several kinds share one title and message pair, and the two weight-limit
' kinds insert the current user's weight unit into their message. A kind with no Case, such as
' Aucun, leaves both texts as the designer set them.
Partial Class MessageDialog

    ''' <summary>
    ''' Values are explicit, so a new kind needs a number that no other member already uses.
    ''' </summary>
    Enum DialogKind
        Aucun = 0
        Mdp = 1
        Utilisateur = 2
        Fichier = 3
        Muscu = 4
        Taille = 5
        Age = 6
        Sexe = 7
        Activite = 8
        Nom = 9
        Aliment = 10
        Quantite = 11
        PoidsMinimum = 12
        DateInvalide = 13
        Sauvegarde = 14
        Suppression = 15
        PoidsMaximum = 16
        Repas = 17
        Objectif = 18
        Profil = 19
        Fermeable = 20
        DailyIntake = 21
        Recipes = 22
        Information = 23
        ComparerRepas = 24
        ComparerDatesCTV = 25
        ComparerPlages = 26
    End Enum

    ''' <summary>
    ''' Read only by OnFormLoad; it stays Aucun (0) when the parameterless constructor is used, so
    ''' that dialog keeps the designer's default title and message.
    ''' </summary>
    Private typeErreur As DialogKind

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Storing the kind is the only setup here; the texts are chosen later in OnFormLoad, not in
    ''' the constructor.
    ''' </summary>
    Public Sub New(ByVal p As DialogKind)
        Me.typeErreur = p
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This reads typeErreur, so it must run after construction. Each branch overwrites both the
    ''' form title (Text) and _messageLabel, and no branch touches any other control.
    ''' </summary>
    Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case typeErreur

            Case DialogKind.Mdp
                Text = ResourceStrings.GetString(1875645948)
                _messageLabel.Text = ResourceStrings.GetString(1875645850)

            Case DialogKind.Utilisateur
                Text = ResourceStrings.GetString(1875646420)
                _messageLabel.Text = ResourceStrings.GetString(1875646458)

            Case DialogKind.Fichier
                Text = ResourceStrings.GetString(1875646152)
                _messageLabel.Text = ResourceStrings.GetString(1875646186)

            Case DialogKind.Taille
                Text = ResourceStrings.GetString(1875644898)
                _messageLabel.Text = ResourceStrings.GetString(1875644910)

            Case DialogKind.Age
                Text = ResourceStrings.GetString(1875644446)
                _messageLabel.Text = ResourceStrings.GetString(1875644478)

            Case DialogKind.Sexe
                Text = ResourceStrings.GetString(1875645333)
                _messageLabel.Text = ResourceStrings.GetString(1875645363)

            ' These three kinds are not told apart: all of them get the same title and message
            ' pair.
            Case DialogKind.Activite, DialogKind.Muscu, DialogKind.Fermeable
                Text = ResourceStrings.GetString(1875644966)
                _messageLabel.Text = ResourceStrings.GetString(1875647939)

            Case DialogKind.Nom
                Text = ResourceStrings.GetString(1875647809)
                _messageLabel.Text = ResourceStrings.GetString(1875647843)

            Case DialogKind.Aliment
                Text = ResourceStrings.GetString(1875647615)
                _messageLabel.Text = ResourceStrings.GetString(1875647504)

            Case DialogKind.Quantite
                Text = ResourceStrings.GetString(1875648386)
                _messageLabel.Text = ResourceStrings.GetString(1875648402)

            Case DialogKind.PoidsMinimum
                Text = ResourceStrings.GetString(1875648030)
                ' The message is built as prefix, then unit, then suffix, so the user's unitePoids
                ' appears mid-sentence. MainForm2.CurrentUser must be set before the dialog loads
                ' with this kind. The suffix string is shared with PoidsMaximum.
                _messageLabel.Text = ResourceStrings.GetString(1875648050) & MainForm2.CurrentUser.unitePoids & ResourceStrings.GetString(1875646767)

            Case DialogKind.DateInvalide
                Text = ResourceStrings.GetString(1875646678)
                _messageLabel.Text = ResourceStrings.GetString(1875646701)

            Case DialogKind.Sauvegarde
                Text = ResourceStrings.GetString(1875646571)
                _messageLabel.Text = ResourceStrings.GetString(1875646580)

            Case DialogKind.Suppression
                Text = ResourceStrings.GetString(1875647476)
                _messageLabel.Text = ResourceStrings.GetString(1875647382)

            Case DialogKind.PoidsMaximum
                Text = ResourceStrings.GetString(1875647284)
                _messageLabel.Text = ResourceStrings.GetString(1875647177) & MainForm2.CurrentUser.unitePoids & ResourceStrings.GetString(1875646767)

            ' Seven kinds share one title and message, so changing either resource string changes
            ' the dialog for all of them.
            Case DialogKind.Repas, DialogKind.DailyIntake, DialogKind.Recipes, DialogKind.Information, DialogKind.ComparerRepas, DialogKind.ComparerDatesCTV, DialogKind.ComparerPlages
                Text = ResourceStrings.GetString(1875647003)
                _messageLabel.Text = ResourceStrings.GetString(1875647035)

            Case DialogKind.Objectif
                Text = ResourceStrings.GetString(1875649860)
                _messageLabel.Text = ResourceStrings.GetString(1875649887)

            Case DialogKind.Profil
                Text = ResourceStrings.GetString(1875650372)
                _messageLabel.Text = ResourceStrings.GetString(1875650398)

        End Select

    End Sub

End Class
