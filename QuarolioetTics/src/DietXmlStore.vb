' Keeps a per-user XML journal of days in step with the main window. Each day element under the
' root holds six category lists of entry texts, four remaining-balance children and one goal
' element whose attributes use the same four keys. Every lookup rebuilds a day's element name from
' a date string, so all methods must build that name the same way. Editing methods change a
' caller-supplied XmlDocument, then either save it to MainForm2.CurrentUser.cheminBolXml or leave
' saving to the caller, and several redraw the totals through xmlMettreLesValeurs. A day must be
' created, typically by xmlMettreValeurParDefaut, before anything is added to it or displayed.
Imports System.Xml

''' <summary>
''' Cette classe permet de communiquer avec les fichiers XMl.
''' </summary>
Public Module DietXmlStore

#Region "Interactions avec le XML"

    ''' <summary>
    ''' Créé un fichier XML, dans le chemin spécifié en paramêtre ( avec son nom ). 
    ''' Le chemin doit être un chemin complet et le nom doit être inclus dans ce chemin (ex: "C:\xml\ici.xml").
    ''' </summary>
    ''' <param name="chemin">Chemin complet vers et nom du fichier (ex : "C:\xml\ici.xml").</param>
    ''' <param name="creation">Doit-on le créer physiquement ? f = document, volatile, t = doc créé phys.</param>
    ''' <returns>Retourne le fichier XML créé.</returns>
    ''' <remarks>Créé un fichier XML avec une déclaration ( 1er ligne ) et un élément vide ( 2ème ligne ). 
    ''' Utiliser la méthode "Save" du fichier retourné pour le créer physiquement de nouveau 
    ''' ( s'il a été supprimé entre temps ! ( Voir "File.Delete" ) )
    ''' </remarks>
    Public Function creerFichierXml(ByVal chemin As String, ByVal creation As Boolean) As XmlDocument
        ' A fresh document is built on each call and nothing is read from chemin, so a file
        ' already at that path is replaced only when creation is True.
        Dim nouveauFichier As XmlDocument = New XmlDocument
        Dim element As XmlElement
        ' The version and encoding come from resource strings; passing Nothing as the third
        ' argument leaves the standalone attribute out of the declaration.
        Dim declaration As XmlDeclaration = nouveauFichier.CreateXmlDeclaration(ResourceStrings.GetString(1875657791),
                                                                                ResourceStrings.GetString(1875658693),
                                                                                Nothing)
        nouveauFichier.AppendChild(declaration)
        ' Every lookup in this module walks this empty root: day elements are appended directly
        ' under DocumentElement, so a document without it would make those methods fail.
        element = nouveauFichier.CreateElement(ResourceStrings.GetString(1875658705))
        nouveauFichier.AppendChild(element)

        ' With creation False the document exists only in memory until its caller saves it.
        If creation = True Then
            nouveauFichier.Save(chemin)
        End If
        Return nouveauFichier
    End Function

    ''' <summary>
    ''' Remplace le fichier xml de l'utilisateur par un fichier vide.
    ''' </summary>
    ''' <returns>Retourne True</returns>
    Public Function supprimerXml() As Boolean
        Const spe As Boolean = True
        ' Writing a new empty document over cheminBolXml drops every stored day; an XmlDocument
        ' already loaded from that path elsewhere keeps its old content, because this call builds
        ' a separate instance.
        creerFichierXml(MainForm2.CurrentUser.cheminBolXml.ToString, spe)
        Return True
    End Function

    ''' <summary>
    ''' Retourne les valeurs du jour passé en paramètre.
    ''' </summary>
    ''' <param name="xmld">Le document XML</param>
    ''' <returns>Retourne les valeurs du jour passé en paramètre, Sinon retourne nothing.</returns>
    Public Function xmlTraverser(ByVal xmld As XmlDocument, ByVal ladate As String) As DisplayMetrics
        ' The day name is a fixed prefix followed by the date string with every occurrence of the
        ' separator string removed, since String.Replace with Nothing as the new value deletes the
        ' matches; every other method builds the name the same way, so the date text passed in
        ' must use the same format everywhere.
        Dim jourDuNoeud As String = ResourceStrings.GetString(1875657767) & ladate.Replace(ResourceStrings.GetString(1875657775), Nothing)

        ' GetElementsByTagName searches the whole document, not only the root's children as
        ' xmlChercherElementJourParJour does. The first match is returned at once; with no match
        ' the loop body never runs and Nothing comes back.
        For Each noeud As XmlNode In xmld.GetElementsByTagName(jourDuNoeud)
            Dim poidEtAutreDuJour As New DisplayMetrics

            ' Each pair reads a balance child and the goal attribute with the same key. CalorieGoal minus
            ' CaloriesLeft is used as the calories consumed in xmlMettreLesValeurs.
            poidEtAutreDuJour.CaloriesLeft = CInt(noeud.Item(ResourceStrings.GetString(1875658116)).InnerText)
            ' Goals are converted with CInt and the nutrient balances with CSng, so a nutrient
            ' balance keeps fractions such as 12.75, while a fractional goal attribute is rounded
            ' to a whole number.
            poidEtAutreDuJour.CalorieGoal = _
            CInt(noeud.Item(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658116)).ToString())

            ' Every balance child and the goal element must be present: XmlNode.Item returns
            ' Nothing for a missing child and the member access that follows then throws, so only
            ' days shaped like those built by this module's creators can be read here.
            poidEtAutreDuJour.ProteinsLeft = CSng(noeud.Item(ResourceStrings.GetString(1875658735)).InnerText)
            poidEtAutreDuJour.ProteinGoal = _
            CInt(noeud.Item(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658735)).ToString())

            poidEtAutreDuJour.CarbohydratesLeft = CSng(noeud.Item(ResourceStrings.GetString(1875658745)).InnerText)
            poidEtAutreDuJour.CarbohydrateGoal = _
            CInt(noeud.Item(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658745)).ToString())

            poidEtAutreDuJour.LipidsLeft = CSng(noeud.Item(ResourceStrings.GetString(1875658635)).InnerText)
            poidEtAutreDuJour.LipidGoal = _
            CInt(noeud.Item(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658635)).ToString())

            ' Only the first matching day is read; the loop never reaches a second iteration.
            Return poidEtAutreDuJour
        Next

        ' xmlMettreLesValeurs uses this result without checking it, so a day must be created
        ' before it is displayed.
        Return Nothing
    End Function
#End Region

#Region "Interactions avec les éléments du XML"

    ''' <summary>
    ''' Retourne True s'il y a un poids le jour du XmlNode sinon retourne False
    ''' </summary>
    ''' <param name="premierNoeud">Premier noeud du jour</param>
    ''' <returns>Retourne True s'il y a du poids ce jour là sinon retourne False</returns>
    Private Function XmlExisteDuPoids(ByVal premierNoeud As XmlNode) As Boolean
        ' Weight counts as present only when the child exists and its text is not empty;
        ' whitespace text still counts as present. The day builders in this module do not create
        ' this child, so a freshly created day reports False.
        If premierNoeud.Item(ResourceStrings.GetString(1875658644)) IsNot Nothing AndAlso _
        Not premierNoeud.Item(ResourceStrings.GetString(1875658644)).InnerText.Equals(String.Empty) Then
            ' The check also drives the window: PictureSpinner is shown or hidden as a side
            ' effect, so calling this only to test a node still changes the display.
            afficheXmlSiPoids(True)
            Return True
        End If
        afficheXmlSiPoids(False)
        Return False
    End Function

    ''' <summary>
    ''' Affiche si le xml contient le sous noeud Poids ou Non.
    ''' </summary>
    ''' <param name="poids">Le noeud contient le sous noeud Poids ( True ) ou Non ( False )</param>
    ''' <returns>Retourne True</returns>
    Private Function afficheXmlSiPoids(ByVal poids As Boolean) As Boolean
        ' The Boolean result is fixed; only the visibility change matters to callers.
        MainForm2.PictureSpinner.Visible = poids
        Return True
    End Function

    ''' <summary>
    ''' Retourne le nombre d'activité
    ''' </summary>
    ''' <returns>Retourne le nombre d'activité</returns>
    Public Function compterNombreActivite() As Integer
        Dim nombreActivite As Integer = 0

        ' Only the second level is counted: each root node is a category and its direct children
        ' are entries, so a tree with 2, 0 and 3 entries under its first three roots and none
        ' under the others gives 5. Deeper descendants are not included.
        For Each treeNodi As TreeNode In MainForm2.NoteTree().Nodes
            nombreActivite = nombreActivite + treeNodi.Nodes.Count
        Next

        ' The Integer is assigned to Text through Visual Basic's implicit conversion, so the label
        ' always shows the total just computed.
        MainForm2.SummaryLabel().Text = nombreActivite

        Return nombreActivite
    End Function

    ''' <summary>
    ''' Retourne le noeud du jour passé en paramètre s'il existe.
    ''' </summary>
    ''' <param name="axeX">Le jour pour traverser le XML.</param>
    ''' <param name="xmD">Document du XML</param>
    ''' <returns>Retourne le noeud du jour passé en paramètre s'il existe, 
    ''' sinon Retourne Nothing.</returns>
    Public Function xmlChercherElementJourParJour(ByVal axeX As String,
                                                   ByVal xmD As XmlDocument) As XmlNode
        ' Built exactly as in xmlTraverser, so the same date string reaches the same element.
        Dim jourDuNoeud As String = ResourceStrings.GetString(1875657767) & axeX.Replace(ResourceStrings.GetString(1875657775), Nothing)

        ' Only direct children of the root are examined, in document order, with an ordinal,
        ' case-sensitive String.Equals; the first equal name wins, so a duplicated day would hide
        ' its later copy.
        For Each el As XmlNode In xmD.DocumentElement.ChildNodes
            If el.Name.Equals(jourDuNoeud) Then
                Return el
            End If
        Next

        ' Nothing means the day has never been created; callers use that to decide whether to
        ' build it with default values.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the entry texts of a day as six lists in fixed order, TitleOne through TitleSix,
    ''' matching indices 0 to 5 of the root nodes of MainForm2.NoteTree;
    ''' xmlMettreValeurUnJourAvecRapportAuTick copies list i into root i and depends on this order.
    ''' Each category child must exist, and each of its children must be an element, because the For
    ''' Each casts to XmlElement.
    ''' </summary>
    Public Function xmlObtenirNoeudActivites(ByVal lenoeud As XmlNode) As List(Of List(Of String))
        Dim totActiDuXml As New List(Of List(Of String))
        Dim listeStrEns_Nom_Ac As New List(Of String)

        ' lenoeud(name) is the default Item property and returns the first child element with that
        ' name; a missing category gives Nothing and ChildNodes then throws.
        For Each noe As XmlElement In lenoeud(StringResources.MessageTitles.TitleOne).ChildNodes
            ' An entry's InnerText is the whole stored line, such as the text built by
            ' xmlAjouterAliment, and it becomes a tree node label unchanged.
            listeStrEns_Nom_Ac.Add(noe.InnerText.ToString())
        Next

        ' An empty category still adds an empty list, so the result always holds exactly six
        ' lists.
        totActiDuXml.Add(listeStrEns_Nom_Ac)

        Dim listeStrLoisir_Nom_Ac As New List(Of String)

        For Each noe As XmlElement In lenoeud(StringResources.MessageTitles.TitleTwo).ChildNodes
            listeStrLoisir_Nom_Ac.Add(noe.InnerText.ToString())
        Next

        totActiDuXml.Add(listeStrLoisir_Nom_Ac)

        Dim listeStrDoc_Nom_Ac As New List(Of String)

        For Each noe As XmlElement In lenoeud(StringResources.MessageTitles.TitleThree).ChildNodes
            listeStrDoc_Nom_Ac.Add(noe.InnerText.ToString())
        Next

        totActiDuXml.Add(listeStrDoc_Nom_Ac)

        Dim listeStrProfess_Nom_Ac As New List(Of String)

        For Each noe As XmlElement In lenoeud(StringResources.MessageTitles.TitleFour).ChildNodes
            listeStrProfess_Nom_Ac.Add(noe.InnerText.ToString())
        Next

        totActiDuXml.Add(listeStrProfess_Nom_Ac)

        Dim listeStrSport_Nom_Ac As New List(Of String)

        For Each noe As XmlElement In lenoeud(StringResources.MessageTitles.TitleFive).ChildNodes
            listeStrSport_Nom_Ac.Add(noe.InnerText.ToString())
        Next

        totActiDuXml.Add(listeStrSport_Nom_Ac)

        Dim listeStr_Nom_Me As New List(Of String)

        For Each noe As XmlElement In lenoeud(StringResources.MessageTitles.TitleSix).ChildNodes
            listeStr_Nom_Me.Add(noe.InnerText.ToString())
        Next

        totActiDuXml.Add(listeStr_Nom_Me)

        Return totActiDuXml
    End Function

    ''' <summary>
    ''' Remplit l'arbre des activités avec le jour passé en paramètre. 
    ''' Si le jour n'existe pas, il est créé avec les valeurs par défaut.
    ''' </summary>
    ''' <returns>Retourne True</returns>
    Public Function xmlMettreValeurUnJourAvecRapportAuTick(ByVal juree As String, ByVal xmlLuAvecAjout As XmlDocument) As Boolean
        With MainForm2.NoteTree()
            ' The six root category nodes are kept and only their children are cleared, so
            ' NoteTree must already contain at least six roots; with fewer, Nodes(5) throws before
            ' the document is touched.
            .Nodes(0).Nodes.Clear()
            .Nodes(1).Nodes.Clear()
            .Nodes(2).Nodes.Clear()
            .Nodes(3).Nodes.Clear()
            .Nodes(4).Nodes.Clear()
            .Nodes(5).Nodes.Clear()
        End With

        ' The document is searched before any change, so the two branches below are exclusive: an
        ' existing day is shown as it is, a missing one is created first.
        Dim NoeudXMl As XmlNode = xmlChercherElementJourParJour(juree, xmlLuAvecAjout)

        ' IIf evaluates both results and returns an Object that is converted back to Boolean; the
        ' value is simply whether the lookup found a node.
        Dim existeNoeudXMl As Boolean = IIf((NoeudXMl Is Nothing), False, True)

        If existeNoeudXMl Then
            Dim totaleListesActivites As List(Of List(Of String)) = xmlObtenirNoeudActivites(NoeudXMl)

            Dim compt As Integer = 0
            ' A post-tested loop runs for compt 0 through 5, six passes in all, copying list compt
            ' into root compt; adding a seventh list or removing a root would break that pairing.
            Do
                For Each s As String In totaleListesActivites(compt)
                    MainForm2.NoteTree().Nodes(compt).Nodes.Add(s)
                Next
                compt += 1
            Loop While compt <= 5

            ' Expansion is reapplied from MainForm2.AllExpanded after the refill, so every
            ' category ends up either open or closed together, whatever the earlier state.
            If MainForm2.AllExpanded = True Then
                MainForm2.NoteTree().ExpandAll()
            Else
                MainForm2.NoteTree().CollapseAll()
            End If

            ' Called for its effect on PictureSpinner; the Boolean it returns is discarded.
            XmlExisteDuPoids(NoeudXMl)
            ' The tree is filled before the totals are redrawn; xmlMettreLesValeurs reads only the
            ' document, MainForm2.ActivityController and CurrentUser, not the tree.
            xmlMettreLesValeurs(juree, xmlLuAvecAjout)

        End If

        If Not existeNoeudXMl Then
            ' The new day takes the goals of the nearest stored day, or the user's allowed values,
            ' with balances equal to those goals, and is saved at once, so the file contains the
            ' day even before anything is added to it.
            xmlMettreValeurParDefaut(juree, xmlLuAvecAjout)
            xmlLuAvecAjout.Save(MainForm2.CurrentUser.cheminBolXml.ToString())
            ' A day just created has no weight child, so the spinner is hidden directly instead of
            ' through XmlExisteDuPoids.
            afficheXmlSiPoids(False)
            xmlMettreLesValeurs(juree, xmlLuAvecAjout)
        End If
        ' Runs on both paths; for a new day the tree was cleared above, so the count becomes 0.
        compterNombreActivite()

        Return True
    End Function

    ''' <summary>
    ''' Adds a food portion to a day: the per-100 values of aliment are scaled by poids, the entry
    ''' text is appended to the category chosen by typeElementAajouter, the four balances are
    ''' reduced and the document is saved to cheminBolXml. The entry text is returned, or Nothing
    ''' when the day does not exist, in which case nothing changes. A label outside the six known
    ''' ones throws before any balance is touched.
    ''' </summary>
    Public Function xmlAjouterAliment(ByVal aliment As Food,
                                      ByVal typeElementAajouter As String,
                                      ByVal date_Tic_Repas As String,
                                      ByVal poids As Single,
                                      ByVal choixElement As Byte,
                                      ByVal xmlDocLuAvecAjout As XmlDocument) As String

        Dim doJ As String = ResourceStrings.GetString(1875657767) & date_Tic_Repas.Replace(ResourceStrings.GetString(1875657775), Nothing)
        ' * binds tighter than \, so the product is divided by 100 with integer division, which
        ' rounds its operands to whole numbers and then truncates: poids 150 at 200 per 100 gives
        ' 30000 \ 100 = 300, while poids 33 at 50 per 100 gives 1650 \ 100 = 16.
        Dim pourCalorie As Integer = CInt(poids * aliment.Calories \ 100)

        ' The nutrients use ordinary division and keep fractions: poids 150 at 12.5 per 100 gives
        ' 18.75, passed to Utilities.RoundTo with 2 places.
        Dim pourProteine As Single = Utilities.RoundTo(poids * aliment.Proteins / 100, 2)
        Dim pourGlucide As Single = Utilities.RoundTo(poids * aliment.Carbohydrates / 100, 2)
        Dim pourLipide As Single = Utilities.RoundTo(poids * aliment.Lipids / 100, 2)
        ' The entry text is the food name followed by poids and the four computed amounts, joined
        ' by resource separator strings. When the entry is later removed or its category emptied,
        ' this same text goes to EntryFactory.GetCalorie and its siblings to credit the balances
        ' back, so the layout built here is what those readers receive; both ActivityItem2
        ' overloads build the same layout.
        Dim chaineAajouter As String = _
        aliment.Name & ResourceStrings.GetString(1875658674) & poids & ResourceStrings.GetString(1875658683) & pourCalorie.ToString() & ResourceStrings.GetString(1875658567) & pourProteine.ToString() & ResourceStrings.GetString(1875658577) & pourGlucide.ToString() & ResourceStrings.GetString(1875658594) & pourLipide.ToString() & ResourceStrings.GetString(1875658607)

        ' The element is created once and appended at most once; CreateElement only ties it to the
        ' document, and it is not part of the tree until AppendChild.
        Dim AParcourir As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658226))
        AParcourir.InnerText = chaineAajouter

        ' Only direct children of the root are scanned, as in xmlChercherElementJourParJour.
        For Each noeud As XmlNode In xmlDocLuAvecAjout.DocumentElement.ChildNodes

            If noeud.Name.Equals(doJ) Then
                ' The match is on the displayed label, not on the XML category name: each
                ' LabelStrings value maps to the MessageTitles value with the same ordinal, and
                ' the same mapping is repeated in every method below that converts a label.
                Select Case typeElementAajouter
                    Case StringResources.LabelStrings.LabelOne
                        noeud.Item(StringResources.MessageTitles.TitleOne).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelTwo
                        noeud.Item(StringResources.MessageTitles.TitleTwo).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelThree
                        noeud.Item(StringResources.MessageTitles.TitleThree).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelFour
                        noeud.Item(StringResources.MessageTitles.TitleFour).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelFive
                        noeud.Item(StringResources.MessageTitles.TitleFive).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelSix
                        noeud.Item(StringResources.MessageTitles.TitleSix).AppendChild(AParcourir)
                    Case Else
                        Throw New Exception(ResourceStrings.GetString(1875658619))
                End Select

                ' Balances are stored as remaining amounts, so adding food subtracts: a calorie
                ' balance of 800 becomes 500 after the 300 computed above. Going below zero is
                ' allowed and is shown in warning colours by xmlMettreLesValeurs.
                noeud.Item(ResourceStrings.GetString(1875658116)).InnerText = (CInt(noeud.Item(ResourceStrings.GetString(1875658116)).InnerText) - pourCalorie).ToString()
                ' Values are written with ToString and read back with CSng and CInt, all of which
                ' follow the current culture, so the stored number format depends on the culture
                ' in use when the file is written and read.
                noeud.Item(ResourceStrings.GetString(1875658735)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658735)).InnerText) - pourProteine).ToString()
                noeud.Item(ResourceStrings.GetString(1875658745)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658745)).InnerText) - pourGlucide).ToString()
                noeud.Item(ResourceStrings.GetString(1875658635)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658635)).InnerText) - pourLipide).ToString()
                ' Saved after each single addition; xmlAjouterAlimentSansSauvegarde makes the same
                ' edits without this save.
                xmlDocLuAvecAjout.Save(MainForm2.CurrentUser.cheminBolXml.ToString())

                ' choixElement 0 asks for an immediate redraw of the totals; any other value
                ' leaves the window untouched.
                If choixElement = 0 Then
                    xmlMettreLesValeurs(date_Tic_Repas, xmlDocLuAvecAjout)
                End If
                ' Returning inside the loop also ends the enumeration right after the document was
                ' changed.
                Return chaineAajouter
            End If

        Next

        ' Reached only when no day element has the computed name.
        Return Nothing
    End Function

    ''' <summary>
    ''' Réécrit dans le XML la catégorie du noeud passé en paramètre avec les enfants de ce noeud.
    ''' </summary>
    Public Function xmlReecrireCategorie(ByVal premierNoeud As TreeNode,
                                         ByVal dateJour As String,
                                         ByVal XmlDoc As XmlDocument) As Boolean
        Dim categorie As String
        Dim jourDuNoeud As String = ResourceStrings.GetString(1875657767) & dateJour.Replace(ResourceStrings.GetString(1875657775), Nothing)
        categorie = premierNoeud.Text

        ' premierNoeud must be a root category node, since its own Text is mapped to the XML
        ' category name; an entry node's text matches no label and throws before anything changes.
        Select Case categorie
            Case StringResources.LabelStrings.LabelOne
                categorie = StringResources.MessageTitles.TitleOne
            Case StringResources.LabelStrings.LabelTwo
                categorie = StringResources.MessageTitles.TitleTwo
            Case StringResources.LabelStrings.LabelThree
                categorie = StringResources.MessageTitles.TitleThree
            Case StringResources.LabelStrings.LabelFour
                categorie = StringResources.MessageTitles.TitleFour
            Case StringResources.LabelStrings.LabelFive
                categorie = StringResources.MessageTitles.TitleFive
            Case StringResources.LabelStrings.LabelSix
                categorie = StringResources.MessageTitles.TitleSix
            Case Else
                Throw New Exception(ResourceStrings.GetString(1875658619))
        End Select

        For Each noeudJour As XmlNode In XmlDoc.DocumentElement.ChildNodes
            If noeudJour.Name.Equals(jourDuNoeud) Then
                Dim listeCategories As XmlNodeList = noeudJour.ChildNodes

                For Each noeudCategorie As XmlNode In listeCategories
                    If noeudCategorie.Name.Equals(categorie) Then
                        ' RemoveAll clears every child and any attributes of the category element,
                        ' while the category element itself stays in place.
                        noeudCategorie.RemoveAll()

                        ' Entry texts are copied as they appear in the tree, in tree order, so a
                        ' label edited in the tree is stored exactly as shown. The four balances
                        ' are left as they are.
                        For Each enfant As TreeNode In premierNoeud.Nodes
                            Dim nouvelElement As XmlElement = XmlDoc.CreateElement(ResourceStrings.GetString(1875658226))
                            nouvelElement.InnerText = enfant.Text
                            noeudCategorie.AppendChild(nouvelElement)
                        Next

                        ' Saved only when both the day and the category were found; otherwise
                        ' False comes back and the document is unchanged.
                        XmlDoc.Save(MainForm2.CurrentUser.cheminBolXml)
                        Return True
                    End If
                Next
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Same flow as the Food overload, but the record already holds the amounts for its portion, so
    ''' nothing is scaled by 100: Calorie is used as is and the other three are converted to Single.
    ''' </summary>
    Public Function xmlAjouterAliment(ByVal enregistrement As ActivityItem2,
                                      ByVal typeElementAajouter As String,
                                      ByVal date_Tic_Repas As String,
                                      ByVal choixElement As Byte,
                                      ByVal xmlDocLuAvecAjout As XmlDocument) As String

        Dim doJ As String = ResourceStrings.GetString(1875657767) & date_Tic_Repas.Replace(ResourceStrings.GetString(1875657775), Nothing)
        ' Poids is converted only to be written into the entry text; it plays no part in the
        ' balance arithmetic.
        Dim poids As Single = CSng(enregistrement.Poids)
        Dim pourCalorie As Integer = enregistrement.Calorie
        Dim pourProteine As Single = CSng(enregistrement.Protide)
        Dim pourGlucide As Single = CSng(enregistrement.Glucide)
        Dim pourLipide As Single = CSng(enregistrement.Lipide)
        ' Same layout as the Food overload, so entries from both overloads reach EntryFactory in
        ' one format.
        Dim chaineAajouter As String = _
        enregistrement.Nom & ResourceStrings.GetString(1875658674) & poids.ToString() & ResourceStrings.GetString(1875658683) & pourCalorie.ToString() & ResourceStrings.GetString(1875658567) & pourProteine.ToString() & ResourceStrings.GetString(1875658577) & pourGlucide.ToString() & ResourceStrings.GetString(1875658594) & pourLipide.ToString() & ResourceStrings.GetString(1875658607)

        Dim AParcourir As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658226))
        AParcourir.InnerText = chaineAajouter

        For Each noeud As XmlNode In xmlDocLuAvecAjout.DocumentElement.ChildNodes

            If noeud.Name.Equals(doJ) Then
                Select Case typeElementAajouter
                    Case StringResources.LabelStrings.LabelOne
                        noeud.Item(StringResources.MessageTitles.TitleOne).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelTwo
                        noeud.Item(StringResources.MessageTitles.TitleTwo).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelThree
                        noeud.Item(StringResources.MessageTitles.TitleThree).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelFour
                        noeud.Item(StringResources.MessageTitles.TitleFour).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelFive
                        noeud.Item(StringResources.MessageTitles.TitleFive).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelSix
                        noeud.Item(StringResources.MessageTitles.TitleSix).AppendChild(AParcourir)
                    Case Else
                        Throw New Exception(ResourceStrings.GetString(1875658619))
                End Select

                ' Subtracts the record's own amounts: a record whose Calorie is 250 lowers a
                ' balance of 600 to 350.
                noeud.Item(ResourceStrings.GetString(1875658116)).InnerText = (CInt(noeud.Item(ResourceStrings.GetString(1875658116)).InnerText) - pourCalorie).ToString()
                noeud.Item(ResourceStrings.GetString(1875658735)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658735)).InnerText) - pourProteine).ToString()
                noeud.Item(ResourceStrings.GetString(1875658745)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658745)).InnerText) - pourGlucide).ToString()
                noeud.Item(ResourceStrings.GetString(1875658635)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658635)).InnerText) - pourLipide).ToString()
                ' Saved here; the otherwise identical xmlAjouterAlimentSansSauvegarde skips this
                ' step.
                xmlDocLuAvecAjout.Save(MainForm2.CurrentUser.cheminBolXml.ToString())

                If choixElement = 0 Then
                    xmlMettreLesValeurs(date_Tic_Repas, xmlDocLuAvecAjout)
                End If
                Return chaineAajouter
            End If

        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Same as the ActivityItem2 overload except that nothing is saved; the caller decides when to
    ''' write the document.
    ''' </summary>
    Public Function xmlAjouterAlimentSansSauvegarde(ByVal enregistrement As ActivityItem2,
                                                    ByVal typeElementAajouter As String,
                                                    ByVal date_Tic_Repas As String,
                                                    ByVal choixElement As Byte,
                                                    ByRef xmlDocLuAvecAjout As XmlDocument) As String

        Dim doJ As String = ResourceStrings.GetString(1875657767) & date_Tic_Repas.Replace(ResourceStrings.GetString(1875657775), Nothing)
        Dim poids As Single = CSng(enregistrement.Poids)
        Dim pourCalorie As Integer = enregistrement.Calorie
        Dim pourProteine As Single = CSng(enregistrement.Protide)
        Dim pourGlucide As Single = CSng(enregistrement.Glucide)
        Dim pourLipide As Single = CSng(enregistrement.Lipide)
        Dim chaineAajouter As String = _
        enregistrement.Nom & ResourceStrings.GetString(1875658674) & poids.ToString() & ResourceStrings.GetString(1875658683) & pourCalorie.ToString() & ResourceStrings.GetString(1875658567) & pourProteine.ToString() & ResourceStrings.GetString(1875658577) & pourGlucide.ToString() & ResourceStrings.GetString(1875658594) & pourLipide.ToString() & ResourceStrings.GetString(1875658607)

        Dim AParcourir As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658226))
        AParcourir.InnerText = chaineAajouter

        ' The document changes in memory only; ByRef hands back the same reference, and
        ' XmlDocument is a reference type, so the caller sees the edits either way.
        For Each noeud As XmlNode In xmlDocLuAvecAjout.DocumentElement.ChildNodes

            If noeud.Name.Equals(doJ) Then
                Select Case typeElementAajouter
                    Case StringResources.LabelStrings.LabelOne
                        noeud.Item(StringResources.MessageTitles.TitleOne).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelTwo
                        noeud.Item(StringResources.MessageTitles.TitleTwo).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelThree
                        noeud.Item(StringResources.MessageTitles.TitleThree).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelFour
                        noeud.Item(StringResources.MessageTitles.TitleFour).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelFive
                        noeud.Item(StringResources.MessageTitles.TitleFive).AppendChild(AParcourir)
                    Case StringResources.LabelStrings.LabelSix
                        noeud.Item(StringResources.MessageTitles.TitleSix).AppendChild(AParcourir)
                    Case Else
                        Throw New Exception(ResourceStrings.GetString(1875658619))
                End Select

                ' Balances drop by the record's amounts with no write to disk; until the caller
                ' saves, the file keeps the older balances while the window, when choixElement is
                ' 0, already shows the new ones.
                noeud.Item(ResourceStrings.GetString(1875658116)).InnerText = (CInt(noeud.Item(ResourceStrings.GetString(1875658116)).InnerText) - pourCalorie).ToString()
                noeud.Item(ResourceStrings.GetString(1875658735)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658735)).InnerText) - pourProteine).ToString()
                noeud.Item(ResourceStrings.GetString(1875658745)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658745)).InnerText) - pourGlucide).ToString()
                noeud.Item(ResourceStrings.GetString(1875658635)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658635)).InnerText) - pourLipide).ToString()

                If choixElement = 0 Then
                    xmlMettreLesValeurs(date_Tic_Repas, xmlDocLuAvecAjout)
                End If
                ' The entry text tells the caller the edit was made; Nothing below means the day
                ' was missing and nothing changed.
                Return chaineAajouter
            End If

        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Retire du jour l'élément du noeud passé en paramètre et remet ses valeurs dans le bilan du jour.
    ''' </summary>
    Public Function xmlRetirerElementDuJour(ByVal premierNoeud As TreeNode,
                                            ByVal dateJour As String,
                                            ByRef XmlDoc As XmlDocument) As Boolean
        ' premierNoeud is an entry node: its Text is both the stored entry line and the source of
        ' the amounts, and its Parent is the category node, so a root node here would give a
        ' Parent of Nothing and throw.
        Dim nomElement As String = premierNoeud.Text
        Dim categorie As String = premierNoeud.Parent.Text
        ' The four amounts are parsed from the entry text by EntryFactory, not read from the XML,
        ' so they reflect whatever the tree label holds.
        Dim calorie As Integer = EntryFactory.GetCalorie(premierNoeud.Text)
        Dim protide As Single = EntryFactory.GetProtide(premierNoeud.Text)
        Dim glucide As Single = EntryFactory.GetGlucide(premierNoeud.Text)
        Dim lipide As Single = EntryFactory.GetLipide(premierNoeud.Text)
        Dim jourDuNoeud As String = ResourceStrings.GetString(1875657767) & dateJour.Replace(ResourceStrings.GetString(1875657775), Nothing)

        ' The category mapping runs before any change, so an unknown label throws with the
        ' document and tree untouched.
        Select Case categorie
            Case StringResources.LabelStrings.LabelOne
                categorie = StringResources.MessageTitles.TitleOne
            Case StringResources.LabelStrings.LabelTwo
                categorie = StringResources.MessageTitles.TitleTwo
            Case StringResources.LabelStrings.LabelThree
                categorie = StringResources.MessageTitles.TitleThree
            Case StringResources.LabelStrings.LabelFour
                categorie = StringResources.MessageTitles.TitleFour
            Case StringResources.LabelStrings.LabelFive
                categorie = StringResources.MessageTitles.TitleFive
            Case StringResources.LabelStrings.LabelSix
                categorie = StringResources.MessageTitles.TitleSix
            Case Else
                Throw New Exception(ResourceStrings.GetString(1875658619))
        End Select

        For Each noeudJour As XmlNode In XmlDoc.DocumentElement.ChildNodes
            If noeudJour.Name.Equals(jourDuNoeud) Then
                Dim listeCategories As XmlNodeList = noeudJour.ChildNodes

                For Each noeudCategorie As XmlNode In listeCategories
                    If noeudCategorie.Name.Equals(categorie) Then
                        Dim listeElements As XmlNodeList = noeudCategorie.ChildNodes

                        ' Matching is on exact InnerText and only the first equal entry is
                        ' removed; two identical entries need two calls.
                        For Each element As XmlNode In listeElements
                            If element.InnerText.Equals(nomElement) Then
                                ' Removing food credits the balances back: a calorie balance of
                                ' 350 with an entry worth 250 returns to 600, the reverse of the
                                ' subtraction in xmlAjouterAliment.
                                noeudJour(ResourceStrings.GetString(1875658116)).InnerText = (CInt(noeudJour(ResourceStrings.GetString(1875658116)).InnerText) + calorie).ToString()
                                noeudJour(ResourceStrings.GetString(1875658735)).InnerText = (CSng(noeudJour(ResourceStrings.GetString(1875658735)).InnerText) + protide).ToString()
                                noeudJour(ResourceStrings.GetString(1875658745)).InnerText = (CSng(noeudJour(ResourceStrings.GetString(1875658745)).InnerText) + glucide).ToString()
                                noeudJour(ResourceStrings.GetString(1875658635)).InnerText = (CSng(noeudJour(ResourceStrings.GetString(1875658635)).InnerText) + lipide).ToString()
                                ' The XML element and the tree node are removed together so the
                                ' tree keeps mirroring the day's category.
                                noeudCategorie.RemoveChild(element)
                                premierNoeud.Remove()
                                ' The totals are redrawn here, but the document is not saved;
                                ' XmlDoc is left for the caller to write.
                                xmlMettreLesValeurs(dateJour, XmlDoc)
                                ' Exit For leaves only the innermost loop, right after RemoveChild
                                ' changed the list being enumerated; the category and day loops
                                ' keep running over the remaining siblings.
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If
        Next

        ' The count and its label are refreshed, and True returned, whether or not an entry was
        ' found.
        compterNombreActivite()
        Return True
    End Function

    ''' <summary>
    ''' Retourne les valeurs autorisées du jour le plus proche de celui passé en paramètre, 
    ''' ou les valeurs de l'utilisateur s'il n'y a aucun jour.
    ''' </summary>
    Public Function xmlGetValeurDefault(ByVal choixElement As String,
                                        ByVal xmlDoc As XmlDocument) As Collections.ArrayList
        Dim ecart As Integer
        Dim dateCherchee As Date
        Dim ecartRetenu As Integer
        Dim noeudRetenu As XmlNode
        Dim resultat As New Collections.ArrayList
        ' ecartRetenu starts at 1 as a marker for no earlier day seen yet, since every gap
        ' retained in the first pass is negative.
        ecartRetenu = 1
        noeudRetenu = Nothing
        ' choixElement is parsed with CDate, so it must be a date string the current culture
        ' accepts; every child of the root must also have a name convertirNomEnDate can parse, or
        ' the loop throws.
        dateCherchee = CDate(choixElement)

        For Each noeud As XmlNode In xmlDoc.DocumentElement.ChildNodes
            ' The gap is the day's date minus the requested date in whole days, rounded by CInt: a
            ' day three days earlier gives -3, while the requested day itself gives 0 and is never
            ' picked.
            ecart = CInt(convertirNomEnDate(noeud.Name).Subtract(dateCherchee).TotalDays)
            ' First pass, nearest earlier day: among negative gaps the largest wins, so with days
            ' at -5, -2 and -9 the retained gap ends at -2.
            If ecart < 0 Then
                If ecartRetenu = 1 Then
                    ecartRetenu = ecart
                    noeudRetenu = noeud
                ElseIf ecart > ecartRetenu Then
                    ecartRetenu = ecart
                    noeudRetenu = noeud
                End If
                ' -1 is the closest an earlier day can be, so the scan stops there.
                If ecart = -1 Then
                    Exit For
                End If
            End If
        Next

        ' The second pass runs only when no earlier day exists; -1 then becomes the marker for
        ' nothing found, since every gap retained here is positive.
        If ecartRetenu = 1 Then
            ecartRetenu = -1

            For Each noeud As XmlNode In xmlDoc.DocumentElement.ChildNodes
                ecart = CInt(convertirNomEnDate(noeud.Name).Subtract(dateCherchee).TotalDays)
                ' Among positive gaps the smallest wins and 1 stops the scan: with days at +4 and
                ' +2 the retained gap is 2.
                If ecart > 0 Then
                    If ecartRetenu = -1 Then
                        ecartRetenu = ecart
                        noeudRetenu = noeud
                    ElseIf ecart < ecartRetenu Then
                        ecartRetenu = ecart
                        noeudRetenu = noeud
                    End If
                    If ecart = 1 Then
                        Exit For
                    End If
                End If
            Next

            ' With no other day stored, or only the requested day itself, the user's own allowed
            ' values are returned in the order calorie, protide, glucide, lipide.
            If ecartRetenu = -1 Then
                resultat.Add(MainForm2.CurrentUser.calorieAutorise)
                resultat.Add(MainForm2.CurrentUser.protideAutorise)
                resultat.Add(MainForm2.CurrentUser.glucideAutorise)
                resultat.Add(MainForm2.CurrentUser.lipideAutorise)
                Return resultat
            End If
        End If

        ' A stored day yields its goal attributes as strings in the same order: calorie, protein,
        ' carbohydrate, lipid. Callers convert them by position with CInt and CSng, so this order
        ' and the user-value order above must stay aligned.
        If noeudRetenu IsNot Nothing Then
            resultat.Add(noeudRetenu(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658116)))
            resultat.Add(noeudRetenu(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658735)))
            resultat.Add(noeudRetenu(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658745)))
            resultat.Add(noeudRetenu(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658635)))
            Return resultat
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Ajoute le jour dans le fichier XML passé en paramètre avec les valeurs passées en paramètre, s'il n'existe pas.
    ''' </summary>
    ''' <returns>Retourne True.</returns>
    Public Function xmlRecreerElementJourly(ByVal choixElement As String,
                                            ByVal calorie As Integer,
                                            ByVal protide As Single,
                                            ByVal glucide As Single,
                                            ByVal lipide As Single,
                                            ByVal chemin As String) As Boolean

        ' Unlike the other builders this one loads its own document from chemin and saves back to
        ' that path, so it neither sees nor updates any XmlDocument a caller already holds.
        Dim xmlDocLuAvecAjout As XmlDocument = New XmlDocument
        ' With XmlResolver set to Nothing, Load does not fetch external resources such as a DTD
        ' the file refers to.
        xmlDocLuAvecAjout.XmlResolver = Nothing
        xmlDocLuAvecAjout.Load(chemin)
        Dim objXmlBase As XmlNode = xmlChercherElementJourParJour(choixElement, xmlDocLuAvecAjout)
        Dim existeNoeudXMl As Boolean = IIf((objXmlBase Is Nothing), False, True)

        If Not existeNoeudXMl Then
            ' Same name construction as every lookup, so the day can be found again with the same
            ' date string.
            Dim jourAccrocheXmls As String = ResourceStrings.GetString(1875657767) & choixElement.Replace(ResourceStrings.GetString(1875657775), Nothing)
            Dim xmlnoeud As XmlElement = xmlDocLuAvecAjout.CreateElement(jourAccrocheXmls)

            Dim listeSousXmlEnseigne As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleOne)
            Dim listeSousXmlLoisir As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleTwo)
            Dim listeSousXmlDomustique As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleThree)
            Dim listeSousXmlProfessionnel As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleFour)
            Dim listeSousXmlSportif As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleFive)
            Dim sousXmlRepas As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleSix)

            ' The balances start equal to the given goals, meaning nothing consumed yet;
            ' xmlTraverser later reads them as the remaining amounts.
            Dim sousElementCalorie As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658116))
            Dim sousElementProteine As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658735))
            Dim sousElementLipide As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658635))
            Dim sousElementGlucide As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658745))

            Dim elementPrincipal As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658659))
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658116), calorie.ToString())
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658735), protide.ToString())
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658745), glucide.ToString())
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658635), lipide.ToString())

            ' The day is attached first so the Item lookups below can reach it by name; Item
            ' returns the first child with that name, which is this new one because the lookup
            ' above found none.
            xmlDocLuAvecAjout.DocumentElement.AppendChild(xmlnoeud)

            ' Append order fixes document order: six categories, then the calorie, protein,
            ' carbohydrate and lipid balances, then the goal element. The creation order above
            ' differs for the lipid and carbohydrate balances, which has no effect.
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlEnseigne)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlLoisir)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlDomustique)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlProfessionnel)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlSportif)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousXmlRepas)

            ' AppendChild returns the appended node, so its InnerText is set in the same
            ' statement.
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementCalorie).InnerText = calorie.ToString()
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementProteine).InnerText = protide.ToString()
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementGlucide).InnerText = glucide.ToString()
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementLipide).InnerText = lipide.ToString()
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(elementPrincipal)

            ' Saved only when the day was added; an existing day is left exactly as found and True
            ' is still returned.
            xmlDocLuAvecAjout.Save(chemin)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Remets les valeurs par defaut, remets p, g, l, m dans le XMl et l'enregistre.
    ''' </summary>
    ''' <returns>Retourne True.</returns>
    Public Function xmlMettreValeurParDefautEtSauvegarder(ByVal choixElement As String,
                                                          ByVal xmlDocLuAvecAjout As XmlDocument) As Boolean

        Dim objXmlBase As XmlNode = xmlChercherElementJourParJour(choixElement, xmlDocLuAvecAjout)
        Dim existeNoeudXMl As Boolean = IIf((objXmlBase Is Nothing), False, True)

        If Not existeNoeudXMl Then
            Dim calorie As Integer
            Dim listValeur As Collections.ArrayList
            Dim jourAccrocheXmls As String = ResourceStrings.GetString(1875657767) & choixElement.Replace(ResourceStrings.GetString(1875657775), Nothing)
            Dim glucide, lipide As Single
            Dim xmlnoeud As XmlElement = xmlDocLuAvecAjout.CreateElement(jourAccrocheXmls)

            Dim listeSousXmlEnseigne As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleOne)
            Dim listeSousXmlLoisir As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleTwo)
            Dim listeSousXmlDomustique As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleThree)
            Dim listeSousXmlProfessionnel As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleFour)
            Dim listeSousXmlSportif As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleFive)
            Dim sousXmlRepas As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleSix)

            Dim sousElementCalorie As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658116))
            Dim sousElementProteine As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658735))
            Dim sousElementLipide As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658635))
            Dim sousElementGlucide As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658745))
            Dim elementPrincipal As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658659))

            ' Goals come from the nearest stored day or from the user's allowed values; the
            ' ArrayList entries are converted by position: 0 calorie, 1 protide, 2 glucide, 3
            ' lipide.
            listValeur = xmlGetValeurDefault(choixElement, xmlDocLuAvecAjout)
            calorie = CInt(listValeur(0))
            Dim protide As Single = CSng(listValeur(1))
            glucide = CSng(listValeur(2))
            lipide = CSng(listValeur(3))

            ' Unlike xmlRecreerElementJourly the values are not supplied by the caller, but the
            ' child structure produced is the same.
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658116), calorie.ToString())
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658735), protide.ToString())
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658745), glucide.ToString())
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658635), lipide.ToString())
            xmlDocLuAvecAjout.DocumentElement.AppendChild(xmlnoeud)

            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlEnseigne)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlLoisir)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlDomustique)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlProfessionnel)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlSportif)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousXmlRepas)

            ' CStr here and ToString in the sibling builders give the same culture-formatted text.
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementCalorie).InnerText = CStr(calorie)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementProteine).InnerText = CStr(protide)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementGlucide).InnerText = CStr(glucide)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementLipide).InnerText = CStr(lipide)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(elementPrincipal)

            ' Saved to cheminBolXml rather than to a caller-given path.
            xmlDocLuAvecAjout.Save(MainForm2.CurrentUser.cheminBolXml)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Remets les valeurs par defaut, remets p, g, l, m dans le XMl
    ''' </summary>
    ''' <returns>Retourne True.</returns>
    Public Function xmlMettreValeurParDefaut(ByVal choixElement As String,
                                             ByRef xmlDocLuAvecAjout As XmlDocument) As Boolean

        ' Same construction as xmlMettreValeurParDefautEtSauvegarder without the save;
        ' xmlMettreValeurUnJourAvecRapportAuTick saves right after calling it.
        Dim objXmlBase As XmlNode = xmlChercherElementJourParJour(choixElement, xmlDocLuAvecAjout)
        Dim existeNoeudXMl As Boolean = IIf((objXmlBase Is Nothing), False, True)

        If Not existeNoeudXMl Then
            Dim calorie As Integer
            Dim listValeur As Collections.ArrayList
            Dim jourAccrocheXmls As String = ResourceStrings.GetString(1875657767) & choixElement.Replace(ResourceStrings.GetString(1875657775), Nothing)
            Dim glucide, lipide As Single
            Dim xmlnoeud As XmlElement = xmlDocLuAvecAjout.CreateElement(jourAccrocheXmls)

            Dim listeSousXmlEnseigne As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleOne)
            Dim listeSousXmlLoisir As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleTwo)
            Dim listeSousXmlDomustique As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleThree)
            Dim listeSousXmlProfessionnel As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleFour)
            Dim listeSousXmlSportif As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleFive)
            Dim sousXmlRepas As XmlElement = xmlDocLuAvecAjout.CreateElement(StringResources.MessageTitles.TitleSix)

            Dim sousElementCalorie As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658116))
            Dim elementPrincipal As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658659))
            Dim sousElementProteine As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658735))
            Dim sousElementLipide As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658635))
            Dim sousElementGlucide As XmlElement = xmlDocLuAvecAjout.CreateElement(ResourceStrings.GetString(1875658745))

            ' The lookup runs before the new day is appended; the requested day would be skipped
            ' anyway, since a gap of 0 is never chosen.
            listValeur = xmlGetValeurDefault(choixElement, xmlDocLuAvecAjout)
            calorie = CInt(listValeur(0))
            Dim protide As Single = CSng(listValeur(1))
            glucide = CSng(listValeur(2))
            lipide = CSng(listValeur(3))

            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658116), calorie.ToString())
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658735), protide.ToString())
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658745), glucide.ToString())
            elementPrincipal.SetAttribute(ResourceStrings.GetString(1875658635), lipide.ToString())
            xmlDocLuAvecAjout.DocumentElement.AppendChild(xmlnoeud)

            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlEnseigne)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlLoisir)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlDomustique)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlProfessionnel)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(listeSousXmlSportif)
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousXmlRepas)

            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementCalorie).InnerText = calorie.ToString()
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementProteine).InnerText = protide.ToString()
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementGlucide).InnerText = glucide.ToString()
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(sousElementLipide).InnerText = lipide.ToString()
            xmlDocLuAvecAjout.DocumentElement.Item(jourAccrocheXmls).AppendChild(elementPrincipal)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Affiche le bilan du jour passé en paramètre dans la fenêtre principale.
    ''' </summary>
    ''' <returns>Retourne True.</returns>
    Public Function xmlMettreLesValeurs(ByVal choixElement As String, ByRef xmlDocLuAvecAjout As XmlDocument) As Boolean
        Dim depenseEnergetique As Integer
        ' Reads the day's balances and goals; if the day does not exist, xmlTraverser returns
        ' Nothing and every use of xmlBal below throws, so callers create the day first.
        Dim xmlBal As DisplayMetrics = xmlTraverser(xmlDocLuAvecAjout, choixElement)

        ' StatusTitle shows only the activity calorie total from MainForm2.ActivityController,
        ' independent of the day's food.
        MainForm2.StatusTitle.Text = MainForm2.ActivityController.getTotalCalorie().ToString()

        ' With comptabiliseActivites at 0, activity totals are added on top: the consumed figure
        ' becomes goal minus remaining plus activity, and each bar's maximum is its goal plus the
        ' matching activity total. With goal 2000, remaining 500 and activity 300 the label shows
        ' 1800; with any other setting it shows 1500.
        If MainForm2.CurrentUser.comptabiliseActivites = 0 Then
            MainForm2.StatusClock.Text = (xmlBal.CalorieGoal - xmlBal.CaloriesLeft + MainForm2.ActivityController.getTotalCalorie()).ToString()
            MainForm2.PglPanelToolbar.ProtideProgressBar(xmlBal.ProteinsLeft, xmlBal.ProteinGoal + MainForm2.ActivityController.getTotalProtide())
            MainForm2.PglPanelToolbar.GlucideProgressBar(xmlBal.CarbohydratesLeft, xmlBal.CarbohydrateGoal + MainForm2.ActivityController.getTotalGlucide())
            MainForm2.PglPanelToolbar.LipideProgressBar(xmlBal.LipidsLeft, xmlBal.LipidGoal + MainForm2.ActivityController.getTotalLipide())
        Else
            MainForm2.StatusClock.Text = (xmlBal.CalorieGoal - xmlBal.CaloriesLeft).ToString()
            MainForm2.PglPanelToolbar.ProtideProgressBar(xmlBal.ProteinsLeft, xmlBal.ProteinGoal)
            MainForm2.PglPanelToolbar.GlucideProgressBar(xmlBal.CarbohydratesLeft, xmlBal.CarbohydrateGoal)
            MainForm2.PglPanelToolbar.LipideProgressBar(xmlBal.LipidsLeft, xmlBal.LipidGoal)
        End If

        ' StatusValue always shows the raw remaining calories, with no activity adjustment.
        MainForm2.StatusValue.Text = CStr(xmlBal.CaloriesLeft)

        ' If CurrentUser.objectif matches none of the three captions, objectifBalance keeps the
        ' zero default value of its enum.
        Dim objectifBalance As Composants.BalanceToopStrip.Objectif
        If MainForm2.CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionOne) Then
            objectifBalance = Composants.BalanceToopStrip.Objectif.Perdre
        ElseIf MainForm2.CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionTwo) Then
            objectifBalance = Composants.BalanceToopStrip.Objectif.Maintenir
        ElseIf MainForm2.CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionThree) Then
            objectifBalance = Composants.BalanceToopStrip.Objectif.Prendre
        End If

        depenseEnergetique = MainForm2.CurrentUser.depenseEnergetique
        ' The balance bar always counts activity calories in the consumed figure, whatever
        ' comptabiliseActivites holds, and also receives the activity total separately.
        MainForm2.BalanceToolbar.Dessine(depenseEnergetique, xmlBal.CalorieGoal - xmlBal.CaloriesLeft + MainForm2.ActivityController.getTotalCalorie(), MainForm2.ActivityController.getTotalCalorie(), objectifBalance)

        ' The estimate uses consumed calories without activity: with depenseEnergetique 2500, goal
        ' 2000 and remaining 500, the difference is 2500 - 1500 = 1000, times 30 gives 30000, then
        ' divided by StringResources.LimitValues.Threshold. The result is negative when
        ' consumption exceeds depenseEnergetique.
        Dim estimation As Single = CSng((depenseEnergetique - (xmlBal.CalorieGoal - xmlBal.CaloriesLeft)) * 30 / StringResources.LimitValues.Threshold)
        Dim estimationAffichee As Single
        ' The estimate is in kilograms; it goes through Utilities.KilogramsToPounds only when the
        ' user's unit is the pound. Otherwise it is shown as computed.
        If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
            estimationAffichee = Utilities.KilogramsToPounds(estimation)
        Else
            estimationAffichee = estimation
        End If
        ' The displayed value passes through Utilities.RoundTo with 2 places and is sent together
        ' with the user's unit string.
        MainForm2.BalanceToolbar.ChangeEstimation(Utilities.RoundTo(estimationAffichee, 2), MainForm2.CurrentUser.unitePoids)

        ' Negative remaining calories turn both status labels OrangeRed; the banner visibility set
        ' in this block is overwritten by the combined test further down.
        If xmlBal.CaloriesLeft < 0 Then
            MainForm2.StatusValue.ForeColor = Color.OrangeRed
            MainForm2.StatusTotal.ForeColor = Color.OrangeRed
            MainForm2.PictureBanner.Visible = True
        Else
            MainForm2.StatusValue.ForeColor = Color.Gainsboro
            MainForm2.StatusTotal.ForeColor = Color.Gainsboro
            MainForm2.PictureBanner.Visible = False
        End If

        ' Each nutrient bar is coloured on its own: red when its remaining amount is negative,
        ' black otherwise, with a new brush each time.
        If xmlBal.ProteinsLeft < 0 Then
            MainForm2.PglPanelToolbar.ColorProtide = New SolidBrush(Color.Red)
        Else
            MainForm2.PglPanelToolbar.ColorProtide = New SolidBrush(Color.Black)
        End If

        If xmlBal.CarbohydratesLeft < 0 Then
            MainForm2.PglPanelToolbar.ColorGlucide = New SolidBrush(Color.Red)
        Else
            MainForm2.PglPanelToolbar.ColorGlucide = New SolidBrush(Color.Black)
        End If

        If xmlBal.LipidsLeft < 0 Then
            MainForm2.PglPanelToolbar.ColorLipide = New SolidBrush(Color.Red)
        Else
            MainForm2.PglPanelToolbar.ColorLipide = New SolidBrush(Color.Black)
        End If

        ' Final banner rule: visible when any of the four balances is negative, hidden only when
        ' all are zero or above; 200 calories left with lipids at -3.5 still shows it.
        If xmlBal.CaloriesLeft >= 0 AndAlso xmlBal.ProteinsLeft >= 0 AndAlso xmlBal.CarbohydratesLeft >= 0 AndAlso xmlBal.LipidsLeft >= 0 Then
            MainForm2.PictureBanner.Visible = False
        Else
            MainForm2.PictureBanner.Visible = True
        End If

        Return True
    End Function

    ''' <summary>
    ''' Moves an entry between categories of a day. A new element with the entry's text is appended
    ''' under the category for typeActivite, the first element with that text is removed from the
    ''' category named by the node's parent, the file is saved, and the tree node is moved under the
    ''' matching root. Balances are untouched. False comes back when the day or the original entry
    ''' is not found.
    ''' </summary>
    Public Function xmlSupprimerElement(ByVal premierNoeud As TreeNode,
                   ByVal typeActivite As String,
                   ByVal nomDuCXml As String,
                   ByVal XmlDoc As XmlDocument) As Boolean
        Dim nomDeLaActivite As String = premierNoeud.Text
        Dim typeActiviteModifie As String
        Dim categorieParente As String = premierNoeud.Parent.Text
        Dim jourDuNoeud As String = ResourceStrings.GetString(1875657767) & nomDuCXml.Replace(ResourceStrings.GetString(1875657775), Nothing)
        Dim xmln As XmlElement = XmlDoc.CreateElement(ResourceStrings.GetString(1875658226))
        xmln.InnerText = nomDeLaActivite

        ' The copy is appended first; if typeActivite names the same category as the parent, the
        ' removal below takes the older, earlier element with that text, so the entry simply moves
        ' to the end of the list.
        For Each xmlno As XmlNode In XmlDoc.DocumentElement.ChildNodes
            If xmlno.Name.Equals(jourDuNoeud) Then
                Select Case typeActivite
                    Case StringResources.LabelStrings.LabelOne
                        xmlno.Item(StringResources.MessageTitles.TitleOne).AppendChild(xmln)
                    Case StringResources.LabelStrings.LabelTwo
                        xmlno.Item(StringResources.MessageTitles.TitleTwo).AppendChild(xmln)
                    Case StringResources.LabelStrings.LabelThree
                        xmlno.Item(StringResources.MessageTitles.TitleThree).AppendChild(xmln)
                    Case StringResources.LabelStrings.LabelFour
                        xmlno.Item(StringResources.MessageTitles.TitleFour).AppendChild(xmln)
                    Case StringResources.LabelStrings.LabelFive
                        xmlno.Item(StringResources.MessageTitles.TitleFive).AppendChild(xmln)
                    Case StringResources.LabelStrings.LabelSix
                        xmlno.Item(StringResources.MessageTitles.TitleSix).AppendChild(xmln)
                    Case Else
                        Throw New Exception(ResourceStrings.GetString(1875658619))
                End Select
                ' Exit For stops at the first day with that name; when the day is missing no copy
                ' is appended and the removal loop below finds nothing.
                Exit For
            End If
        Next

        Dim nomActiviteToutCetteDate As String = nomDeLaActivite
        typeActiviteModifie = Nothing

        ' The source category comes from the tree parent and the destination from typeActivite,
        ' each mapped on its own.
        Select Case categorieParente
            Case StringResources.LabelStrings.LabelOne
                typeActiviteModifie = StringResources.MessageTitles.TitleOne
            Case StringResources.LabelStrings.LabelTwo
                typeActiviteModifie = StringResources.MessageTitles.TitleTwo
            Case StringResources.LabelStrings.LabelThree
                typeActiviteModifie = StringResources.MessageTitles.TitleThree
            Case StringResources.LabelStrings.LabelFour
                typeActiviteModifie = StringResources.MessageTitles.TitleFour
            Case StringResources.LabelStrings.LabelFive
                typeActiviteModifie = StringResources.MessageTitles.TitleFive
            Case StringResources.LabelStrings.LabelSix
                typeActiviteModifie = StringResources.MessageTitles.TitleSix
            Case Else
                Throw New Exception(ResourceStrings.GetString(1875658619))
        End Select

        For Each xmlCheminTIGER As XmlNode In XmlDoc.DocumentElement.ChildNodes
            If xmlCheminTIGER.Name.Equals(jourDuNoeud) Then

                Dim listeXmlCheminEnfantWAPINS As XmlNodeList = xmlCheminTIGER.ChildNodes

                For Each xmlCheminEnfantWAPINS As XmlNode In listeXmlCheminEnfantWAPINS
                    If xmlCheminEnfantWAPINS.Name.Equals(typeActiviteModifie) Then

                        Dim listeXMLNoeudEnfantXMLPOUI As XmlNodeList = xmlCheminEnfantWAPINS.ChildNodes

                        For Each xmlNoeudEnfantXMLPOUI As XmlNode In listeXMLNoeudEnfantXMLPOUI
                            ' Exact-text match against the saved name; only the first equal
                            ' element in the source category is removed.
                            If xmlNoeudEnfantXMLPOUI.InnerText.Equals(nomActiviteToutCetteDate) Then

                                xmlCheminEnfantWAPINS.RemoveChild(xmlNoeudEnfantXMLPOUI)
                                ' The file is written before the tree changes, so an exception in
                                ' the tree update below still leaves the moved entry saved.
                                XmlDoc.Save(MainForm2.CurrentUser.cheminBolXml.ToString())
                                premierNoeud.Remove()

                                ' Root indices follow the XML category order, 0 for LabelOne up to
                                ' 5 for LabelSix; the entry is re-added at the end of that root's
                                ' children.
                                Select Case typeActivite
                                    Case StringResources.LabelStrings.LabelOne
                                        MainForm2.NoteTree().Nodes(0).Nodes.Add(nomDeLaActivite)
                                    Case StringResources.LabelStrings.LabelTwo
                                        MainForm2.NoteTree().Nodes(1).Nodes.Add(nomDeLaActivite)
                                    Case StringResources.LabelStrings.LabelThree
                                        MainForm2.NoteTree().Nodes(2).Nodes.Add(nomDeLaActivite)
                                    Case StringResources.LabelStrings.LabelFour
                                        MainForm2.NoteTree().Nodes(3).Nodes.Add(nomDeLaActivite)
                                    Case StringResources.LabelStrings.LabelFive
                                        MainForm2.NoteTree().Nodes(4).Nodes.Add(nomDeLaActivite)
                                    Case StringResources.LabelStrings.LabelSix
                                        MainForm2.NoteTree().Nodes(5).Nodes.Add(nomDeLaActivite)
                                    Case Else
                                        Throw New Exception(ResourceStrings.GetString(1875658539))
                                End Select

                                Return True
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Same move as xmlSupprimerElement but nothing is saved; the edited XmlDoc and the tree are
    ''' left for the caller to persist.
    ''' </summary>
    Public Function xmlSupprimerElementSansSauvegarde(ByVal premierNoeud As TreeNode,
                  ByVal typeActivite As String,
                  ByVal nomDuCXml As String,
                  ByRef XmlDoc As XmlDocument) As Boolean
        Dim nomDeLaActivite As String = premierNoeud.Text
        Dim typeActiviteModifie As String
        Dim categorieParente As String = premierNoeud.Parent.Text
        Dim jourDuNoeud As String = ResourceStrings.GetString(1875657767) & nomDuCXml.Replace(ResourceStrings.GetString(1875657775), Nothing)
        Dim xmln As XmlElement = XmlDoc.CreateElement(ResourceStrings.GetString(1875658226))
        xmln.InnerText = nomDeLaActivite

        For Each xmlno As XmlNode In XmlDoc.DocumentElement.ChildNodes
            If xmlno.Name.Equals(jourDuNoeud) Then
                Select Case typeActivite
                    Case StringResources.LabelStrings.LabelOne
                        xmlno.Item(StringResources.MessageTitles.TitleOne).AppendChild(xmln)
                    Case StringResources.LabelStrings.LabelTwo
                        xmlno.Item(StringResources.MessageTitles.TitleTwo).AppendChild(xmln)
                    Case StringResources.LabelStrings.LabelThree
                        xmlno.Item(StringResources.MessageTitles.TitleThree).AppendChild(xmln)
                    Case StringResources.LabelStrings.LabelFour
                        xmlno.Item(StringResources.MessageTitles.TitleFour).AppendChild(xmln)
                    Case StringResources.LabelStrings.LabelFive
                        xmlno.Item(StringResources.MessageTitles.TitleFive).AppendChild(xmln)
                    Case StringResources.LabelStrings.LabelSix
                        xmlno.Item(StringResources.MessageTitles.TitleSix).AppendChild(xmln)
                    Case Else
                        Throw New Exception(ResourceStrings.GetString(1875658619))
                End Select
                Exit For
            End If
        Next

        Dim nomActiviteToutCetteDate As String = nomDeLaActivite
        typeActiviteModifie = Nothing

        Select Case categorieParente
            Case StringResources.LabelStrings.LabelOne
                typeActiviteModifie = StringResources.MessageTitles.TitleOne
            Case StringResources.LabelStrings.LabelTwo
                typeActiviteModifie = StringResources.MessageTitles.TitleTwo
            Case StringResources.LabelStrings.LabelThree
                typeActiviteModifie = StringResources.MessageTitles.TitleThree
            Case StringResources.LabelStrings.LabelFour
                typeActiviteModifie = StringResources.MessageTitles.TitleFour
            Case StringResources.LabelStrings.LabelFive
                typeActiviteModifie = StringResources.MessageTitles.TitleFive
            Case StringResources.LabelStrings.LabelSix
                typeActiviteModifie = StringResources.MessageTitles.TitleSix
            Case Else
                Throw New Exception(ResourceStrings.GetString(1875658619))
        End Select

        For Each xmlCheminTIGER As XmlNode In XmlDoc.DocumentElement.ChildNodes
            If xmlCheminTIGER.Name.Equals(jourDuNoeud) Then

                Dim listeXmlCheminEnfantWAPINS As XmlNodeList = xmlCheminTIGER.ChildNodes

                For Each xmlCheminEnfantWAPINS As XmlNode In listeXmlCheminEnfantWAPINS
                    If xmlCheminEnfantWAPINS.Name.Equals(typeActiviteModifie) Then

                        Dim listeXMLNoeudEnfantXMLPOUI As XmlNodeList = xmlCheminEnfantWAPINS.ChildNodes

                        For Each xmlNoeudEnfantXMLPOUI As XmlNode In listeXMLNoeudEnfantXMLPOUI
                            If xmlNoeudEnfantXMLPOUI.InnerText.Equals(nomActiviteToutCetteDate) Then

                                ' The removal and the tree move happen without a save, so the file
                                ' differs from the window until the caller writes XmlDoc.
                                xmlCheminEnfantWAPINS.RemoveChild(xmlNoeudEnfantXMLPOUI)
                                premierNoeud.Remove()

                                Select Case typeActivite
                                    Case StringResources.LabelStrings.LabelOne
                                        MainForm2.NoteTree().Nodes(0).Nodes.Add(nomDeLaActivite)
                                    Case StringResources.LabelStrings.LabelTwo
                                        MainForm2.NoteTree().Nodes(1).Nodes.Add(nomDeLaActivite)
                                    Case StringResources.LabelStrings.LabelThree
                                        MainForm2.NoteTree().Nodes(2).Nodes.Add(nomDeLaActivite)
                                    Case StringResources.LabelStrings.LabelFour
                                        MainForm2.NoteTree().Nodes(3).Nodes.Add(nomDeLaActivite)
                                    Case StringResources.LabelStrings.LabelFive
                                        MainForm2.NoteTree().Nodes(4).Nodes.Add(nomDeLaActivite)
                                    Case StringResources.LabelStrings.LabelSix
                                        MainForm2.NoteTree().Nodes(5).Nodes.Add(nomDeLaActivite)
                                    Case Else
                                        Throw New Exception(ResourceStrings.GetString(1875658539))
                                End Select

                                Return True
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Replaces one entry of a day: the new text is appended to its category and its amounts are
    ''' subtracted from the balances, the totals are redrawn, then the first element whose text
    ''' equals ancienTexte is removed and the file saved. The old entry's amounts are not credited
    ''' back within this method. Returns True when the old entry was found and removed.
    ''' </summary>
    Public Function xmlModifierAliment(ByVal nouveauTexte As String,
                                       ByVal ancienTexte As String,
                                       ByVal typeElement As String,
                                       ByVal JourDimanger As String,
                                       ByVal calorie As Integer,
                                       ByVal protide As Single,
                                       ByVal glucide As Single,
                                       ByVal lipide As Single,
                                       ByVal XmlDoc As XmlDocument) As Boolean

        Dim doJ As String = ResourceStrings.GetString(1875657767) & JourDimanger.Replace(ResourceStrings.GetString(1875657775), Nothing)
        Dim nouvelAliment As XmlElement = XmlDoc.CreateElement(ResourceStrings.GetString(1875658226))
        nouvelAliment.InnerText = nouveauTexte

        ' If nouveauTexte equals ancienTexte, the later removal takes the first equal element, the
        ' older one, so the new element remains at the end of the category.
        For Each noeud As XmlNode In XmlDoc.DocumentElement.ChildNodes
            If noeud.Name.Equals(doJ) Then
                Select Case typeElement
                    Case StringResources.LabelStrings.LabelOne
                        noeud.Item(StringResources.MessageTitles.TitleOne).AppendChild(nouvelAliment)
                    Case StringResources.LabelStrings.LabelTwo
                        noeud.Item(StringResources.MessageTitles.TitleTwo).AppendChild(nouvelAliment)
                    Case StringResources.LabelStrings.LabelThree
                        noeud.Item(StringResources.MessageTitles.TitleThree).AppendChild(nouvelAliment)
                    Case StringResources.LabelStrings.LabelFour
                        noeud.Item(StringResources.MessageTitles.TitleFour).AppendChild(nouvelAliment)
                    Case StringResources.LabelStrings.LabelFive
                        noeud.Item(StringResources.MessageTitles.TitleFive).AppendChild(nouvelAliment)
                    Case StringResources.LabelStrings.LabelSix
                        noeud.Item(StringResources.MessageTitles.TitleSix).AppendChild(nouvelAliment)
                    Case Else
                        Throw New Exception(ResourceStrings.GetString(1875658619))
                End Select

                noeud.Item(ResourceStrings.GetString(1875658116)).InnerText = (CInt(noeud.Item(ResourceStrings.GetString(1875658116)).InnerText) - calorie).ToString()
                noeud.Item(ResourceStrings.GetString(1875658735)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658735)).InnerText) - protide).ToString()
                noeud.Item(ResourceStrings.GetString(1875658745)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658745)).InnerText) - glucide).ToString()
                noeud.Item(ResourceStrings.GetString(1875658635)).InnerText = (CSng(noeud.Item(ResourceStrings.GetString(1875658635)).InnerText) - lipide).ToString()
                ' The redraw runs before the old entry is removed; that removal changes no
                ' balance, so the displayed totals are already final.
                xmlMettreLesValeurs(JourDimanger, XmlDoc)
                Exit For
            End If
        Next

        Select Case typeElement
            Case StringResources.LabelStrings.LabelOne
                typeElement = StringResources.MessageTitles.TitleOne
            Case StringResources.LabelStrings.LabelTwo
                typeElement = StringResources.MessageTitles.TitleTwo
            Case StringResources.LabelStrings.LabelThree
                typeElement = StringResources.MessageTitles.TitleThree
            Case StringResources.LabelStrings.LabelFour
                typeElement = StringResources.MessageTitles.TitleFour
            Case StringResources.LabelStrings.LabelFive
                typeElement = StringResources.MessageTitles.TitleFive
            Case StringResources.LabelStrings.LabelSix
                typeElement = StringResources.MessageTitles.TitleSix
            Case Else
                Throw New Exception(ResourceStrings.GetString(1875658619))
        End Select

        For Each noeud As XmlNode In XmlDoc.DocumentElement.ChildNodes
            If noeud.Name.Equals(doJ) Then

                Dim noeudEcrit As XmlNodeList = noeud.ChildNodes

                For Each noeudModifier As XmlNode In noeudEcrit
                    If noeudModifier.Name.Equals(typeElement) Then

                        Dim listaliments As XmlNodeList = noeudModifier.ChildNodes

                        For Each aliments As XmlNode In listaliments
                            If aliments.InnerText.Equals(ancienTexte) Then
                                noeudModifier.RemoveChild(aliments)
                                ' Saving happens only on a successful removal; when ancienTexte is
                                ' not found, the appended entry and the reduced balances stay in
                                ' memory and False is returned.
                                XmlDoc.Save(MainForm2.CurrentUser.cheminBolXml.ToString())
                                Return True
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Renames a food: every root child whose attribute equals nomAlimentChanger gets
    ''' nouveauNomDonner, all matches rather than only the first, and the result is saved to a file
    ''' under MainForm2.DataFolder instead of cheminBolXml. Every root child must be an element, as
    ''' the For Each casts to XmlElement; GetAttribute gives an empty string when the attribute is
    ''' absent, so such elements never match a non-empty name.
    ''' </summary>
    Public Function xmlChangerNomAliment(ByVal nomAlimentChanger As String,
                                       ByVal nouveauNomDonner As String,
                                       ByVal xmlDoc As XmlDocument) As Boolean

        For Each culX As XmlElement In xmlDoc.DocumentElement.ChildNodes
            If culX.GetAttribute(ResourceStrings.GetString(1875658226)).Equals(nomAlimentChanger) Then
                culX.SetAttribute(ResourceStrings.GetString(1875658226), nouveauNomDonner)
            End If
        Next

        ' IO.Path.DirectorySeparatorChar joins folder and file name with the platform's separator;
        ' True is returned whether or not any name changed.
        xmlDoc.Save(MainForm2.DataFolder & IO.Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))
        Return True
    End Function

    ''' <summary>
    ''' Empties one category of a day and credits the balances with the amounts of every entry it
    ''' held, parsed from each entry's text by EntryFactory; the document is not saved. A calorie
    ''' balance of 500 with entries worth 300 and 150 ends at 950 and the category is left empty.
    ''' True once the day is found, even if the category is absent; False when the day is missing.
    ''' </summary>
    Public Function xmlChangerValAliment(ByVal choixElement As String,
                                         ByVal JourXml As String,
                                         ByRef objXML As XmlDocument) As Boolean

        Dim rechercheJour As String = ResourceStrings.GetString(1875657767) & JourXml.Replace(ResourceStrings.GetString(1875657775), Nothing)

        Select Case choixElement
            Case StringResources.LabelStrings.LabelOne
                choixElement = StringResources.MessageTitles.TitleOne
            Case StringResources.LabelStrings.LabelTwo
                choixElement = StringResources.MessageTitles.TitleTwo
            Case StringResources.LabelStrings.LabelThree
                choixElement = StringResources.MessageTitles.TitleThree
            Case StringResources.LabelStrings.LabelFour
                choixElement = StringResources.MessageTitles.TitleFour
            Case StringResources.LabelStrings.LabelFive
                choixElement = StringResources.MessageTitles.TitleFive
            Case StringResources.LabelStrings.LabelSix
                choixElement = StringResources.MessageTitles.TitleSix
            Case Else
                Throw New Exception(ResourceStrings.GetString(1875658619))
        End Select

        For Each Jours As XmlNode In objXML.DocumentElement.ChildNodes
            If Jours.Name.Equals(rechercheJour) Then

                Dim listaliments As XmlNodeList = Jours.ChildNodes

                For Each aliment As XmlNode In listaliments
                    If aliment.Name.Equals(choixElement) Then

                        Dim listValeurs As XmlNodeList = aliment.ChildNodes

                        ' All entries are credited before RemoveAll, so this loop never enumerates
                        ' a list it is changing.
                        For Each Valeur As XmlNode In listValeurs
                            Jours(ResourceStrings.GetString(1875658116)).InnerText = (CInt(Jours(ResourceStrings.GetString(1875658116)).InnerText) + _
                            EntryFactory.GetCalorie(Valeur.InnerText)).ToString()
                            Jours(ResourceStrings.GetString(1875658735)).InnerText = (CSng(Jours(ResourceStrings.GetString(1875658735)).InnerText) + _
                             EntryFactory.GetProtide(Valeur.InnerText)).ToString()
                            Jours(ResourceStrings.GetString(1875658745)).InnerText = (CSng(Jours(ResourceStrings.GetString(1875658745)).InnerText) + _
                             EntryFactory.GetGlucide(Valeur.InnerText)).ToString()
                            Jours(ResourceStrings.GetString(1875658635)).InnerText = (CSng(Jours(ResourceStrings.GetString(1875658635)).InnerText) + _
                             EntryFactory.GetLipide(Valeur.InnerText)).ToString()
                        Next

                        ' RemoveAll also strips any attributes of the category element; the
                        ' element itself remains, so later additions still find it.
                        aliment.RemoveAll()
                    End If
                Next
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Change les valeurs autorisées de tous les jours à partir de la date passée en paramètre.
    ''' </summary>
    ''' <returns>Retourne True.</returns>
    Public Function xmlModifierObjectifs(ByVal calorie As Integer,
                                         ByVal protide As Integer,
                                         ByVal glucide As Integer,
                                         ByVal lipide As Integer,
                                         ByVal aPartirDe As Date,
                                         ByVal xmlDoc As XmlDocument) As Boolean
        Dim ancienneCalorie, ancienGlucide, ancienLipide, ancienProtide As Integer

        For Each noeud As XmlNode In xmlDoc.DocumentElement.ChildNodes
            ' Days whose name converts to a date on or after aPartirDe are changed; every root
            ' child must have a name convertirNomEnDate can parse.
            If convertirNomEnDate(noeud.Name) >= aPartirDe Then
                ' Old goals are read with CInt, so a fractional goal attribute is rounded to a
                ' whole number before the difference is taken.
                ancienneCalorie = CInt(noeud(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658116)))
                ancienProtide = CInt(noeud(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658735)))
                ancienGlucide = CInt(noeud(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658745)))
                ancienLipide = CInt(noeud(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658635)))

                ' Each balance moves by the change in its goal, which keeps goal minus remaining,
                ' the amount consumed, unchanged: old goal 2000 with 500 remaining and new goal
                ' 2200 gives 700 remaining, still 1500 consumed.
                noeud(ResourceStrings.GetString(1875658116)).InnerText = CStr(CInt(noeud(ResourceStrings.GetString(1875658116)).InnerText) + (calorie - ancienneCalorie))
                noeud(ResourceStrings.GetString(1875658735)).InnerText = CStr(CSng(noeud(ResourceStrings.GetString(1875658735)).InnerText) + (protide - ancienProtide))
                noeud(ResourceStrings.GetString(1875658745)).InnerText = CStr(CSng(noeud(ResourceStrings.GetString(1875658745)).InnerText) + (glucide - ancienGlucide))
                noeud(ResourceStrings.GetString(1875658635)).InnerText = CStr(CSng(noeud(ResourceStrings.GetString(1875658635)).InnerText) + (lipide - ancienLipide))

                ' Goals are rewritten only after the balances used the old values; swapping these
                ' two blocks would make every difference zero.
                noeud(ResourceStrings.GetString(1875658659)).SetAttribute(ResourceStrings.GetString(1875658116), calorie.ToString())
                noeud(ResourceStrings.GetString(1875658659)).SetAttribute(ResourceStrings.GetString(1875658735), protide.ToString())
                noeud(ResourceStrings.GetString(1875658659)).SetAttribute(ResourceStrings.GetString(1875658745), glucide.ToString())
                noeud(ResourceStrings.GetString(1875658659)).SetAttribute(ResourceStrings.GetString(1875658635), lipide.ToString())
            End If
        Next

        ' One save covers all changed days and happens even when no day qualified.
        xmlDoc.Save(MainForm2.CurrentUser.cheminBolXml.ToString())
        Return True
    End Function

    ''' <summary>
    ''' Retourne la date correspondant au nom d'un noeud de jour.
    ''' </summary>
    Friend Function convertirNomEnDate(ByVal nom As String) As Date
        ' Reverses the name construction by position: two characters from index 1, two from index
        ' 3 and four from index 5, joined with the separator string the builders remove, then
        ' parsed by CDate under the current culture. A name whose characters 1 to 8 are 01022020
        ' becomes 01, 02 and 2020 joined by that separator. Names shorter than nine characters
        ' make Substring throw.
        Return CDate(nom.Substring(1, 2) & ResourceStrings.GetString(1875657775) & nom.Substring(3, 2) & ResourceStrings.GetString(1875657775) & nom.Substring(5, 4))
    End Function

    ''' <summary>
    ''' Vide les catégories du jour et remet son bilan aux valeurs autorisées, activités incluses.
    ''' </summary>
    ''' <returns>Retourne True.</returns>
    Public Function xmlReinitialiserJour(ByVal jour As String,
                                         ByVal controleur As Quarolio_et_Tics.ActiviteControleur,
                                         ByVal xmlDoc As XmlDocument) As Boolean
        Dim jourDuNoeud As String = ResourceStrings.GetString(1875657767) & jour.Replace(ResourceStrings.GetString(1875657775), Nothing)
        Dim calorieObjectif, glucideObjectif, lipideObjectif, protideObjectif As Integer

        For Each noeud As XmlNode In xmlDoc.DocumentElement.ChildNodes
            If noeud.Name.Equals(jourDuNoeud) Then
                ' Goals are read first because the balance resets below are computed from them.
                calorieObjectif = CInt(noeud(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658116)))
                protideObjectif = CInt(noeud(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658735)))
                glucideObjectif = CInt(noeud(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658745)))
                lipideObjectif = CInt(noeud(ResourceStrings.GetString(1875658659)).GetAttribute(ResourceStrings.GetString(1875658635)))

                ' The day's children are walked while only their contents change: categories are
                ' emptied and balances rewritten, while the goal element and any other child are
                ' left alone.
                For Each enfant As XmlNode In noeud.ChildNodes
                    If enfant.Name.Equals(StringResources.MessageTitles.TitleOne) OrElse _
                       enfant.Name.Equals(StringResources.MessageTitles.TitleTwo) OrElse _
                       enfant.Name.Equals(StringResources.MessageTitles.TitleThree) OrElse _
                       enfant.Name.Equals(StringResources.MessageTitles.TitleFour) OrElse _
                       enfant.Name.Equals(StringResources.MessageTitles.TitleFive) OrElse _
                       enfant.Name.Equals(StringResources.MessageTitles.TitleSix) Then
                        enfant.RemoveAll()
                    ElseIf enfant.Name.Equals(ResourceStrings.GetString(1875658116)) Then
                        ' A reset balance is the goal plus the activity total from controleur, the
                        ' state of a day with no food: goal 2000 and activity 300 give 2300
                        ' remaining.
                        noeud(ResourceStrings.GetString(1875658116)).InnerText = (calorieObjectif + controleur.getTotalCalorie()).ToString()
                    ElseIf enfant.Name.Equals(ResourceStrings.GetString(1875658735)) Then
                        ' The nutrient sums go through Utilities.RoundTo with 2 places; the
                        ' calorie sum is written without that step.
                        noeud(ResourceStrings.GetString(1875658735)).InnerText = Utilities.RoundTo(protideObjectif + controleur.getTotalProtide(), 2).ToString()
                    ElseIf enfant.Name.Equals(ResourceStrings.GetString(1875658745)) Then
                        noeud(ResourceStrings.GetString(1875658745)).InnerText = Utilities.RoundTo(glucideObjectif + controleur.getTotalGlucide(), 2).ToString()
                    ElseIf enfant.Name.Equals(ResourceStrings.GetString(1875658635)) Then
                        noeud(ResourceStrings.GetString(1875658635)).InnerText = Utilities.RoundTo(lipideObjectif + controleur.getTotalLipide(), 2).ToString()
                    End If
                Next
                ' Only the first day with the name is reset; if none matches, the document is
                ' unchanged but is still saved.
                Exit For
            End If
        Next

        ' Saving precedes the redraw, and the day must exist because xmlMettreLesValeurs reads it.
        xmlDoc.Save(MainForm2.CurrentUser.cheminBolXml.ToString())
        xmlMettreLesValeurs(jour, xmlDoc)

        ' Every entry is gone from the XML, so every root node of the tree is emptied to match and
        ' the count below drops to 0.
        For Each noeudArbre As TreeNode In MainForm2.NoteTree().Nodes
            noeudArbre.Nodes.Clear()
        Next

        compterNombreActivite()
        Return True
    End Function

#End Region

End Module
