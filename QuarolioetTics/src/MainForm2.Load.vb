' Builds the main window when it loads and holds the handlers for help, updates, exit,
' journal-tree removal and food-category selection. OnFormLoad reads the user's INI section into
' CurrentUser and writes defaults back for missing keys. It then derives energy figures, restores
' the window, wires grids, toggles, search fields and charts, and loads the food XML plus the diet
' and activity documents. When the stored day differs from today, it adds today's entries. Later
' handlers rely on state set here: _settingsXml, DataDocument, _archiveDocument, CurrentDate and
' the title, whose last five characters serve as the version.
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Xml

Partial Friend NotInheritable Class MainForm2
    Inherits Form

    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)

        ' The title ends with Application.ProductVersion; every update call in this file sends the
        ' last five characters of Me.Text, so any text appended after the version changes what is
        ' sent.
        Me.Text = ResourceStrings.GetString(1875700955) & Application.ProductVersion

        ' The DPI read here serves twice: above 100 (for example 120 or 144) the form switches to
        ' Dpi autoscaling, and BalanceToolbar receives it as an integer further down.
        Dim g As Graphics = CreateGraphics()
        AutoScaleDimensions = New SizeF(96.0!, 96.0!)
        If g.DpiX > 100 Then AutoScaleMode = AutoScaleMode.Dpi

        ' Prevents window to be dynamically sized when on small display
        Me.AutoScroll = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)

        ' A width of 0 keeps these columns collapsed when the form opens.
        _columnLayoutBottom.ColumnStyles(2).Width = 0
        _columnLayoutTop.ColumnStyles(3).Width = 0

        ' With a valid license the menu caption changes, both paging components get a page size of
        ' 90, and the validate button is hidden; otherwise all three keep their designer state.
        If HardwareIdentity.IsLicenseValid() Then
            Me.MenuItemShowBalanceManager.Text = ResourceStrings.GetString(1875700985)

            DataSync.SetPageSize(90)
            WeightEntryForm.SetPageSize(90)

            _buttonValidate.Visible = False
        End If

        _animatedLoaderThree.setImage(_imageHeaderIcon)
        _animatedLoaderTwo.setImage(_imageHeaderIcon)

        ' ToolStripControlHost lets these panels, which are not ToolStripItems, sit inside
        ' drop-down menus.
        PglPanelToolbar = New Composants.PGLPanelToopStrip()

        _toolbarDropDownMore.DropDownItems.Add(New ToolStripControlHost(PglPanelToolbar))

        BalanceToolbar = New Composants.BalanceToopStrip(CInt(g.DpiX))

        _toolbarDropDownProfile.DropDownItems.Add(New ToolStripControlHost(BalanceToolbar))

        ' The journal tree draws a food's name apart from the rest of its text, which follows this
        ' separator (DietXmlStore.vb:301, PriceCalculatorDialog.vb:166).
        NoteTree.MySeparator = ResourceStrings.GetString(1875658674)

        ' All INI reads and writes in this method use this per-user path (data folder, user name,
        ' suffix) and the same section name.
        Dim cheminUtilisateur As String = DataFolder & Path.DirectorySeparatorChar & _
                                            CurrentUser.nom & _
                                            ResourceStrings.GetString(1875662838)

        ' A NameValueCollection returns Nothing for a missing key, and the Is Nothing branches
        ' below rely on that to detect keys to create.
        Dim details As NameValueCollection = IniFile.ReadIniSection(cheminUtilisateur, ResourceStrings.GetString(1875662820))

        ' CurrentDate is a short date in the current culture; other code parses it back with CDate
        ' and compares it as a string with the stored day.
        CurrentDate = DateTime.Now.ToShortDateString()

        ' These fields get no fallback and their conversions sit outside any Try, so unconvertible
        ' text here stops the load; only the two units and the basal value below get defaults
        ' written back.
        CurrentUser.objectif = details(StringResources.MessageStrings.Message24)
        CurrentUser.sexe = details(StringResources.MessageStrings.Message21)
        CurrentUser.poidsSouhaite = CSng(details(StringResources.MessageStrings.Message22))
        CurrentUser.poidsDepart = CSng(details(StringResources.MessageStrings.Message19))
        CurrentUser.taille = details(StringResources.MessageStrings.Message20)
        CurrentUser.calorieAutorise = CInt(details(StringResources.MessageStrings.Message15))
        CurrentUser.protideAutorise = CSng(details(StringResources.MessageStrings.Message16))
        CurrentUser.glucideAutorise = CSng(details(StringResources.MessageStrings.Message17))
        CurrentUser.lipideAutorise = CSng(details(StringResources.MessageStrings.Message18))
        CurrentUser.dateNaissance = details(StringResources.MessageStrings.Message13)
        CurrentUser.activite = CInt(details(StringResources.MessageStrings.Message23))
        CurrentUser.unitePoids = details(StringResources.MessageStrings.Message30)
        CurrentUser.uniteTaille = details(StringResources.MessageStrings.Message31)
        CurrentUser.comptabiliseActivites = CByte(details(StringResources.MessageStrings.Message33))

        ' A missing weight unit gets a default that is also saved to the INI. If the unit matches
        ' the alternative string instead, all four info boxes switch to that unit text; with the
        ' default unit they keep their designer text.
        If CurrentUser.unitePoids Is Nothing Then
            CurrentUser.unitePoids = ResourceStrings.GetString(1875665817)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message30, ResourceStrings.GetString(1875665817), cheminUtilisateur)
        ElseIf CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
            InfoBox.UniteText = ResourceStrings.GetString(1875658525)
            _infoSquareExtra.UniteText = ResourceStrings.GetString(1875658525)
            _infoSquareSodium.UniteText = ResourceStrings.GetString(1875658525)
            _infoSquareFiber.UniteText = ResourceStrings.GetString(1875658525)
        End If

        If CurrentUser.uniteTaille Is Nothing Then
            CurrentUser.uniteTaille = ResourceStrings.GetString(1875665630)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message31, ResourceStrings.GetString(1875665630), cheminUtilisateur)
        End If

        ' The units must be settled before this step because the basal calculation takes them. A
        ' stored 0 means not yet computed: the value is derived from the profile once and saved,
        ' so later loads reuse it.
        CurrentUser.metabolismeDeBase = CInt(details(StringResources.MessageStrings.Message32))
        If CurrentUser.metabolismeDeBase = 0 Then
            CurrentUser.metabolismeDeBase = Utilities.CalculateEnergyFromProfile(CurrentUser.sexe, _
                                                      CurrentUser.dateNaissance, CSng(CurrentUser.taille), CurrentUser.poidsDepart, _
                                                      CurrentUser.unitePoids, CurrentUser.uniteTaille)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message32, CurrentUser.metabolismeDeBase.ToString(), cheminUtilisateur)
        End If

        ' Expenditure is basal times the activity factor, rounded by CInt; for example 1500 with a
        ' factor of 1.2 gives 1800. With 1500 allowed calories, the deficit is then 300.
        CurrentUser.depenseEnergetique = _
            CInt(CSng(CurrentUser.metabolismeDeBase * Utilities.GetActivityFactor(CByte(CurrentUser.activite))))

        CurrentUser.deficitCalorique = CurrentUser.depenseEnergetique - _
            CurrentUser.calorieAutorise

        ' Any parse or index error in the stored size or position lands in the Catch and simply
        ' maximizes the window.
        Try

            'Si aucune position, maximize. Sinon, prend la taille passée en paramètre (limite à la taille de l'écran).
            Dim tailles As String = details(StringResources.MessageStrings.Message27)
            If tailles IsNot Nothing Then
                If tailles.Equals(ResourceStrings.GetString(1875670452)) Then
                    WindowState = FormWindowState.Maximized
                Else
                    ' Both numbers come from splitting on the same separator: the part before it
                    ' is the width and the part after is the height.
                    Dim largeur As Integer = CInt(Strings.Split(tailles, ResourceStrings.GetString(1875657148))(0))
                    Dim hauteur As Integer = CInt(Strings.Split(tailles, ResourceStrings.GetString(1875657148))(1))
                    Me.Size = New Size(largeur, hauteur)
                End If
            End If

            Dim coords As String = details(StringResources.MessageStrings.Message26)

            If (Not coords Is Nothing) Then
                ' Each coordinate is clamped to be at least 0 and at most the virtual screen size
                ' minus the form size; for example a 1920-wide screen and a 1000-wide form turn a
                ' stored X of 1500 into 920.
                Dim positionX As Integer = Math.Max(CInt(Strings.Split(coords, ResourceStrings.GetString(1875657148))(0)), 0)
                Dim positionY As Integer = Math.Max(CInt(Strings.Split(coords, ResourceStrings.GetString(1875657148))(1)), 0)
                positionX = Math.Min(SystemInformation.VirtualScreen.Width - Me.Size.Width, positionX)
                positionY = Math.Min(SystemInformation.VirtualScreen.Height - Me.Size.Height, positionY)
                Me.Location = New Point(positionX, positionY)
            End If
            ' The window is maximized only when both keys are absent; if only one is present, the
            ' other aspect keeps its designer value.
            If (tailles Is Nothing) AndAlso (coords Is Nothing) Then WindowState = FormWindowState.Maximized
        Catch
            WindowState = FormWindowState.Maximized
        End Try

        ' ListItemSelected widens _layoutBlockTwo's second column to 30 once a category is opened.
        _layoutPanel.ColumnStyles(1).Width = 0
        _layoutBlockTwo.ColumnStyles(1).Width = 0

        ' With autogeneration off, only the three columns added below appear, each bound by
        ' DataPropertyName to a property of the row objects.
        ActivityGrid.AutoGenerateColumns = False

        Dim colStandard3Act As New DataGridViewTextBoxColumn()
        colStandard3Act.DataPropertyName = ResourceStrings.GetString(1875658226)
        colStandard3Act.Name = ResourceStrings.GetString(1875640760)
        ActivityGrid.Columns.Add(colStandard3Act)

        Dim colTime3Act As New DataGridViewTextBoxColumn()
        colTime3Act.DataPropertyName = ResourceStrings.GetString(1875658232)
        colTime3Act.Name = ResourceStrings.GetString(1875700884)
        ActivityGrid.Columns.Add(colTime3Act)

        Dim colCalorie3Act As New DataGridViewTextBoxColumn()
        colCalorie3Act.DataPropertyName = ResourceStrings.GetString(1875658116)
        colCalorie3Act.Name = ResourceStrings.GetString(1875658201)
        ActivityGrid.Columns.Add(colCalorie3Act)

        ActivityGrid.DataSource = ActivityController.getListActivitePratiquee()

        FoodGrid.AutoGenerateColumns = False

        Dim colStandardActEffectue As New DataGridViewTextBoxColumn()
        colStandardActEffectue.DataPropertyName = ResourceStrings.GetString(1875658226)
        colStandardActEffectue.Name = ResourceStrings.GetString(1875640760)
        FoodGrid.Columns.Add(colStandardActEffectue)

        Dim colDureeActEffectue As New DataGridViewTextBoxColumn()
        colDureeActEffectue.DataPropertyName = ResourceStrings.GetString(1875658281)
        colDureeActEffectue.Name = ResourceStrings.GetString(1875640646)
        FoodGrid.Columns.Add(colDureeActEffectue)

        Dim colCalorieActEffectue As New DataGridViewTextBoxColumn()
        colCalorieActEffectue.DataPropertyName = ResourceStrings.GetString(1875658116)
        colCalorieActEffectue.Name = ResourceStrings.GetString(1875662618)
        FoodGrid.Columns.Add(colCalorieActEffectue)

        ' The food grid starts on an empty BindingList; rows added to that list appear in the grid
        ' because BindingList reports its changes.
        FoodGrid.DataSource = New BindingList(Of ActivityItem2)

        ' Each combo box must already hold items, because index 0 on an empty list throws.
        _chartTypeBox.SelectedIndex = 0
        _calorieCombo.SelectedIndex = 0
        _comboBoxFrom.SelectedIndex = 0
        _comboBoxCategory.SelectedIndex = 0
        _comboBoxTo.SelectedIndex = 0
        _comboBoxUser.SelectedIndex = 0

        ' Toggles are wired in pairs, each side pointing at its partner, with True given to the
        ' first of each pair and False to the second.
        ToggleDay.Init(ToggleWeek, True)
        ToggleWeek.Init(ToggleDay, False)

        ToggleDayMode.Init(MealToggle, True)
        MealToggle.Init(ToggleDayMode, False)

        _toggleButtonHidden.Init(ToggleMonth, True)
        ToggleMonth.Init(_toggleButtonHidden, False)

        _filterToggleAll.Init(_filterToggle, True)
        _filterToggle.Init(_filterToggleAll, False)

        ' Both search fields send their parameter event to OpenSearch, but each routes results to
        ' its own loader.
        AddHandler _searchField.OnRecherche, New Composants.ChampRecherche.RechercheEventHandler(AddressOf LoadSearchResults)
        AddHandler _searchField.OnParametre, New Composants.ChampRecherche.ParametreEventHandler(AddressOf OpenSearch)

        AddHandler _searchFieldFood.OnRecherche, New Composants.ChampRecherche.RechercheEventHandler(AddressOf LoadFoodSearchResults)
        AddHandler _searchFieldFood.OnParametre, New Composants.ChampRecherche.ParametreEventHandler(AddressOf OpenSearch)

        ' objectif and sexe must be present in the INI, since calling Equals on Nothing throws; an
        ' objectif matching neither caption changes no image.
        If CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionOne) Then
            _pictureMenu.Image = _imagePrintIcon
        ElseIf CurrentUser.objectif.Equals(StringResources.ButtonCaptions.CaptionThree) Then
            _pictureBadge.Image = _imageSearchIcon
        End If

        If CurrentUser.sexe.Equals(ResourceStrings.GetString(1875657028)) Then
            _pictureWarning.Image = AppPaths.PrimaryIcon
        Else
            _pictureWarning.Image = AppPaths.SecondaryIcon
        End If
        _labelHint.Text = CurrentUser.nom

        ' When the key is missing, a default is written and tri becomes 0, but the list boxes'
        ' Sorted flags are left as they are; an unknown value changes nothing.
        Dim triLibelleAlim As String = details(ResourceStrings.GetString(1875657688))
        If triLibelleAlim Is Nothing Then
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message06, ResourceStrings.GetString(1875657140), cheminUtilisateur)
            CurrentUser.tri = 0
        ElseIf triLibelleAlim.Equals(ResourceStrings.GetString(1875657140)) Then
            CurrentUser.tri = 0
            CType(CategoryListBox(), ListBox).Sorted = True
            CType(ItemListBox(), ListBox).Sorted = True

        ElseIf triLibelleAlim.Equals(ResourceStrings.GetString(1875671044)) Then
            CurrentUser.tri = 1
            CType(CategoryListBox(), ListBox).Sorted = False
            CType(ItemListBox(), ListBox).Sorted = False
        End If

        ' Only the two known values set activiteFavorite and _isDirty; any other stored text
        ' leaves both untouched.
        Dim tyf As String = details(StringResources.MessageStrings.Message07)
        If tyf Is Nothing Then
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message07, ResourceStrings.GetString(1875657140), cheminUtilisateur)
            CurrentUser.activiteFavorite = 0
            _isDirty = True
        ElseIf tyf.Equals(ResourceStrings.GetString(1875657140)) Then
            CurrentUser.activiteFavorite = 0
            _isDirty = True
        ElseIf tyf.Equals(ResourceStrings.GetString(1875671044)) Then
            CurrentUser.activiteFavorite = 1
            _isDirty = False
        End If

        ' A missing value yields "21". Otherwise the stored number is increased by 19, so a stored
        ' "5" becomes "24"; CDbl parses it in the current culture.
        UserProfilePath = details(StringResources.MessageStrings.Message11)
        If UserProfilePath Is Nothing Then
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message11, ResourceStrings.GetString(1875700906), cheminUtilisateur)
            UserProfilePath = CStr(21)
        Else
            UserProfilePath = CStr(CDbl(UserProfilePath) + 19)
        End If

        ' The help link stays visible only when both units equal the defaults written above.
        If Not CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875665630)) OrElse Not _
            CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875665817)) Then
            _linkHelp.Visible = False
        End If

        ' Chart area positions are percentages of the chart, so 100 by 100 fills the whole
        ' control.
        _chartAreaPrimary.Position.Height = 100
        _chartAreaPrimary.Position.Width = 100

        WeightChart().ChartAreas.Add(_chartAreaPrimary)

        _chartArea.Position.Height = 100
        _chartArea.Position.Width = 100

        CalorieChart().ChartAreas.Add(_chartArea)
        _chartArea.AxisY.LabelStyle.Format = ResourceStrings.GetString(1875700914)

        _chartArea2.Position.Height = 100
        _chartArea2.Position.Width = 100
        _chart.ChartAreas.Add(_chartArea2)

        ' Characters are taken positionally: the first sets the tree's back color, the second the
        ' accent brush and the last the black brush. A one-character string supplies all three
        ' from that character.
        Dim strCoordonneesSelectedElements As String = details(StringResources.MessageStrings.Message25)

        If strCoordonneesSelectedElements IsNot Nothing AndAlso Not strCoordonneesSelectedElements.Equals(ResourceStrings.GetString(1875700923)) Then
            ApplyTreeBackColor(Strings.Left(strCoordonneesSelectedElements, 1), CType(NoteTree(), TreeView))
            BrushAccent = GetTreeBrush(Mid(strCoordonneesSelectedElements, 2, 1), CByte(1))
            BrushBlack = GetTreeBrush(Strings.Right(strCoordonneesSelectedElements, 1), CByte(2))
        End If

        ' Chargement du fichier xml d'alimentation
        Dim hasFavoris As Boolean = False
        ' Each top-level child of the food XML is a category named by an attribute. The names fill
        ' _itemNames and both list boxes, and a case-insensitive match flags the favorites
        ' category as present.
        Try
            _settingsXml.Load(DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))

            Dim libelleAlimList As New List(Of String)
            Dim elem As XmlNode

            For Each elem In _settingsXml.DocumentElement.ChildNodes
                libelleAlimList.Add(elem.Attributes(ResourceStrings.GetString(1875658226)).Value)
                If elem.Attributes(ResourceStrings.GetString(1875658226)).Value.Equals(ResourceStrings.GetString(1875664127), StringComparison.OrdinalIgnoreCase) Then
                    hasFavoris = True
                End If
            Next

            _itemNames.AddRange(libelleAlimList.ToArray())

            CType(CategoryListBox(), ListBox).Items.AddRange(libelleAlimList.ToArray())
            CType(ItemListBox(), ListBox).Items.AddRange(libelleAlimList.ToArray())

            ' If the favorite XML element is not present, add it
            If Not hasFavoris Then
                ' A missing favorites category is added to the loaded document and to all three
                ' lists, so later code always finds it.
                XmlFileWriter.AddCategory(_settingsXml, ResourceStrings.GetString(1875664127))
                _itemNames.Add(ResourceStrings.GetString(1875664127))

                CType(CategoryListBox(), ListBox).Items.Add(ResourceStrings.GetString(1875664127))
                CType(ItemListBox(), ListBox).Items.Add(ResourceStrings.GetString(1875664127))
            End If

        Catch xmlException As XmlException

            ' Only XmlException is caught: a malformed file shows the error and the backup dialog
            ' with backup disabled, then exits. Other errors, such as a missing file or attribute,
            ' propagate out of the load.
            MessageBox.Show(ResourceStrings.GetString(1875700829) & xmlException.Message, ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

            Dim alimentationException As New BackupForm()

            alimentationException.DisableBackupButton()
            alimentationException.ShowDialog()
            alimentationException.Dispose()
            Utilities.OpenWebsiteAndExit()

        End Try

        ' These two loads are outside any Try, so a missing or malformed user file stops the load.
        DataDocument.Load(CurrentUser.cheminBolXml)
        _archiveDocument.Load(CurrentUser.cheminActiviteXml)

        Dim bForDate As String = details(StringResources.MessageStrings.Message12)

        ' The stored day is compared as a culture-formatted string, so a new day or a changed date
        ' format both count as a new day. That creates today's default entries in both documents
        ' and saves today's date plus a reset value. The key must exist, since Equals on Nothing
        ' throws.
        If Not bForDate.Equals(System.DateTime.Now.ToShortDateString()) Then
            DietXmlStore.xmlMettreValeurParDefaut(DateTime.Today.ToShortDateString(), DataDocument)
            ActivityXmlStorage.EnsureDayEntryInMemory(DateTime.Today.ToShortDateString(), _archiveDocument)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message12, DateTime.Now.ToShortDateString(), cheminUtilisateur)
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message03, ResourceStrings.GetString(1875657140), cheminUtilisateur)
        End If

        Dim expandAll As String = details(StringResources.MessageStrings.Message08)

        ' Each of these three flags is True only when its key holds that exact value; missing,
        ' empty or anything else gives False.
        If Not String.IsNullOrEmpty(expandAll) AndAlso expandAll.Equals(ResourceStrings.GetString(1875671044)) Then
            AllExpanded = True
        Else
            AllExpanded = False
        End If

        Dim firstOption As String = details(StringResources.MessageStrings.Message09)
        If Not String.IsNullOrEmpty(firstOption) AndAlso firstOption.Equals(ResourceStrings.GetString(1875671044)) Then
            _chartSettings.ToolbarEnabled = True
        Else
            _chartSettings.ToolbarEnabled = False
        End If

        Dim secondOption As String = details(StringResources.MessageStrings.Message10)
        If Not String.IsNullOrEmpty(secondOption) AndAlso secondOption.Equals(ResourceStrings.GetString(1875671044)) Then
            _chartSettings.StartupEnabled = True
        Else
            _chartSettings.StartupEnabled = False
        End If

        _calendarToolbar.Text = CurrentDate

        ' Remplissage de la combobox des repas.
        Try
            _comboBoxSearch.Items.AddRange(FoodDataStore.LoadRecipes(_settingsXml).ToArray())
        Catch xmlException As XmlException

            ' Unlike the food-file failure above, this one offers the backup dialog with backup
            ' enabled and then lets the load continue.
            MessageBox.Show(ResourceStrings.GetString(1875701725) & xmlException.Message, ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

            Dim alimentationException As New BackupForm()

            alimentationException.ShowDialog()
            alimentationException.Dispose()

        End Try

        ' Remplissage de la liste des poids.
        SummaryListBox().Items.AddRange(MeasurementFile.LoadRecords(CurrentUser.cheminPoids).ToArray())

        ' Synchronizing comes after both documents are loaded and today's entries exist.
        DataSync.Synchronize(DataDocument, _archiveDocument)

        If (HistoryListBox().Items.Count <= 0) Then

            ToolbarButtonNew.Enabled = False
            ToggleMonth.Enabled = False

        Else

            ToolbarButtonNew.Enabled = True
            ToggleMonth.Enabled = True

        End If

        ' There is no Else here, so two or more weight records leave the Undo button and
        ' MealToggle in their designer state.
        If SummaryListBox().Items.Count <= 1 Then

            ToolbarButtonUndo.Enabled = False
            MealToggle.Enabled = False

        End If

        ' The sodium box shows the target weight and the lipid box the allowed calories.
        _infoSquareSodium.InfoText = CurrentUser.poidsSouhaite.ToString()
        _infoSquareLipid.InfoText = CurrentUser.calorieAutorise.ToString()

        Dim tailleCm As String = CurrentUser.taille

        ' Heights stored in the feet-and-inches unit are converted first, because the formulas
        ' below expect centimetres.
        If CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040)) Then

            tailleCm = CStr(Utilities.FeetInchesToCentimeters(tailleCm))

        End If

        Dim poidsIdeal As Single

        ' For the first sex the ideal weight is 0.75 × height − 62.5 (180 cm gives 72.5); for any
        ' other value it is height / 2 − 25 (160 cm gives 55). It is shown in pounds or as
        ' computed depending on the unit; other unit strings leave the text unchanged.
        If CurrentUser.sexe.Equals(ResourceStrings.GetString(1875657028)) Then

            poidsIdeal = CSng(0.75 * CDbl(tailleCm) - 62.5)
            If CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
                _infoSquareExtra.InfoText = Utilities.KilogramsToPounds(poidsIdeal).ToString()
            ElseIf CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875665817)) Then
                _infoSquareExtra.InfoText = poidsIdeal.ToString()
            End If
        Else
            poidsIdeal = CSng(CDbl(tailleCm) / 2 - 25)
            If CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
                _infoSquareExtra.InfoText = Utilities.KilogramsToPounds(poidsIdeal).ToString()
            ElseIf CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875665817)) Then
                _infoSquareExtra.InfoText = poidsIdeal.ToString()
            End If
        End If

        ' An XmlException while reloading is swallowed, so the load finishes with whatever entries
        ' were filled.
        Try
            ReloadEntries(True)
        Catch xmlException As XmlException
        End Try

        ' The help provider looks for its file under DataFolder, while OpenHelpClick builds the
        ' same file name from the executable's folder.
        _helpProvider.HelpNamespace = DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875643298)

        ' The update check runs on a background thread so the form load is not delayed.
        ' IsBackground lets the process exit without waiting for it. The thread gets the title's
        ' version here, as it may not read the window itself.
        Dim ThreadVersion As New Thread(New ParameterizedThreadStart(AddressOf PromptUpdateOnSchedule))

        ThreadVersion.IsBackground = True
        ThreadVersion.Start(Strings.Right(Me.Text, 5))

    End Sub


    ''' <summary>
    ''' Runs on the background thread started by OnFormLoad and checks only on days 1, 10, 20 and 27
    ''' of the month. When CompareRemoteText returns True, the user is asked whether to open the
    ''' download page.
    ''' </summary>
    Private Sub PromptUpdateOnSchedule(ByVal version As Object)
        Dim response As Integer

        If DateTime.Today.Day = 1 OrElse DateTime.Today.Day = 10 OrElse DateTime.Today.Day = 20 OrElse DateTime.Today.Day = 27 Then
            If (RemoteClient.CompareRemoteText(CStr(version))) Then
                ' The question is asked on the window's thread. A window closed while the server
                ' answered asks nothing.
                Try
                    BeginInvoke(New MethodInvoker(Sub()
                        response = _
                            MessageBox.Show(ResourceStrings.GetString(1875701614), ResourceStrings.GetString(1875662761), MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                            MessageBoxDefaultButton.Button1)
                        If response = DialogResult.Yes Then
                            Try
                                ' The page address is the resource prefix plus the title's last
                                ' five characters. If the shell cannot start it, the same address
                                ' goes as an argument to the fallback program.
                                Process.Start(ResourceStrings.GetString(1875701558) & Strings.Right(Me.Text, 5))

                            Catch Opps As Exception

                                Process.Start(ResourceStrings.GetString(1875659703), ResourceStrings.GetString(1875701558) & Strings.Right(Me.Text, 5))

                            End Try
                        End If
                    End Sub))
                Catch closed As InvalidOperationException
                End Try
            End If
        End If

    End Sub


    ''' <summary>
    ''' The help file is opened from the executable's folder.
    ''' </summary>
    Private Sub OpenHelpClick(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Process.Start(Path.GetDirectoryName(Application.ExecutablePath) & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875643298))

        Catch Opps As Exception
            ' Where the shell cannot open a file (Mono), the program 1875659703 opens it, as for the
            ' online help; the error shows when that fails too.
            Try
                Process.Start(ResourceStrings.GetString(1875659703), Path.GetDirectoryName(Application.ExecutablePath) & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875643298))
            Catch
                MessageBox.Show(ResourceStrings.GetString(1875701468), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End Try
        End Try
    End Sub


    ''' <summary>
    ''' Without connectivity only a warning is shown. Otherwise, CompareRemoteText picks between two
    ''' pages, each opened with the title's last five characters appended.
    ''' </summary>
    Private Sub OnUpdateClick(ByVal sender As Object, ByVal e As EventArgs)
        'Pour changement curseur
        Cursor.Current = Cursors.WaitCursor

        If (RemoteClient.CheckConnectivity()) Then
            If (RemoteClient.CompareRemoteText(Strings.Right(Me.Text, 5))) Then

                Try
                    Process.Start(ResourceStrings.GetString(1875701558) & Strings.Right(Me.Text, 5))

                Catch Opps As Exception

                    Process.Start(ResourceStrings.GetString(1875659703), ResourceStrings.GetString(1875701558) & Strings.Right(Me.Text, 5))

                End Try

            Else

                ' Both pages use the same fallback: when the shell cannot open the address, it is
                ' passed to a program named in the resources.
                Try
                    Process.Start(ResourceStrings.GetString(1875701381) & Strings.Right(Me.Text, 5))

                Catch Opps As Exception
                    Process.Start(ResourceStrings.GetString(1875659703), ResourceStrings.GetString(1875701381) & Strings.Right(Me.Text, 5))
                End Try

            End If

        Else

            MessageBox.Show(ResourceStrings.GetString(1875701424), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

            Cursor.Current = Cursors.Default
        End If

    End Sub


    ''' <summary>
    ''' _isInitialized is cleared before Close, so code that runs during closing sees it as False;
    ''' Dispose follows once Close returns.
    ''' </summary>
    Private Sub ExitClick(ByVal sender As Object, ByVal e As EventArgs)
        _isInitialized = False
        Me.Close()

        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Removes the selected journal node's entry for CurrentDate from DataDocument and saves the
    ''' file. Nodes whose text equals one of the six fixed labels are refused with a warning.
    ''' </summary>
    Private Sub TreeNodeSelected(ByVal sender As Object, ByVal e As EventArgs)

        Dim noeud As TreeNode

        If CType(NoteTree(), TreeView).SelectedNode IsNot Nothing Then

            noeud = CType(NoteTree(), TreeView).SelectedNode

            Dim texteNoeud As String = CType(NoteTree(), TreeView).SelectedNode.Text

            If texteNoeud.Equals(StringResources.LabelStrings.LabelOne) OrElse _
                texteNoeud.Equals(StringResources.LabelStrings.LabelTwo) OrElse _
                texteNoeud.Equals(StringResources.LabelStrings.LabelThree) OrElse _
                texteNoeud.Equals(StringResources.LabelStrings.LabelFour) OrElse _
                texteNoeud.Equals(StringResources.LabelStrings.LabelFive) OrElse _
                texteNoeud.Equals(StringResources.LabelStrings.LabelSix) Then

                MessageBox.Show(ResourceStrings.GetString(1875701348), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

            Else

                DietXmlStore.xmlRetirerElementDuJour(noeud, CurrentDate, DataDocument)
                ' Si la dernière date est inférieure à aujourd'hui on met à jour des BOL
                If (DateTime.Compare(CDate(CurrentDate), System.DateTime.Now) < 0) Then

                    ' CDate(CurrentDate) is midnight of that day, so this comparison holds even
                    ' when CurrentDate is today, and the synchronization runs for today too.
                    DataSync.Synchronize(DataDocument, _archiveDocument)

                End If

                DataDocument.Save(CurrentUser.cheminBolXml.ToString())

            End If

        End If

    End Sub


    ''' <summary>
    ''' The item list holds either category names or Food objects. Picking a Food only updates the
    ''' tooltip; picking a category replaces the list with that category's foods, read from
    ''' _settingsXml.
    ''' </summary>
    Public Sub ListItemSelected(ByVal sender As Object, ByVal e As EventArgs)

        Dim tableauRepas As Object()

        If CType(ItemListBox(), ListBox).SelectedItems.Count > 0 Then

            If TypeOf CType(ItemListBox(), ListBox).SelectedItem Is Food Then

                Dim aliment As Food

                aliment = CType(CType(ItemListBox(), ListBox).SelectedItem, Food)

                If _hasSearched OrElse _isLoadingData Then

                    ' The category tooltip appears only after a search or while data loads, when
                    ' foods from several categories can be mixed in the list.
                    _toolTip.SetToolTip(CType(ItemListBox(), ListBox), ResourceStrings.GetString(1875640671) & aliment.Category)

                Else

                    _toolTip.SetToolTip(CType(ItemListBox(), ListBox), String.Empty)

                End If

            Else

                _layoutBlockTwo.ColumnStyles(1).Width = 30

                Dim i As Integer = 0

                ' The array is sized to the category node's child count, and that node is found by
                ' an XPath built around the selected name; a name with no matching node makes
                ' SelectSingleNode return Nothing.
                tableauRepas = New Object(_settingsXml.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & CType(ItemListBox(), ListBox).SelectedItem.ToString() & ResourceStrings.GetString(1875658483)).ChildNodes.Count - 1) {}

                If CType(ItemListBox(), ListBox).SelectedItem.ToString().Equals(ResourceStrings.GetString(1875664127)) Then

                    Dim favorisElement As XmlElement

                    ' Each child is cast to XmlElement by the loop, so comments or text nodes
                    ' among the children would throw. Favorites take their name from an attribute,
                    ' while other categories use the element's inner text.
                    For Each favorisElement In _settingsXml.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & CType(ItemListBox(), ListBox).SelectedItem.ToString() & ResourceStrings.GetString(1875658483)).ChildNodes

                        Dim alimentSelected As New Food()

                        With alimentSelected

                            .Name = favorisElement.GetAttribute(ResourceStrings.GetString(1875658226))

                            .Calories = CInt(favorisElement.GetAttribute(ResourceStrings.GetString(1875658116)))
                            .Proteins = CSng(favorisElement.GetAttribute(ResourceStrings.GetString(1875658735)))
                            .Carbohydrates = CSng(favorisElement.GetAttribute(ResourceStrings.GetString(1875658745)))

                            .Lipids = CSng(favorisElement.GetAttribute(ResourceStrings.GetString(1875658635)))
                            ' A missing unit-weight attribute reads as an empty string and counts as 0.
                            .Weight = If(favorisElement.GetAttribute(ResourceStrings.GetString(1875658412)).Equals(String.Empty), _
                                0, CSng(favorisElement.GetAttribute(ResourceStrings.GetString(1875658412))))
                            .Category = CType(ItemListBox(), ListBox).SelectedItem.ToString()

                        End With

                        tableauRepas(i) = alimentSelected

                        i += 1

                    Next favorisElement

                Else
                    Dim aliment As XmlElement

                    For Each aliment In _settingsXml.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & CType(ItemListBox(), ListBox).SelectedItem.ToString() & ResourceStrings.GetString(1875658483)).ChildNodes

                        Dim alim As New Food

                        With alim

                            .Name = aliment.InnerText

                            .Calories = CInt(aliment.GetAttribute(ResourceStrings.GetString(1875658116)))
                            .Proteins = CSng(aliment.GetAttribute(ResourceStrings.GetString(1875658735)))
                            .Carbohydrates = CSng(aliment.GetAttribute(ResourceStrings.GetString(1875658745)))
                            .Lipids = CSng(aliment.GetAttribute(ResourceStrings.GetString(1875658635)))
                            .Weight = If(aliment.GetAttribute(ResourceStrings.GetString(1875658412)).Equals(String.Empty), _
                                0, CSng(aliment.GetAttribute(ResourceStrings.GetString(1875658412))))

                            .Category = CType(ItemListBox(), ListBox).SelectedItem.ToString()

                        End With

                        tableauRepas(i) = alim

                        i += 1

                    Next aliment

                End If

                ' After this replacement the list holds Food objects, so the next selection takes
                ' the Food branch above; Sorted orders them by their ToString text.
                CType(ItemListBox(), ListBox).Items.Clear()

                CType(ItemListBox(), ListBox).Items.AddRange(tableauRepas)

                PictureNutrients.Visible = True

                CType(ItemListBox(), ListBox).Sorted = True

            End If

        End If

    End Sub

End Class
