Imports System.Xml

''' <summary>
''' Ce module contient les fonctions en relation avec la gestion des fichiers XML
''' </summary>
Module ActivityXmlStorage

    ''' <summary>
    ''' Créer le XmlDocument représentant le fichier d'activité, l'enregistre facultativement.
    ''' </summary>
    ''' <param name="cheminXml">Le chemin du futur fichier</param>
    ''' <param name="save">True pour sauvegarder le fichier, false sinon</param>
    ''' <returns>Le XmlDocument représentant le fichier d'activité pratiquée par un patient</returns>
    Public Function CreateXmlFile(cheminXml As String, save As Boolean) As XmlDocument

        Dim xmlDocument As XmlDocument = New XmlDocument()
        ' The declaration is appended before the root because XmlDocument only accepts a
        ' declaration as the first node. Swapping the two AppendChild calls makes the second one
        ' throw.
        Dim declaration As XmlDeclaration = xmlDocument.CreateXmlDeclaration(ResourceStrings.GetString(1875657791), ResourceStrings.GetString(1875658693), Nothing)
        xmlDocument.AppendChild(declaration)
        Dim racine = xmlDocument.CreateElement(ResourceStrings.GetString(1875658705))
        xmlDocument.AppendChild(racine)

        ' With save False the document exists only in memory, and the caller must save it before
        ' anything reads the file.
        If (save = True) Then
            xmlDocument.Save(cheminXml)
        End If

        Return xmlDocument

    End Function

    ''' <summary>
    ''' Créer et enregistre le fichier d'activité de l'utilisateur courant.
    ''' </summary>
    Public Function CreateDefaultXmlFile() As Boolean
        ' Save overwrites any existing file at this path, so calling this on a populated file
        ' drops every recorded day. The result is always True and does not report failure, since a
        ' failed save throws instead.
        CreateXmlFile(MainForm2.CurrentUser.cheminActiviteXml.ToString, True)
        Return True

    End Function

    ''' <summary>
    ''' Parse le xmlDocument fournit en paramètre pour retourner un ActiviteControleur
    ''' contenant les activités pratiquées par un patient. 
    ''' </summary>
    ''' <param name="xmlactivite"></param>
    ''' <param name="day">Jour dont nous devons récuperer les activités</param>
    ''' <returns>Un ActiviteControleur contenant les activités pratiquées par un patient le jour stocké 
    ''' dans day</returns>
    Public Function LoadDayActivities(xmlactivite As XmlDocument, day As String) As ActiviteControleur


        Dim actc As ActiviteControleur = New ActiviteControleur
        ' Every method here builds the day key the same way, from a fixed prefix plus the day with
        ' one substring removed. All of them must keep building it identically, or lookups and
        ' inserts will disagree on which element is the day.
        Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

        ' Only direct children of the root are searched. An unknown day yields an empty
        ' controller, not an error.
        For Each element As XmlNode In xmlactivite.DocumentElement.ChildNodes
            'charger les activités pratiquées
            If (element.Name.Equals(JOUR)) Then    'de jour en jour

                'jusqu'à l'élément ACTIVITE
                For Each _ACTIVITE As XmlNode In element.ChildNodes

                    'pour chaque activité 
                    If (_ACTIVITE.Name.Equals(ResourceStrings.GetString(1875658716))) Then

                        ' Every child of the activity element must be an element, because the
                        ' typed loop variable throws InvalidCastException on a comment or text
                        ' node.
                        For Each item As XmlElement In _ACTIVITE.ChildNodes

                            Dim met As Single
                            Dim dis As Single
                            Dim dur As Single

                            ' A missing or empty attribute counts as 0. CSng parses with the
                            ' current culture, matching how AddActivityEntry writes the values
                            ' with ToString, so files moved between cultures with different
                            ' decimal separators will not read back the same.
                            met = If(String.IsNullOrEmpty(item.GetAttribute(ResourceStrings.GetString(1875658735))), 0, CSng(item.GetAttribute(ResourceStrings.GetString(1875658735))))
                            dis = If(String.IsNullOrEmpty(item.GetAttribute(ResourceStrings.GetString(1875658745))), 0, CSng(item.GetAttribute(ResourceStrings.GetString(1875658745))))
                            dur = If(String.IsNullOrEmpty(item.GetAttribute(ResourceStrings.GetString(1875658635))), 0, CSng(item.GetAttribute(ResourceStrings.GetString(1875658635))))

                            ' CDate also uses the current culture, so day must be a parsable date
                            ' string.
                            Dim activite As ActivityRecord = New ActivityRecord(item.InnerText, met, dis, dur, CDate(day))
                            actc.addActivitePratiquee(activite)

                        Next
                    End If

                Next

                ' Only the first element with the day's name is read.
                Exit For
            End If
        Next

        Return actc
    End Function

    ''' <summary>
    ''' Reporte les activités pratiquées lors d'un jour de monitoring donné 
    ''' du xmlactivite vers le xmlempty, puis les retire du xmlactivite
    ''' </summary>
    ''' <param name="day">jour dont on veut les activités</param>
    ''' <param name="xmlactivite">XmlDocument source des activités</param>
    ''' <param name="xmlempty">XmlDocument de destination</param>
    Public Function ImportPendingActivities(ByVal day As String, ByRef xmlactivite As XmlDocument, ByRef xmlempty As XmlDocument) As Boolean

        ' Activities are moved only when comptabiliseActivites is 0. Otherwise nothing moves, and
        ' only the current date is passed to xmlMettreLesValeurs.
        If (MainForm2.CurrentUser.comptabiliseActivites = 0) Then
            Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

            For Each element As XmlNode In xmlactivite.DocumentElement.ChildNodes
                'charger les activités pratiquées
                If (element.Name.Equals(JOUR)) Then    'de jour en jour

                    'jusqu'à l'élément ACTIVITE
                    For Each _ACTIVITE As XmlNode In element.ChildNodes

                        'pour chaque activité 
                        If (_ACTIVITE.Name.Equals(ResourceStrings.GetString(1875658716))) Then

                            For Each item As XmlElement In _ACTIVITE.ChildNodes

                                Dim met As Single
                                Dim dis As Single
                                Dim dur As Single

                                met = If(String.IsNullOrEmpty(item.GetAttribute(ResourceStrings.GetString(1875658735))), 0, CSng(item.GetAttribute(ResourceStrings.GetString(1875658735))))
                                dis = If(String.IsNullOrEmpty(item.GetAttribute(ResourceStrings.GetString(1875658745))), 0, CSng(item.GetAttribute(ResourceStrings.GetString(1875658745))))
                                dur = If(String.IsNullOrEmpty(item.GetAttribute(ResourceStrings.GetString(1875658635))), 0, CSng(item.GetAttribute(ResourceStrings.GetString(1875658635))))

                                Dim activite As ActivityRecord = New ActivityRecord(item.InnerText, met, dis, dur, CDate(day))
                                ' Passing True takes each activity off the day's totals in
                                ' xmlempty. The day element there must already hold the total
                                ' children, or ApplyActivityTotals fails.
                                ApplyActivityTotals(activite, day, xmlempty, True)

                            Next
                            ' Children are cleared after the loop rather than inside it, because
                            ' removing nodes while enumerating ChildNodes skips entries. RemoveAll
                            ' also clears any attributes of the activity element. xmlactivite is
                            ' changed only in memory and is not saved here.
                            _ACTIVITE.RemoveAll()
                        End If

                    Next

                    Exit For
                End If
            Next

            Return True
        Else
            ' This compares the strings directly, so day must be formatted exactly like
            ' CurrentDate.
            If (day.Equals(MainForm2.CurrentDate)) Then
                DietXmlStore.xmlMettreLesValeurs(day, xmlempty)
            End If

            Return False
        End If

    End Function

    ''' <summary>
    ''' Indique si le jour de monitoring existe dans le XmlDocument
    ''' </summary>
    ''' <param name="day">Jour recherché</param>
    ''' <param name="xmlDocument">XmlDocument source</param>
    ''' <returns>True si le jour existe, false sinon</returns>
    Public Function DayExistsInDocument(ByVal day As String, ByVal xmlDocument As XmlDocument) As Boolean

        Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

        For Each element As XmlNode In xmlDocument.DocumentElement.ChildNodes
            If (element.Name.Equals(JOUR)) Then
                Return True
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Charge les activités pratiquées au jour "day" dans l'ActiviteControleur de l'appli
    ''' et crée le jour de monitoring s'il n'existe pas encore
    ''' </summary>
    ''' <param name="day">Jour dont on veut les activités</param>
    ''' <param name="xmlDocument">XmlDocument source</param>
    Public Function LoadDayActivitiesIntoState(ByVal day As String, ByVal xmlDocument As XmlDocument) As Boolean

        ' The controller is cleared first so a previous day's activities never remain when this
        ' day is empty or missing.
        MainForm2.ActivityController.clearActivitePratiquee()
        Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

        Dim exist As Boolean = False

        For Each element As XmlNode In xmlDocument.DocumentElement.ChildNodes
            If (element.Name.Equals(JOUR)) Then
                exist = True

                ' The day element must contain the activity child, because otherwise the indexer
                ' returns Nothing and ChildNodes throws NullReferenceException.
                For Each item As XmlElement In element(ResourceStrings.GetString(1875658716)).ChildNodes

                    Dim met As Single
                    Dim dis As Single
                    Dim dur As Single

                    met = If(String.IsNullOrEmpty(item.GetAttribute(ResourceStrings.GetString(1875658735))), 0, CSng(item.GetAttribute(ResourceStrings.GetString(1875658735))))
                    dis = If(String.IsNullOrEmpty(item.GetAttribute(ResourceStrings.GetString(1875658745))), 0, CSng(item.GetAttribute(ResourceStrings.GetString(1875658745))))
                    dur = If(String.IsNullOrEmpty(item.GetAttribute(ResourceStrings.GetString(1875658635))), 0, CSng(item.GetAttribute(ResourceStrings.GetString(1875658635))))

                    MainForm2.ActivityController.addActivitePratiquee(New ActivityRecord(item.InnerText.ToString, met, dis, dur, CDate(day)))

                Next

                ' The status picture is shown only when that child exists and has non-empty text.
                ' Without Exit For, duplicate day elements all load, and the picture follows the
                ' last one.
                If element(ResourceStrings.GetString(1875658644)) IsNot Nothing AndAlso Not element(ResourceStrings.GetString(1875658644)).InnerText.Equals(String.Empty) Then
                    MainForm2.PictureStatus.Visible = True
                Else
                    MainForm2.PictureStatus.Visible = False
                End If
            End If
        Next

        If Not exist Then
            ' The new day is saved to the current user's activity file, whatever file xmlDocument
            ' was loaded from.
            EnsureDayEntry(day, xmlDocument)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Ajoute le jour de monitoring au fichier <paramref name="chemin"/> s'il n'existe pas et l'enregistre
    ''' </summary>
    ''' <param name="day">représente le jour</param>
    ''' <param name="chemin">le chemin du fichier</param>
    Public Function EnsureDayNodeInFile(ByVal day As String, ByVal chemin As String) As Boolean

        Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)
        Dim xmlDocument As XmlDocument = New XmlDocument()
        ' With no resolver, loading does not fetch DTDs or entities that the file references
        ' externally.
        xmlDocument.XmlResolver = Nothing
        ' Load throws if the file is missing or is not well-formed XML.
        xmlDocument.Load(chemin)

        Dim exist As Boolean = False

        For Each element As XmlNode In xmlDocument.DocumentElement.ChildNodes
            If (element.Name.Equals(JOUR)) Then
                exist = True
                Exit For
            End If
        Next

        ' The file is written only when the day was actually added. An existing day leaves the
        ' file untouched.
        If Not exist Then

            Dim jourOfMonitoring As XmlElement = xmlDocument.CreateElement(JOUR)

            Dim activite As XmlElement
            activite = xmlDocument.CreateElement(ResourceStrings.GetString(1875658716))

            xmlDocument.DocumentElement.AppendChild(jourOfMonitoring)
            ' The day element is looked up again by name after appending. If an earlier element
            ' has the same name, the activity child goes to that one.
            xmlDocument.DocumentElement(JOUR).AppendChild(activite)

            xmlDocument.Save(chemin)

        End If

        Return True
    End Function

    ''' <summary>
    ''' Représente le jour auquel les activites seront ajoutee et l'enregistre sur le document
    ''' </summary>
    ''' <param name="day">représente le jour</param>
    Public Function EnsureDayEntry(ByVal day As String, ByVal xmlempty As XmlDocument) As Boolean

        Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

        Dim exist As Boolean = False

        For Each element As XmlNode In xmlempty.DocumentElement.ChildNodes
            If (element.Name.Equals(JOUR)) Then
                exist = True
                Return True
            End If
        Next

        If Not exist Then

            Dim jourOfMonitoring As XmlElement = xmlempty.CreateElement(JOUR)

            Dim activite As XmlElement
            activite = xmlempty.CreateElement(ResourceStrings.GetString(1875658716))

            xmlempty.DocumentElement.AppendChild(jourOfMonitoring)
            xmlempty.DocumentElement(JOUR).AppendChild(activite)

            ' The document is saved to the current user's activity path, not to wherever xmlempty
            ' came from.
            xmlempty.Save(MainForm2.CurrentUser.cheminActiviteXml)

        End If

        Return True
    End Function

    ''' <summary>
    ''' Représente le jour auquel les activites seront ajoutee dans le document, sans l'enregistrer
    ''' </summary>
    ''' <param name="day">represente le jour</param>
    ''' <param name="xmlempty">Correspond au XmlDocument dans lequel le jour est ajouté</param>
    Public Function EnsureDayEntryInMemory(ByVal day As String, ByRef xmlempty As XmlDocument) As Boolean

        Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

        Dim exist As Boolean = False

        For Each element As XmlNode In xmlempty.DocumentElement.ChildNodes
            If (element.Name.Equals(JOUR)) Then
                exist = True
                Return True
            End If
        Next

        ' Nothing is saved here, so the caller must persist the document.
        If Not exist Then

            Dim jourOfMonitoring As XmlElement = xmlempty.CreateElement(JOUR)
            Dim activite As XmlElement
            activite = xmlempty.CreateElement(ResourceStrings.GetString(1875658716))
            xmlempty.DocumentElement.AppendChild(jourOfMonitoring)
            xmlempty.DocumentElement(JOUR).AppendChild(activite)

        End If

        Return True
    End Function

    ''' <summary>
    ''' Met à jour les totaux du jour avec une activité pratiquée et enregistre le XmlDocument
    ''' </summary>
    ''' <param name="activite">L'activité pratiquée</param>
    ''' <param name="day">Represente le jour auquel l'activité doit être comptée</param>
    ''' <param name="xmlDocument">XmlDocument source</param>
    ''' <param name="save">True pour retrancher l'activité des totaux, false pour l'y ajouter</param>
    ''' <returns>True si les activités sont comptabilisées, false sinon</returns>
    Public Function ApplyActivityTotalsAndSave(activite As ActivityRecord, day As String, xmlDocument As XmlDocument, save As Boolean) As Boolean

        ' Totals change only when comptabiliseActivites is 0. Otherwise the method returns False
        ' and only refreshes monitoring for the current date.
        If (MainForm2.CurrentUser.comptabiliseActivites = 0) Then
            Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

            For Each element As XmlNode In xmlDocument.DocumentElement.ChildNodes

                If (element.Name.Equals(JOUR)) Then
                    If (save = True) Then
                        ' The day element must hold calorie, MET, distance and duration children
                        ' with numeric text, or the indexer returns Nothing or the conversion
                        ' throws. Subtracting can leave negative totals.
                        element(ResourceStrings.GetString(1875658116)).InnerText = (CInt(element(ResourceStrings.GetString(1875658116)).InnerText) - activite.Calorie).ToString
                        ' Each total is rounded to two decimals after the change. For example, a
                        ' MET total of 3.5 plus 4.256 is stored as 7.76.
                        element(ResourceStrings.GetString(1875658735)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658735)).InnerText) - activite.GetMet(), 2).ToString
                        element(ResourceStrings.GetString(1875658745)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658745)).InnerText) - activite.GetDistance(), 2).ToString
                        element(ResourceStrings.GetString(1875658635)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658635)).InnerText) - activite.GetDuration(), 2).ToString
                    Else
                        element(ResourceStrings.GetString(1875658116)).InnerText = (CInt(element(ResourceStrings.GetString(1875658116)).InnerText) + activite.Calorie).ToString
                        element(ResourceStrings.GetString(1875658735)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658735)).InnerText) + activite.GetMet(), 2).ToString
                        element(ResourceStrings.GetString(1875658745)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658745)).InnerText) + activite.GetDistance(), 2).ToString
                        element(ResourceStrings.GetString(1875658635)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658635)).InnerText) + activite.GetDuration(), 2).ToString
                    End If

                    ' The document is written to the current user's cheminBolXml path, not to
                    ' cheminActiviteXml. It is saved before xmlMettreLesValeurs, so monitoring sees the
                    ' updated totals.
                    xmlDocument.Save(MainForm2.CurrentUser.cheminBolXml.ToString)
                    If Not (day.Equals(MainForm2.CurrentDate)) Then
                    Else
                        DietXmlStore.xmlMettreLesValeurs(day, xmlDocument)
                    End If
                    ' If the day is absent, nothing changes and the method still returns True.
                    Exit For
                End If

            Next

            Return True
        Else
            If (day.Equals(MainForm2.CurrentDate)) Then
                DietXmlStore.xmlMettreLesValeurs(day, xmlDocument)
            End If

            Return False
        End If


    End Function

    ''' <summary>
    ''' Met à jour les totaux du jour avec une activité pratiquée dans le XmlDocument, sans l'enregistrer
    ''' </summary>
    ''' <param name="activite">L'activité pratiquée</param>
    ''' <param name="day">Represente le jour auquel l'activité doit être comptée</param>
    ''' <param name="xmlDocument">XmlDocument source</param>
    ''' <param name="save">True pour retrancher l'activité des totaux, false pour l'y ajouter</param>
    ''' <returns>True si les activités sont comptabilisées, false sinon</returns>
    Public Function ApplyActivityTotals(activite As ActivityRecord, day As String, ByRef xmlDocument As XmlDocument, save As Boolean) As Boolean

        If (MainForm2.CurrentUser.comptabiliseActivites = 0) Then
            Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

            For Each element As XmlNode In xmlDocument.DocumentElement.ChildNodes

                If (element.Name.Equals(JOUR)) Then
                    If (save = True) Then
                        element(ResourceStrings.GetString(1875658116)).InnerText = (CInt(element(ResourceStrings.GetString(1875658116)).InnerText) - activite.Calorie).ToString
                        element(ResourceStrings.GetString(1875658735)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658735)).InnerText) - activite.GetMet(), 2).ToString
                        element(ResourceStrings.GetString(1875658745)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658745)).InnerText) - activite.GetDistance(), 2).ToString
                        element(ResourceStrings.GetString(1875658635)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658635)).InnerText) - activite.GetDuration(), 2).ToString
                    Else
                        element(ResourceStrings.GetString(1875658116)).InnerText = (CInt(element(ResourceStrings.GetString(1875658116)).InnerText) + activite.Calorie).ToString
                        element(ResourceStrings.GetString(1875658735)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658735)).InnerText) + activite.GetMet(), 2).ToString
                        element(ResourceStrings.GetString(1875658745)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658745)).InnerText) + activite.GetDistance(), 2).ToString
                        element(ResourceStrings.GetString(1875658635)).InnerText = Utilities.RoundTo(CSng(element(ResourceStrings.GetString(1875658635)).InnerText) + activite.GetDuration(), 2).ToString
                    End If

                    ' Monitoring is refreshed only when day matches CurrentDate exactly as a
                    ' string.
                    If Not (day.Equals(MainForm2.CurrentDate)) Then
                    Else
                        DietXmlStore.xmlMettreLesValeurs(day, xmlDocument)
                    End If
                    Exit For
                End If

            Next

            Return True
        Else
            If (day.Equals(MainForm2.CurrentDate)) Then
                DietXmlStore.xmlMettreLesValeurs(day, xmlDocument)
            End If
            Return False
        End If


    End Function

    ''' <summary>
    ''' Ajoute une activité pratiquée au jour "day" dans le XmlDocument et l'enregistre
    ''' </summary>
    ''' <param name="activite">L'activité à ajouter</param>
    ''' <param name="day">Represente le jour auquel l'activité doit être ajoutée</param>
    ''' <param name="xmlDocument">XmlDocument source</param>
    Public Function AddActivityEntryAndSave(activite As ActivityRecord, day As String, xmlDocument As XmlDocument) As Boolean

        Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

        ' The loaders read every child of the activity element regardless of its name, so the name
        ' given here does not affect loading.
        Dim item As XmlElement = xmlDocument.CreateElement(ResourceStrings.GetString(1875658226))
        ' The label is the key RemoveActivityEntry matches on, so two activities with the same
        ' label cannot be told apart.
        item.InnerText = activite.GetLabel()
        item.SetAttribute(ResourceStrings.GetString(1875658735), activite.GetMet().ToString)
        item.SetAttribute(ResourceStrings.GetString(1875658745), activite.GetDistance().ToString)
        item.SetAttribute(ResourceStrings.GetString(1875658635), activite.GetDuration().ToString)

        For Each element As XmlNode In xmlDocument.DocumentElement.ChildNodes
            If (element.Name.Equals(JOUR)) Then
                ' If the day element is absent, the item is dropped without notice and the file is
                ' not saved, yet the method still returns True. Call EnsureDayEntry first.
                element(ResourceStrings.GetString(1875658716)).AppendChild(item)
                xmlDocument.Save(MainForm2.CurrentUser.cheminActiviteXml)
                Exit For
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Ajoute une activité pratiquée au jour "day" dans le XmlDocument, sans l'enregistrer
    ''' </summary>
    ''' <param name="activite">L'activité à ajouter</param>
    ''' <param name="day">Represente le jour auquel l'activité doit être ajoutée</param>
    ''' <param name="xmlDocument">XmlDocument source</param>
    Public Function AddActivityEntry(activite As ActivityRecord, day As String, ByRef xmlDocument As XmlDocument) As Boolean

        Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

        Dim item As XmlElement = xmlDocument.CreateElement(ResourceStrings.GetString(1875658226))
        item.InnerText = activite.GetLabel()
        item.SetAttribute(ResourceStrings.GetString(1875658735), activite.GetMet().ToString)
        item.SetAttribute(ResourceStrings.GetString(1875658745), activite.GetDistance().ToString)
        item.SetAttribute(ResourceStrings.GetString(1875658635), activite.GetDuration().ToString)

        For Each element As XmlNode In xmlDocument.DocumentElement.ChildNodes
            If (element.Name.Equals(JOUR)) Then
                ' The item is appended only in memory, and the caller must save the document.
                element(ResourceStrings.GetString(1875658716)).AppendChild(item)
                Exit For
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Retire du jour "day" l'activité dont le libellé est <paramref name="libelle"/> et enregistre le XmlDocument
    ''' </summary>
    ''' <param name="libelle">Libellé de l'activité à retirer</param>
    ''' <param name="day">Correpond au jour de Monitoring</param>
    ''' <param name="xmlDocument">XmlDocument source</param>
    Public Function RemoveActivityEntry(ByVal libelle As String, ByVal day As String, ByVal xmlDocument As XmlDocument) As Boolean


        Dim JOUR = ResourceStrings.GetString(1875657767) + day.Replace(ResourceStrings.GetString(1875657775), Nothing)

        For Each element As XmlNode In xmlDocument.DocumentElement.ChildNodes
            'Cherche la racine du jour de Monitoring

            If (element.Name.Equals(JOUR)) Then

                'jusqu'à l'élément ACTIVITE
                For Each _ACTIVITE As XmlNode In element.ChildNodes

                    If (_ACTIVITE.Name.Equals(ResourceStrings.GetString(1875658716))) Then

                        'pour chaque activité 
                        For Each item As XmlNode In _ACTIVITE.ChildNodes
                            ' The match is exact and case-sensitive. Only the first matching item
                            ' is removed, so duplicates stay.
                            If (item.InnerText.Equals(libelle)) Then
                                _ACTIVITE.RemoveChild(item)
                                xmlDocument.Save(MainForm2.CurrentUser.cheminActiviteXml)
                                ' The loop stops right after RemoveChild because the ChildNodes
                                ' collection being enumerated has just changed. Day totals are not
                                ' adjusted here.
                                Exit For
                            End If
                        Next

                    End If

                Next

            End If
        Next

        Return True
    End Function

End Module
