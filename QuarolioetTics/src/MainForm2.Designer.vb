Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me._components = New System.ComponentModel.Container()
        Dim chartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim treeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringResources.LabelStrings.LabelOne)
        Dim treeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringResources.LabelStrings.LabelTwo)
        Dim treeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringResources.LabelStrings.LabelThree)
        Dim treeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringResources.LabelStrings.LabelFour)
        Dim treeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringResources.LabelStrings.LabelFive)
        Dim treeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode(StringResources.LabelStrings.LabelSix)
        Me._toolStripMain = New System.Windows.Forms.ToolStrip()
        Me._menuItemProfile = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemUser = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemPreferences = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemFavorites = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemLog = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemImport = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemShowBalanceManager = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me._menuItemQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemReports = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemExportImage = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemChart = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me._menuItemExportCsv = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemExportText = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemExportExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemHelpTopic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuSeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me._menuItemStats = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemFilter = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuSeparatorFour = New System.Windows.Forms.ToolStripSeparator()
        Me._menuItemAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me._separatorToolbarOne = New System.Windows.Forms.ToolStripSeparator()
        Me._calendarToolbar = New Composants.CalendarToolStrip()
        Me._separatorToolbarTwo = New System.Windows.Forms.ToolStripSeparator()
        ToolbarButtonNew = New System.Windows.Forms.ToolStripButton()
        ToolbarButtonUndo = New System.Windows.Forms.ToolStripButton()
        Me._separatorToolbarThree = New System.Windows.Forms.ToolStripSeparator()
        Me._toolbarDropDownMore = New System.Windows.Forms.ToolStripDropDownButton()
        Me._toolbarDropDownProfile = New System.Windows.Forms.ToolStripDropDownButton()
        Me._layoutFooter = New System.Windows.Forms.TableLayoutPanel()
        Me._layoutRowOne = New System.Windows.Forms.TableLayoutPanel()
        Me._tabOverview = New Composants.Onglet()
        Me._tabDetails = New Composants.Onglet()
        Me._tabCharts = New Composants.Onglet()
        Me._tabRecipes = New Composants.Onglet()
        Me._tabExports = New Composants.Onglet()
        Me._tabHelp = New Composants.Onglet()
        Me._arrowPicture = New System.Windows.Forms.PictureBox()
        Me._toolStripSecondary = New System.Windows.Forms.ToolStrip()
        StatusTitle = New System.Windows.Forms.ToolStripLabel()
        Me._separatorToolbarFour = New System.Windows.Forms.ToolStripSeparator()
        StatusClock = New System.Windows.Forms.ToolStripLabel()
        Me._menuSeparatorFive = New System.Windows.Forms.ToolStripSeparator()
        StatusValue = New System.Windows.Forms.ToolStripLabel()
        StatusTotal = New System.Windows.Forms.ToolStripLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me._layoutBlockOne = New System.Windows.Forms.TableLayoutPanel()
        Me._layoutGridA = New System.Windows.Forms.TableLayoutPanel()
        Me._panelSummary = New System.Windows.Forms.Panel()
        SummaryLabel = New System.Windows.Forms.Label()
        PictureBanner = New System.Windows.Forms.PictureBox()
        PictureSpinner = New System.Windows.Forms.PictureBox()
        PictureStatus = New System.Windows.Forms.PictureBox()
        NoteTree = New Composants.MyTreeView()
        Me._contextMenuTree = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me._menuItemDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemReplace = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemGoal = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemOptionOne = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemOptionTwo = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemOptionThree = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemTarget = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemGoals = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemLabelTwo = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemLabelThree = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemLabelFour = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemLabelFive = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemClear = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuSeparatorSix = New System.Windows.Forms.ToolStripSeparator()
        Me._menuItemWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemYear = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuSeparatorSeven = New System.Windows.Forms.ToolStripSeparator()
        Me._menuItemNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemPlan = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemZoomIn = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemZoomOut = New System.Windows.Forms.ToolStripMenuItem()
        Me._layoutGridB = New System.Windows.Forms.TableLayoutPanel()
        Me._layoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me._searchField = New Composants.ChampRecherche()
        Me.PictureMacros = New System.Windows.Forms.PictureBox()
        Me._layoutBlockTwo = New System.Windows.Forms.TableLayoutPanel()
        ItemListBox = New Composants.TouchListBox()
        Me.ItemContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me._deleteEntryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._editMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemTags = New System.Windows.Forms.ToolStripMenuItem()
        Me._contextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me._deleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemSort = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureNutrients = New System.Windows.Forms.PictureBox()
        Me._panelSide = New System.Windows.Forms.Panel()
        CalorieLabel = New System.Windows.Forms.Label()
        Me._firstValueLabel = New System.Windows.Forms.Label()
        Me._labelSurplus = New System.Windows.Forms.Label()
        Me._labelWeight = New System.Windows.Forms.Label()
        Me._labelDate = New System.Windows.Forms.Label()
        Me._pieChart = New Composants.Pie()
        Me._layoutGridC = New System.Windows.Forms.TableLayoutPanel()
        Me._pictureHeader = New System.Windows.Forms.PictureBox()
        WeightList = New Composants.TouchListBox()
        Me._contextMenuFood = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me._menuItemTools = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemSave = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemExportXml = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActivityGrid = New Composants.MyDataGridView()
        Me._layoutGridD = New System.Windows.Forms.TableLayoutPanel()
        Me._buttonPrevious = New System.Windows.Forms.Button()
        Me._buttonNext = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me._layoutGridE = New System.Windows.Forms.TableLayoutPanel()
        Me._layoutGridF = New System.Windows.Forms.TableLayoutPanel()
        ToggleDayMode = New Composants.ToggleButton()
        MealToggle = New Composants.ToggleButton()
        Me._bodyTabs = New System.Windows.Forms.TabControl()
        Me._tabPageDaily = New System.Windows.Forms.TabPage()
        SummaryListBox = New System.Windows.Forms.ListBox()
        Me._contextMenuCalendar = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me._menuItemOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuItemCalendar = New System.Windows.Forms.ToolStripMenuItem()
        Me._tabPageWeekly = New System.Windows.Forms.TabPage()
        Me._layoutGridG = New System.Windows.Forms.TableLayoutPanel()
        Me._layoutGridH = New System.Windows.Forms.TableLayoutPanel()
        Me._chartTypeBox = New Composants.ComboBoxBorder()
        Me._comboBoxFrom = New Composants.ComboBoxBorder()
        Me._pictureBalance = New System.Windows.Forms.PictureBox()
        Me._animatedLoaderTwo = New Composants.ImageAnimated()
        Me.CalorieChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me._layoutGridI = New System.Windows.Forms.TableLayoutPanel()
        Me._layoutGridJ = New System.Windows.Forms.TableLayoutPanel()
        Me._layoutGridM = New System.Windows.Forms.TableLayoutPanel()
        Me._toggleButtonHidden = New Composants.ToggleButton()
        ToggleMonth = New Composants.ToggleButton()
        Me.MainTabs = New System.Windows.Forms.TabControl()
        Me.WeightTab = New System.Windows.Forms.TabPage()
        HistoryListBox = New System.Windows.Forms.ListBox()
        Me.CalorieTab = New System.Windows.Forms.TabPage()
        Me._layoutGridN = New System.Windows.Forms.TableLayoutPanel()
        Me._calorieCombo = New Composants.ComboBoxBorder()
        Me._comboBoxTo = New Composants.ComboBoxBorder()
        Me._animatedLoaderThree = New Composants.ImageAnimated()
        Me.WeightChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me._layoutGridO = New System.Windows.Forms.TableLayoutPanel()
        Me._layoutGridP = New System.Windows.Forms.TableLayoutPanel()
        Me._comboBoxUser = New Composants.ComboBoxBorder()
        Me._comboBoxCategory = New Composants.ComboBoxBorder()
        Me._animatedLoader = New Composants.ImageAnimated()
        Me.ToggleDay = New Composants.ToggleButton()
        Me.ToggleWeek = New Composants.ToggleButton()
        Me._chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPageRecette = New System.Windows.Forms.TabPage()
        Me._layoutGridQ = New System.Windows.Forms.TableLayoutPanel()
        Me._layoutGridR = New System.Windows.Forms.TableLayoutPanel()
        Me._searchFieldFood = New Composants.ChampRecherche()
        CategoryListBox = New Composants.TouchListBox()
        Me._layoutGridS = New System.Windows.Forms.TableLayoutPanel()
        Me._columnLayoutTop = New System.Windows.Forms.TableLayoutPanel()
        Me._filterToggleAll = New Composants.ToggleButton()
        Me._filterToggle = New Composants.ToggleButton()
        Me.DetailsPanel = New System.Windows.Forms.Panel()
        Me._textBoxNomRecette = New Composants.TextBoxBorder()
        Me._comboBoxSearch = New Composants.ComboBoxBorder()
        Me._pictureLogo = New System.Windows.Forms.PictureBox()
        Me.FoodGrid = New Composants.MyDataGridView()
        Me._columnLayoutBottom = New System.Windows.Forms.TableLayoutPanel()
        Me._toolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.AddButton = New System.Windows.Forms.ToolStripButton()
        Me.EditButton = New System.Windows.Forms.ToolStripButton()
        Me.DeleteButton = New System.Windows.Forms.ToolStripButton()
        Me._toolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me._toolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me._toolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me._buttonAddFood = New System.Windows.Forms.Button()
        Me.TabPageStats = New System.Windows.Forms.TabPage()
        Me._layoutStats = New System.Windows.Forms.TableLayoutPanel()
        Me._layoutRowThree = New System.Windows.Forms.TableLayoutPanel()
        Me._pictureWarning = New System.Windows.Forms.PictureBox()
        Me._labelHint = New System.Windows.Forms.Label()
        Me._pictureMenu = New System.Windows.Forms.PictureBox()
        Me._pictureBadge = New System.Windows.Forms.PictureBox()
        Me._linkHelp = New System.Windows.Forms.LinkLabel()
        Me._buttonValidate = New System.Windows.Forms.Button()
        Me._layoutSquares = New System.Windows.Forms.TableLayoutPanel()
        InfoBox = New Composants.CarreInfo()
        Me._infoSquareExtra = New Composants.CarreInfo()
        Me._infoSquareSodium = New Composants.CarreInfo()
        Me._infoSquareLipid = New Composants.CarreInfo()
        Me._infoSquareFiber = New Composants.CarreInfo()
        Me._infoSquareWater = New Composants.CarreInfo()
        Me._trendSquareCalorie = New Composants.CarreTendance()
        Me._infoSquareEnergy = New Composants.CarreInfo()
        Me._infoSquareProtein = New Composants.CarreInfo()
        Me._trendSquareWeight = New Composants.CarreTendance()
        Me._panelChart = New System.Windows.Forms.Panel()
        Me._label20 = New System.Windows.Forms.Label()
        Me._labelMonth = New System.Windows.Forms.Label()
        Me._panelPrint = New System.Windows.Forms.Panel()
        Me._panelReport = New System.Windows.Forms.Panel()
        Me._panelCentral = New System.Windows.Forms.Panel()
        Me._toolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me._helpProvider = New System.Windows.Forms.HelpProvider()
        Me._printDocument = New System.Drawing.Printing.PrintDocument()
        Me._printDialog = New System.Windows.Forms.PrintDialog()
        Me._saveDialog = New System.Windows.Forms.SaveFileDialog()
        Me._toolStripMain.SuspendLayout()
        Me._layoutFooter.SuspendLayout()
        Me._layoutRowOne.SuspendLayout()
        CType(Me._arrowPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._toolStripSecondary.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me._layoutBlockOne.SuspendLayout()
        Me._layoutGridA.SuspendLayout()
        Me._panelSummary.SuspendLayout()
        CType(PictureBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureSpinner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._contextMenuTree.SuspendLayout()
        Me._layoutGridB.SuspendLayout()
        Me._layoutPanel.SuspendLayout()
        CType(Me.PictureMacros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._layoutBlockTwo.SuspendLayout()
        Me.ItemContextMenu.SuspendLayout()
        CType(Me.PictureNutrients, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._panelSide.SuspendLayout()
        Me._layoutGridC.SuspendLayout()
        CType(Me._pictureHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._contextMenuFood.SuspendLayout()
        CType(Me.ActivityGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._layoutGridD.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me._layoutGridE.SuspendLayout()
        Me._layoutGridF.SuspendLayout()
        Me._bodyTabs.SuspendLayout()
        Me._tabPageDaily.SuspendLayout()
        Me._contextMenuCalendar.SuspendLayout()
        Me._tabPageWeekly.SuspendLayout()
        Me._layoutGridG.SuspendLayout()
        Me._layoutGridH.SuspendLayout()
        CType(Me._pictureBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._animatedLoaderTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me._layoutGridI.SuspendLayout()
        Me._layoutGridJ.SuspendLayout()
        Me._layoutGridM.SuspendLayout()
        Me.MainTabs.SuspendLayout()
        Me.WeightTab.SuspendLayout()
        Me.CalorieTab.SuspendLayout()
        Me._layoutGridN.SuspendLayout()
        CType(Me._animatedLoaderThree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._layoutGridO.SuspendLayout()
        Me._layoutGridP.SuspendLayout()
        CType(Me._animatedLoader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageRecette.SuspendLayout()
        Me._layoutGridQ.SuspendLayout()
        Me._layoutGridR.SuspendLayout()
        Me._layoutGridS.SuspendLayout()
        Me._columnLayoutTop.SuspendLayout()
        Me.DetailsPanel.SuspendLayout()
        CType(Me._pictureLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FoodGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._columnLayoutBottom.SuspendLayout()
        Me._toolStrip1.SuspendLayout()
        Me.TabPageStats.SuspendLayout()
        Me._layoutStats.SuspendLayout()
        Me._layoutRowThree.SuspendLayout()
        CType(Me._pictureWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._pictureMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._pictureBadge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._layoutSquares.SuspendLayout()
        Me._panelChart.SuspendLayout()
        Me.SuspendLayout()
        '
        '_toolStripMain
        '
        Me._toolStripMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me._toolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuItemProfile, Me._menuItemReports, Me._menuItemHelp, Me._separatorToolbarOne, Me._calendarToolbar, Me._separatorToolbarTwo, ToolbarButtonNew, ToolbarButtonUndo, Me._separatorToolbarThree, Me._toolbarDropDownMore, Me._toolbarDropDownProfile})
        Me._toolStripMain.Location = New System.Drawing.Point(0, 0)
        Me._toolStripMain.Name = "_toolStripMain"
        Me._toolStripMain.Size = New System.Drawing.Size(1024, 27)
        Me._toolStripMain.TabIndex = 0
        '
        '_menuItemProfile
        '
        Me._menuItemProfile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuItemUser, Me._menuItemPreferences, Me._menuItemFavorites, Me._menuItemLog, Me._menuItemImport, Me._menuItemBackup, Me.MenuItemShowBalanceManager, Me._menuSeparatorOne, Me._menuItemQuit})
        Me._menuItemProfile.Name = "_menuItemProfile"
        Me._menuItemProfile.Text = "_menuItemProfile"
        '
        '_menuItemUser
        '
        Me._menuItemUser.Name = "_menuItemUser"
        Me._menuItemUser.Text = "OpenSummaryDialog"
        AddHandler Me._menuItemUser.Click, AddressOf Me.OpenSummaryDialog
        '
        '_menuItemPreferences
        '
        Me._menuItemPreferences.Name = "_menuItemPreferences"
        Me._menuItemPreferences.Text = "OnSettingsClick"
        AddHandler Me._menuItemPreferences.Click, AddressOf Me.OnSettingsClick
        '
        '_menuItemFavorites
        '
        Me._menuItemFavorites.Name = "_menuItemFavorites"
        Me._menuItemFavorites.Text = "OnFoodEditClick"
        AddHandler Me._menuItemFavorites.Click, AddressOf Me.OnFoodEditClick
        '
        '_menuItemLog
        '
        Me._menuItemLog.Name = "_menuItemLog"
        Me._menuItemLog.Text = "OnXmlViewClick"
        AddHandler Me._menuItemLog.Click, AddressOf Me.OnXmlViewClick
        '
        '_menuItemImport
        '
        Me._menuItemImport.Name = "_menuItemImport"
        Me._menuItemImport.Text = "OpenImportDialog"
        AddHandler Me._menuItemImport.Click, AddressOf Me.OpenImportDialog
        '
        '_menuItemBackup
        '
        Me._menuItemBackup.Name = "_menuItemBackup"
        Me._menuItemBackup.Text = "OnBackupClick"
        AddHandler Me._menuItemBackup.Click, AddressOf Me.OnBackupClick
        '
        'MenuItemShowBalanceManager
        '
        Me.MenuItemShowBalanceManager.Name = "MenuItemShowBalanceManager"
        Me.MenuItemShowBalanceManager.Text = "MenuItemShowBalanceManager"
        AddHandler Me.MenuItemShowBalanceManager.Click, AddressOf Me.OnNutritionClick
        '
        '_menuSeparatorOne
        '
        Me._menuSeparatorOne.Name = "_menuSeparatorOne"
        '
        '_menuItemQuit
        '
        Me._menuItemQuit.Name = "_menuItemQuit"
        Me._menuItemQuit.Text = "ExitClick"
        AddHandler Me._menuItemQuit.Click, AddressOf Me.ExitClick
        '
        '_menuItemReports
        '
        Me._menuItemReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuItemPrint, Me._menuItemSummary, Me._menuItemExportImage, Me._menuItemChart, Me._menuSeparatorTwo, Me._menuItemExportCsv, Me._menuItemExportText, Me._menuItemExportExcel})
        Me._menuItemReports.Name = "_menuItemReports"
        Me._menuItemReports.Text = "_menuItemReports"
        '
        '_menuItemPrint
        '
        Me._menuItemPrint.Name = "_menuItemPrint"
        Me._menuItemPrint.Text = "PrintSummaryReport"
        AddHandler Me._menuItemPrint.Click, AddressOf Me.PrintSummaryReport
        '
        '_menuItemSummary
        '
        Me._menuItemSummary.Name = "_menuItemSummary"
        Me._menuItemSummary.Text = "PrintDateRange"
        AddHandler Me._menuItemSummary.Click, AddressOf Me.PrintDateRange
        '
        '_menuItemExportImage
        '
        Me._menuItemExportImage.Name = "_menuItemExportImage"
        Me._menuItemExportImage.Text = "OnPrintClick"
        AddHandler Me._menuItemExportImage.Click, AddressOf Me.OnPrintClick
        '
        '_menuItemChart
        '
        Me._menuItemChart.Name = "_menuItemChart"
        Me._menuItemChart.Text = "PrintNutrientChart"
        AddHandler Me._menuItemChart.Click, AddressOf Me.PrintNutrientChart
        '
        '_menuSeparatorTwo
        '
        Me._menuSeparatorTwo.Name = "_menuSeparatorTwo"
        '
        '_menuItemExportCsv
        '
        Me._menuItemExportCsv.Name = "_menuItemExportCsv"
        Me._menuItemExportCsv.Text = "OnDateRangeExportClick"
        AddHandler Me._menuItemExportCsv.Click, AddressOf Me.OnDateRangeExportClick
        '
        '_menuItemExportText
        '
        Me._menuItemExportText.Name = "_menuItemExportText"
        Me._menuItemExportText.Text = "OnPlannedMealsClick"
        AddHandler Me._menuItemExportText.Click, AddressOf Me.OnPlannedMealsClick
        '
        '_menuItemExportExcel
        '
        Me._menuItemExportExcel.Name = "_menuItemExportExcel"
        Me._menuItemExportExcel.Text = "OnMealRankingClick"
        AddHandler Me._menuItemExportExcel.Click, AddressOf Me.OnMealRankingClick
        '
        '_menuItemHelp
        '
        Me._menuItemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuItemHelpTopic, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me._menuItemUpdate, Me._menuSeparatorThree, Me._menuItemStats, Me._menuItemHistory, Me._menuItemFilter, Me._menuSeparatorFour, Me._menuItemAbout})
        Me._menuItemHelp.Name = "_menuItemHelp"
        Me._menuItemHelp.Text = "_menuItemHelp"
        '
        '_menuItemHelpTopic
        '
        Me._menuItemHelpTopic.Name = "_menuItemHelpTopic"
        Me._menuItemHelpTopic.Text = "OpenHelpClick"
        AddHandler Me._menuItemHelpTopic.Click, AddressOf Me.OpenHelpClick
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "OnHelpClick"
        AddHandler Me.ToolStripMenuItem1.Click, AddressOf Me.OnHelpClick
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "OnWebsiteClick"
        AddHandler Me.ToolStripMenuItem2.Click, AddressOf Me.OnWebsiteClick
        '
        '_menuItemUpdate
        '
        Me._menuItemUpdate.Name = "_menuItemUpdate"
        Me._menuItemUpdate.Text = "OnUpdateClick"
        AddHandler Me._menuItemUpdate.Click, AddressOf Me.OnUpdateClick
        '
        '_menuSeparatorThree
        '
        Me._menuSeparatorThree.Name = "_menuSeparatorThree"
        '
        '_menuItemStats
        '
        Me._menuItemStats.Name = "_menuItemStats"
        Me._menuItemStats.Text = "ShowChartOne"
        AddHandler Me._menuItemStats.Click, AddressOf Me.ShowChartOne
        '
        '_menuItemHistory
        '
        Me._menuItemHistory.Name = "_menuItemHistory"
        Me._menuItemHistory.Text = "ShowChartThree"
        AddHandler Me._menuItemHistory.Click, AddressOf Me.ShowChartThree
        '
        '_menuItemFilter
        '
        Me._menuItemFilter.Name = "_menuItemFilter"
        Me._menuItemFilter.Text = "ShowChartFive"
        AddHandler Me._menuItemFilter.Click, AddressOf Me.ShowChartFive
        '
        '_menuSeparatorFour
        '
        Me._menuSeparatorFour.Name = "_menuSeparatorFour"
        '
        '_menuItemAbout
        '
        Me._menuItemAbout.Name = "_menuItemAbout"
        Me._menuItemAbout.Text = "ShowAboutDialog"
        AddHandler Me._menuItemAbout.Click, AddressOf Me.ShowAboutDialog
        '
        '_separatorToolbarOne
        '
        Me._separatorToolbarOne.Name = "_separatorToolbarOne"
        '
        '_calendarToolbar
        '
        Me._calendarToolbar.Name = "_calendarToolbar"
        AddHandler Me._calendarToolbar.DateChanged, AddressOf Me.OnCalendarDateChanged
        '
        '_separatorToolbarTwo
        '
        Me._separatorToolbarTwo.Name = "_separatorToolbarTwo"
        '
        'ToolbarButtonNew
        '
        ToolbarButtonNew.Image = _imageAddIcon
        ToolbarButtonNew.Name = "ToolbarButtonNew"
        ToolbarButtonNew.Text = "OnStatisticsClick"
        AddHandler ToolbarButtonNew.Click, AddressOf Me.OnStatisticsClick
        '
        'ToolbarButtonUndo
        '
        ToolbarButtonUndo.Image = _imageUndoIcon
        ToolbarButtonUndo.Name = "ToolbarButtonUndo"
        ToolbarButtonUndo.Text = "PrintCalorieReport"
        AddHandler ToolbarButtonUndo.Click, AddressOf Me.PrintCalorieReport
        '
        '_separatorToolbarThree
        '
        Me._separatorToolbarThree.Name = "_separatorToolbarThree"
        '
        '_toolbarDropDownMore
        '
        Me._toolbarDropDownMore.Name = "_toolbarDropDownMore"
        Me._toolbarDropDownMore.Text = "_toolbarDropDownMore"
        '
        '_toolbarDropDownProfile
        '
        Me._toolbarDropDownProfile.Name = "_toolbarDropDownProfile"
        Me._toolbarDropDownProfile.Text = "_toolbarDropDownProfile"
        '
        '_layoutFooter
        '
        Me._layoutFooter.ColumnCount = 1
        Me._layoutFooter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutFooter.Controls.Add(Me._layoutRowOne, 0, 0)
        Me._layoutFooter.Controls.Add(Me.TabControl1, 0, 1)
        Me._layoutFooter.Controls.Add(Me._toolStripSecondary, 0, 2)
        Me._layoutFooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutFooter.Location = New System.Drawing.Point(0, 27)
        Me._layoutFooter.Name = "_layoutFooter"
        Me._layoutFooter.RowCount = 3
        Me._layoutFooter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me._layoutFooter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutFooter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me._layoutFooter.Size = New System.Drawing.Size(1024, 673)
        Me._layoutFooter.TabIndex = 1
        '
        '_layoutRowOne
        '
        Me._layoutRowOne.ColumnCount = 8
        Me._layoutRowOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutRowOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutRowOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutRowOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutRowOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutRowOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutRowOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutRowOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._layoutRowOne.Controls.Add(Me._tabOverview, 0, 0)
        Me._layoutRowOne.Controls.Add(Me._tabDetails, 1, 0)
        Me._layoutRowOne.Controls.Add(Me._tabCharts, 2, 0)
        Me._layoutRowOne.Controls.Add(Me._tabRecipes, 3, 0)
        Me._layoutRowOne.Controls.Add(Me._tabExports, 4, 0)
        Me._layoutRowOne.Controls.Add(Me._tabHelp, 5, 0)
        Me._layoutRowOne.Controls.Add(Me._arrowPicture, 7, 0)
        Me._layoutRowOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutRowOne.Margin = New System.Windows.Forms.Padding(0)
        Me._layoutRowOne.Name = "_layoutRowOne"
        Me._layoutRowOne.RowCount = 1
        Me._layoutRowOne.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutRowOne.TabIndex = 0
        '
        '_tabOverview
        '
        Me._tabOverview.Dock = System.Windows.Forms.DockStyle.Fill
        Me._tabOverview.IsSelected = True
        Me._tabOverview.Name = "_tabOverview"
        Me._tabOverview.TabIndex = 0
        Me._tabOverview.Texte = "TabPage1"
        AddHandler Me._tabOverview.MouseClick, AddressOf Me.SelectOverviewTab
        '
        '_tabDetails
        '
        Me._tabDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me._tabDetails.Name = "_tabDetails"
        Me._tabDetails.TabIndex = 1
        Me._tabDetails.Texte = "TabPage2"
        AddHandler Me._tabDetails.MouseClick, AddressOf Me.SelectDetailsTab
        '
        '_tabCharts
        '
        Me._tabCharts.Dock = System.Windows.Forms.DockStyle.Fill
        Me._tabCharts.Name = "_tabCharts"
        Me._tabCharts.TabIndex = 2
        Me._tabCharts.Texte = "TabPage6"
        AddHandler Me._tabCharts.MouseClick, AddressOf Me.SelectChartsTab
        '
        '_tabRecipes
        '
        Me._tabRecipes.Dock = System.Windows.Forms.DockStyle.Fill
        Me._tabRecipes.Name = "_tabRecipes"
        Me._tabRecipes.TabIndex = 3
        Me._tabRecipes.Texte = "TabPageRecette"
        AddHandler Me._tabRecipes.MouseClick, AddressOf Me.SelectTablesTab
        '
        '_tabExports
        '
        Me._tabExports.Dock = System.Windows.Forms.DockStyle.Fill
        Me._tabExports.Name = "_tabExports"
        Me._tabExports.TabIndex = 4
        Me._tabExports.Texte = "TabPageStats"
        AddHandler Me._tabExports.MouseClick, AddressOf Me.SelectExportsTab
        '
        '_tabHelp
        '
        Me._tabHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me._tabHelp.Name = "_tabHelp"
        Me._tabHelp.TabIndex = 5
        Me._tabHelp.Texte = "_tabHelp"
        '
        '_arrowPicture
        '
        Me._arrowPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me._arrowPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me._arrowPicture.Image = CType(_imageRedoIcon.Clone(), System.Drawing.Image)
        Me._arrowPicture.Name = "_arrowPicture"
        Me._arrowPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me._arrowPicture.TabStop = False
        AddHandler Me._arrowPicture.Click, AddressOf Me.AnimateSplitter
        '
        '_toolStripSecondary
        '
        Me._toolStripSecondary.Dock = System.Windows.Forms.DockStyle.Fill
        Me._toolStripSecondary.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me._toolStripSecondary.Items.AddRange(New System.Windows.Forms.ToolStripItem() {StatusTitle, Me._separatorToolbarFour, StatusClock, Me._menuSeparatorFive, StatusValue, StatusTotal})
        Me._toolStripSecondary.Name = "_toolStripSecondary"
        Me._toolStripSecondary.TabIndex = 2
        '
        'StatusTitle
        '
        StatusTitle.Name = "StatusTitle"
        '
        '_separatorToolbarFour
        '
        Me._separatorToolbarFour.Name = "_separatorToolbarFour"
        '
        'StatusClock
        '
        StatusClock.Name = "StatusClock"
        '
        '_menuSeparatorFive
        '
        Me._menuSeparatorFive.Name = "_menuSeparatorFive"
        '
        'StatusValue
        '
        StatusValue.Name = "StatusValue"
        StatusValue.Text = "0"
        '
        'StatusTotal
        '
        StatusTotal.Name = "StatusTotal"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPageRecette)
        Me.TabControl1.Controls.Add(Me.TabPageStats)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me._layoutBlockOne)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        '
        '_layoutBlockOne
        '
        Me._layoutBlockOne.ColumnCount = 3
        Me._layoutBlockOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.0!))
        Me._layoutBlockOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me._layoutBlockOne.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me._layoutBlockOne.Controls.Add(Me._layoutGridA, 0, 0)
        Me._layoutBlockOne.Controls.Add(Me._layoutGridB, 1, 0)
        Me._layoutBlockOne.Controls.Add(Me._layoutGridC, 2, 0)
        Me._layoutBlockOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutBlockOne.Name = "_layoutBlockOne"
        Me._layoutBlockOne.RowCount = 1
        Me._layoutBlockOne.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutBlockOne.TabIndex = 0
        '
        '_layoutGridA
        '
        Me._layoutGridA.ColumnCount = 1
        Me._layoutGridA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridA.Controls.Add(Me._panelSummary, 0, 0)
        Me._layoutGridA.Controls.Add(NoteTree, 0, 1)
        Me._layoutGridA.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridA.Name = "_layoutGridA"
        Me._layoutGridA.RowCount = 2
        Me._layoutGridA.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._layoutGridA.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridA.TabIndex = 0
        '
        '_panelSummary
        '
        Me._panelSummary.Controls.Add(SummaryLabel)
        Me._panelSummary.Controls.Add(PictureBanner)
        Me._panelSummary.Controls.Add(PictureSpinner)
        Me._panelSummary.Controls.Add(PictureStatus)
        Me._panelSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me._panelSummary.Name = "_panelSummary"
        Me._panelSummary.TabIndex = 0
        '
        'SummaryLabel
        '
        SummaryLabel.Dock = System.Windows.Forms.DockStyle.Fill
        SummaryLabel.Name = "SummaryLabel"
        SummaryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBanner
        '
        PictureBanner.Dock = System.Windows.Forms.DockStyle.Right
        PictureBanner.Image = _imageHelpIcon
        PictureBanner.Name = "PictureBanner"
        PictureBanner.Size = New System.Drawing.Size(28, 28)
        PictureBanner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBanner.TabStop = False
        PictureBanner.Visible = False
        '
        'PictureSpinner
        '
        PictureSpinner.Dock = System.Windows.Forms.DockStyle.Right
        PictureSpinner.Image = _imageEditIcon
        PictureSpinner.Name = "PictureSpinner"
        PictureSpinner.Size = New System.Drawing.Size(28, 28)
        PictureSpinner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureSpinner.TabStop = False
        PictureSpinner.Visible = False
        '
        'PictureStatus
        '
        PictureStatus.Dock = System.Windows.Forms.DockStyle.Right
        PictureStatus.Image = _imageSaveIcon
        PictureStatus.Name = "PictureStatus"
        PictureStatus.Size = New System.Drawing.Size(28, 28)
        PictureStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureStatus.TabStop = False
        PictureStatus.Visible = False
        '
        'NoteTree
        '
        NoteTree.ContextMenuStrip = Me._contextMenuTree
        NoteTree.Dock = System.Windows.Forms.DockStyle.Fill
        NoteTree.DrawMode = System.Windows.Forms.TreeViewDrawMode.OwnerDrawAll
        NoteTree.FullRowSelect = True
        NoteTree.HideSelection = False
        NoteTree.ItemHeight = 30
        NoteTree.Name = "NoteTree"
        treeNode1.Name = "treeNode1"
        treeNode2.Name = "treeNode2"
        treeNode3.Name = "treeNode3"
        treeNode4.Name = "treeNode4"
        treeNode5.Name = "treeNode5"
        treeNode6.Name = "treeNode6"
        NoteTree.Nodes.AddRange(New System.Windows.Forms.TreeNode() {treeNode1, treeNode2, treeNode3, treeNode4, treeNode5, treeNode6})
        NoteTree.ShowLines = False
        NoteTree.TabIndex = 1
        AddHandler NoteTree.KeyDown, AddressOf Me.OnTreeKeyDown
        AddHandler NoteTree.ItemDrag, AddressOf Me.OnTreeItemDrag
        AddHandler NoteTree.DragEnter, AddressOf Me.OnTreeDragEnter
        AddHandler NoteTree.DragOver, AddressOf Me.OnTreeDragOver
        AddHandler NoteTree.DragDrop, AddressOf Me.OnTreeDragDrop
        AddHandler NoteTree.DoubleClick, AddressOf Me.OnTreeEditClick
        '
        '_contextMenuTree
        '
        Me._contextMenuTree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuItemDelete, Me._menuItemReplace, Me._menuItemGoal, Me._menuItemGoals, Me._menuItemClear, Me._menuSeparatorSix, Me._menuItemWeek, Me._menuItemMonth, Me._menuItemYear, Me._menuItemRedo, Me._menuItemUndo, Me._menuItemCopy, Me._menuItemPaste, Me._menuSeparatorSeven, Me._menuItemNotes, Me._menuItemPlan, Me._menuItemRestore, Me._menuItemZoomIn, Me._menuItemZoomOut})
        Me._contextMenuTree.Name = "_contextMenuTree"
        '
        '_menuItemDelete
        '
        Me._menuItemDelete.Name = "_menuItemDelete"
        Me._menuItemDelete.Text = "TreeNodeSelected"
        AddHandler Me._menuItemDelete.Click, AddressOf Me.TreeNodeSelected
        '
        '_menuItemReplace
        '
        Me._menuItemReplace.Name = "_menuItemReplace"
        Me._menuItemReplace.Text = "OnTreeEditClick"
        AddHandler Me._menuItemReplace.Click, AddressOf Me.OnTreeEditClick
        '
        '_menuItemGoal
        '
        Me._menuItemGoal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuItemOptionOne, Me._menuItemOptionTwo, Me._menuItemOptionThree, Me._menuItemTarget})
        Me._menuItemGoal.Name = "_menuItemGoal"
        Me._menuItemGoal.Text = "_menuItemGoal"
        '
        '_menuItemOptionOne
        '
        Me._menuItemOptionOne.Name = "_menuItemOptionOne"
        Me._menuItemOptionOne.Text = StringResources.LabelStrings.LabelOne
        AddHandler Me._menuItemOptionOne.Click, AddressOf Me.DeleteTreeNode
        '
        '_menuItemOptionTwo
        '
        Me._menuItemOptionTwo.Name = "_menuItemOptionTwo"
        Me._menuItemOptionTwo.Text = StringResources.LabelStrings.LabelTwo
        AddHandler Me._menuItemOptionTwo.Click, AddressOf Me.AddMealTreeNode
        '
        '_menuItemOptionThree
        '
        Me._menuItemOptionThree.Name = "_menuItemOptionThree"
        Me._menuItemOptionThree.Text = StringResources.LabelStrings.LabelThree
        AddHandler Me._menuItemOptionThree.Click, AddressOf Me.EditTreeNode
        '
        '_menuItemTarget
        '
        Me._menuItemTarget.Name = "_menuItemTarget"
        Me._menuItemTarget.Text = StringResources.LabelStrings.LabelFour
        AddHandler Me._menuItemTarget.Click, AddressOf Me.AddRecipeTreeNode
        '
        '_menuItemGoals
        '
        Me._menuItemGoals.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuItemSelect, Me._menuItemLabelTwo, Me._menuItemLabelThree, Me._menuItemLabelFour, Me._menuItemLabelFive})
        Me._menuItemGoals.Name = "_menuItemGoals"
        Me._menuItemGoals.Text = "_menuItemGoals"
        '
        '_menuItemSelect
        '
        Me._menuItemSelect.Name = "_menuItemSelect"
        Me._menuItemSelect.Text = StringResources.LabelStrings.LabelOne
        AddHandler Me._menuItemSelect.Click, AddressOf Me.ResetSelectedNodes
        '
        '_menuItemLabelTwo
        '
        Me._menuItemLabelTwo.Name = "_menuItemLabelTwo"
        Me._menuItemLabelTwo.Text = StringResources.LabelStrings.LabelTwo
        AddHandler Me._menuItemLabelTwo.Click, AddressOf Me.MoveSelectedToLabelTwo
        '
        '_menuItemLabelThree
        '
        Me._menuItemLabelThree.Name = "_menuItemLabelThree"
        Me._menuItemLabelThree.Text = StringResources.LabelStrings.LabelThree
        AddHandler Me._menuItemLabelThree.Click, AddressOf Me.MoveSelectedToLabelThree
        '
        '_menuItemLabelFour
        '
        Me._menuItemLabelFour.Name = "_menuItemLabelFour"
        Me._menuItemLabelFour.Text = StringResources.LabelStrings.LabelFour
        AddHandler Me._menuItemLabelFour.Click, AddressOf Me.MoveSelectedToLabelFour
        '
        '_menuItemLabelFive
        '
        Me._menuItemLabelFive.Name = "_menuItemLabelFive"
        Me._menuItemLabelFive.Text = StringResources.LabelStrings.LabelFive
        AddHandler Me._menuItemLabelFive.Click, AddressOf Me.MoveSelectedToLabelFive
        '
        '_menuItemClear
        '
        Me._menuItemClear.Name = "_menuItemClear"
        Me._menuItemClear.Text = "SaveTree"
        AddHandler Me._menuItemClear.Click, AddressOf Me.SaveTree
        '
        '_menuSeparatorSix
        '
        Me._menuSeparatorSix.Name = "_menuSeparatorSix"
        '
        '_menuItemWeek
        '
        Me._menuItemWeek.Name = "_menuItemWeek"
        Me._menuItemWeek.Text = "OpenNodeEditor"
        AddHandler Me._menuItemWeek.Click, AddressOf Me.OpenNodeEditor
        '
        '_menuItemMonth
        '
        Me._menuItemMonth.Name = "_menuItemMonth"
        Me._menuItemMonth.Text = "OpenDetailDialog"
        AddHandler Me._menuItemMonth.Click, AddressOf Me.OpenDetailDialog
        '
        '_menuItemYear
        '
        Me._menuItemYear.Name = "_menuItemYear"
        Me._menuItemYear.Text = "OpenEditDialog"
        AddHandler Me._menuItemYear.Click, AddressOf Me.OpenEditDialog
        '
        '_menuItemRedo
        '
        Me._menuItemRedo.Name = "_menuItemRedo"
        Me._menuItemRedo.Text = "ShiftDatesForward"
        AddHandler Me._menuItemRedo.Click, AddressOf Me.ShiftDatesForward
        '
        '_menuItemUndo
        '
        Me._menuItemUndo.Name = "_menuItemUndo"
        Me._menuItemUndo.Text = "ShiftDatesBackward"
        AddHandler Me._menuItemUndo.Click, AddressOf Me.ShiftDatesBackward
        '
        '_menuItemCopy
        '
        Me._menuItemCopy.Name = "_menuItemCopy"
        Me._menuItemCopy.Text = "OnTreeDeleteClick"
        AddHandler Me._menuItemCopy.Click, AddressOf Me.OnTreeDeleteClick
        '
        '_menuItemPaste
        '
        Me._menuItemPaste.Name = "_menuItemPaste"
        Me._menuItemPaste.Text = "OnTreeSaveClick"
        AddHandler Me._menuItemPaste.Click, AddressOf Me.OnTreeSaveClick
        '
        '_menuSeparatorSeven
        '
        Me._menuSeparatorSeven.Name = "_menuSeparatorSeven"
        '
        '_menuItemNotes
        '
        Me._menuItemNotes.Name = "_menuItemNotes"
        Me._menuItemNotes.Text = "OnWeekExportClick"
        AddHandler Me._menuItemNotes.Click, AddressOf Me.OnWeekExportClick
        '
        '_menuItemPlan
        '
        Me._menuItemPlan.Name = "_menuItemPlan"
        Me._menuItemPlan.Text = "OnExportPlanClick"
        AddHandler Me._menuItemPlan.Click, AddressOf Me.OnExportPlanClick
        '
        '_menuItemRestore
        '
        Me._menuItemRestore.Name = "_menuItemRestore"
        Me._menuItemRestore.Text = "OnRestoreClick"
        AddHandler Me._menuItemRestore.Click, AddressOf Me.OnRestoreClick
        '
        '_menuItemZoomIn
        '
        Me._menuItemZoomIn.Name = "_menuItemZoomIn"
        Me._menuItemZoomIn.Text = "OnExpandAllClick"
        AddHandler Me._menuItemZoomIn.Click, AddressOf Me.OnExpandAllClick
        '
        '_menuItemZoomOut
        '
        Me._menuItemZoomOut.Name = "_menuItemZoomOut"
        Me._menuItemZoomOut.Text = "OnCollapseAllClick"
        AddHandler Me._menuItemZoomOut.Click, AddressOf Me.OnCollapseAllClick
        '
        '_layoutGridB
        '
        Me._layoutGridB.ColumnCount = 1
        Me._layoutGridB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridB.Controls.Add(Me._layoutPanel, 0, 0)
        Me._layoutGridB.Controls.Add(Me._layoutBlockTwo, 0, 1)
        Me._layoutGridB.Controls.Add(Me._panelSide, 0, 2)
        Me._layoutGridB.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridB.Name = "_layoutGridB"
        Me._layoutGridB.RowCount = 3
        Me._layoutGridB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me._layoutGridB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutGridB.TabIndex = 1
        '
        '_layoutPanel
        '
        Me._layoutPanel.ColumnCount = 2
        Me._layoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._layoutPanel.Controls.Add(Me._searchField, 0, 0)
        Me._layoutPanel.Controls.Add(Me.PictureMacros, 1, 0)
        Me._layoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutPanel.Margin = New System.Windows.Forms.Padding(0)
        Me._layoutPanel.Name = "_layoutPanel"
        Me._layoutPanel.RowCount = 1
        Me._layoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutPanel.TabIndex = 0
        '
        '_searchField
        '
        Me._searchField.Dock = System.Windows.Forms.DockStyle.Fill
        Me._searchField.Name = "_searchField"
        Me._searchField.TabIndex = 0
        '
        'PictureMacros
        '
        Me.PictureMacros.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureMacros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureMacros.Image = _imageDeleteIcon
        Me.PictureMacros.Name = "PictureMacros"
        Me.PictureMacros.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureMacros.TabStop = False
        Me.PictureMacros.Visible = False
        AddHandler Me.PictureMacros.Click, AddressOf Me.OnClearListClick
        '
        '_layoutBlockTwo
        '
        Me._layoutBlockTwo.ColumnCount = 2
        Me._layoutBlockTwo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutBlockTwo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._layoutBlockTwo.Controls.Add(ItemListBox, 0, 0)
        Me._layoutBlockTwo.Controls.Add(Me.PictureNutrients, 1, 0)
        Me._layoutBlockTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutBlockTwo.Margin = New System.Windows.Forms.Padding(0)
        Me._layoutBlockTwo.Name = "_layoutBlockTwo"
        Me._layoutBlockTwo.RowCount = 1
        Me._layoutBlockTwo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutBlockTwo.TabIndex = 1
        '
        'ItemListBox
        '
        ItemListBox.ContextMenuStrip = Me.ItemContextMenu
        ItemListBox.Dock = System.Windows.Forms.DockStyle.Fill
        ItemListBox.IntegralHeight = False
        ItemListBox.Name = "ItemListBox"
        ItemListBox.TabIndex = 0
        AddHandler ItemListBox.Click, AddressOf Me.ListItemSelected
        AddHandler ItemListBox.SelectedIndexChanged, AddressOf Me.OnSummarySelectionChanged
        AddHandler ItemListBox.KeyDown, AddressOf Me.OnItemListKeyDown
        AddHandler ItemListBox.MouseDoubleClick, AddressOf Me.OnListMouseEnter
        '
        'ItemContextMenu
        '
        Me.ItemContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._deleteEntryMenuItem, Me._copyMenuItem, Me._editMenuItem, Me._menuItemTags, Me._contextMenuItem, Me._menuItemEdit, Me._deleteMenuItem, Me._menuItemSort})
        Me.ItemContextMenu.Name = "ItemContextMenu"
        AddHandler Me.ItemContextMenu.Opening, AddressOf Me.UpdateMenuState
        '
        '_deleteEntryMenuItem
        '
        Me._deleteEntryMenuItem.Name = "_deleteEntryMenuItem"
        Me._deleteEntryMenuItem.Text = "DeleteSelectedItem"
        AddHandler Me._deleteEntryMenuItem.Click, AddressOf Me.DeleteSelectedItem
        '
        '_copyMenuItem
        '
        Me._copyMenuItem.Name = "_copyMenuItem"
        Me._copyMenuItem.Text = "_copyMenuItem"
        '
        '_editMenuItem
        '
        Me._editMenuItem.Name = "_editMenuItem"
        Me._editMenuItem.Text = "OnFoodEditorClick"
        AddHandler Me._editMenuItem.Click, AddressOf Me.OnFoodEditorClick
        '
        '_menuItemTags
        '
        Me._menuItemTags.Name = "_menuItemTags"
        Me._menuItemTags.Text = "OnFoodMoveClick"
        AddHandler Me._menuItemTags.Click, AddressOf Me.OnFoodMoveClick
        '
        '_contextMenuItem
        '
        Me._contextMenuItem.Name = "_contextMenuItem"
        Me._contextMenuItem.Text = "OnItemEditClick"
        AddHandler Me._contextMenuItem.Click, AddressOf Me.OnItemEditClick
        '
        '_menuItemEdit
        '
        Me._menuItemEdit.Name = "_menuItemEdit"
        Me._menuItemEdit.Text = "_menuItemEdit"
        '
        '_deleteMenuItem
        '
        Me._deleteMenuItem.Name = "_deleteMenuItem"
        Me._deleteMenuItem.Text = "OnDeleteRepasTypeClick"
        Me._deleteMenuItem.Visible = False
        AddHandler Me._deleteMenuItem.Click, AddressOf Me.OnDeleteRepasTypeClick
        '
        '_menuItemSort
        '
        Me._menuItemSort.Name = "_menuItemSort"
        Me._menuItemSort.Text = "OnCategoryOrderClick"
        AddHandler Me._menuItemSort.Click, AddressOf Me.OnCategoryOrderClick
        '
        'PictureNutrients
        '
        Me.PictureNutrients.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureNutrients.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureNutrients.Image = _imageDeleteIcon
        Me.PictureNutrients.Name = "PictureNutrients"
        Me.PictureNutrients.Size = New System.Drawing.Size(24, 24)
        Me.PictureNutrients.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureNutrients.TabStop = False
        Me.PictureNutrients.Visible = False
        AddHandler Me.PictureNutrients.Click, AddressOf Me.OnClearListClick
        '
        '_panelSide
        '
        Me._panelSide.Controls.Add(CalorieLabel)
        Me._panelSide.Controls.Add(Me._firstValueLabel)
        Me._panelSide.Controls.Add(Me._labelSurplus)
        Me._panelSide.Controls.Add(Me._labelWeight)
        Me._panelSide.Controls.Add(Me._labelDate)
        Me._panelSide.Controls.Add(Me._pieChart)
        Me._panelSide.Dock = System.Windows.Forms.DockStyle.Fill
        Me._panelSide.Name = "_panelSide"
        Me._panelSide.TabIndex = 2
        '
        'CalorieLabel
        '
        CalorieLabel.Location = New System.Drawing.Point(6, 6)
        CalorieLabel.Name = "CalorieLabel"
        CalorieLabel.Size = New System.Drawing.Size(150, 20)
        '
        '_firstValueLabel
        '
        Me._firstValueLabel.Location = New System.Drawing.Point(6, 30)
        Me._firstValueLabel.Name = "_firstValueLabel"
        Me._firstValueLabel.Size = New System.Drawing.Size(150, 20)
        '
        '_labelSurplus
        '
        Me._labelSurplus.Location = New System.Drawing.Point(6, 54)
        Me._labelSurplus.Name = "_labelSurplus"
        Me._labelSurplus.Size = New System.Drawing.Size(150, 20)
        '
        '_labelWeight
        '
        Me._labelWeight.Location = New System.Drawing.Point(6, 78)
        Me._labelWeight.Name = "_labelWeight"
        Me._labelWeight.Size = New System.Drawing.Size(150, 20)
        '
        '_labelDate
        '
        Me._labelDate.Location = New System.Drawing.Point(6, 102)
        Me._labelDate.Name = "_labelDate"
        Me._labelDate.Size = New System.Drawing.Size(150, 20)
        '
        '_pieChart
        '
        Me._pieChart.Location = New System.Drawing.Point(170, 4)
        Me._pieChart.Name = "_pieChart"
        Me._pieChart.Size = New System.Drawing.Size(118, 118)
        Me._pieChart.TabIndex = 5
        '
        '_layoutGridC
        '
        Me._layoutGridC.ColumnCount = 1
        Me._layoutGridC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridC.Controls.Add(Me._pictureHeader, 0, 0)
        Me._layoutGridC.Controls.Add(WeightList, 0, 1)
        Me._layoutGridC.Controls.Add(Me.ActivityGrid, 0, 2)
        Me._layoutGridC.Controls.Add(Me._layoutGridD, 0, 3)
        Me._layoutGridC.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridC.Name = "_layoutGridC"
        Me._layoutGridC.RowCount = 4
        Me._layoutGridC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._layoutGridC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me._layoutGridC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me._layoutGridC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me._layoutGridC.TabIndex = 2
        '
        '_pictureHeader
        '
        Me._pictureHeader.Cursor = System.Windows.Forms.Cursors.Hand
        Me._pictureHeader.Dock = System.Windows.Forms.DockStyle.Left
        Me._pictureHeader.Name = "_pictureHeader"
        Me._pictureHeader.Size = New System.Drawing.Size(28, 28)
        Me._pictureHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me._pictureHeader.TabStop = False
        AddHandler Me._pictureHeader.Click, AddressOf Me.OnReloadClick
        '
        'WeightList
        '
        WeightList.ContextMenuStrip = Me._contextMenuFood
        WeightList.Dock = System.Windows.Forms.DockStyle.Fill
        WeightList.IntegralHeight = False
        WeightList.Name = "WeightList"
        WeightList.TabIndex = 1
        AddHandler WeightList.MouseDoubleClick, AddressOf Me.OpenActivityDialog
        '
        '_contextMenuFood
        '
        Me._contextMenuFood.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuItemTools, Me._menuItemAdd, Me._menuItemSave, Me._menuItemCut, Me._menuItemExportXml})
        Me._contextMenuFood.Name = "_contextMenuFood"
        AddHandler Me._contextMenuFood.Opening, AddressOf Me.UpdateToggleText
        '
        '_menuItemTools
        '
        Me._menuItemTools.Name = "_menuItemTools"
        Me._menuItemTools.Text = "ToggleItemEnabled"
        AddHandler Me._menuItemTools.Click, AddressOf Me.ToggleItemEnabled
        '
        '_menuItemAdd
        '
        Me._menuItemAdd.Name = "_menuItemAdd"
        Me._menuItemAdd.Text = "OpenUserDialog"
        AddHandler Me._menuItemAdd.Click, AddressOf Me.OpenUserDialog
        '
        '_menuItemSave
        '
        Me._menuItemSave.Name = "_menuItemSave"
        Me._menuItemSave.Text = "OpenNewActivityDialog"
        AddHandler Me._menuItemSave.Click, AddressOf Me.OpenNewActivityDialog
        '
        '_menuItemCut
        '
        Me._menuItemCut.Name = "_menuItemCut"
        Me._menuItemCut.Text = "OpenActivityValueDialog"
        AddHandler Me._menuItemCut.Click, AddressOf Me.OpenActivityValueDialog
        '
        '_menuItemExportXml
        '
        Me._menuItemExportXml.Name = "_menuItemExportXml"
        Me._menuItemExportXml.Text = "OnActivityDownloadClick"
        AddHandler Me._menuItemExportXml.Click, AddressOf Me.OnActivityDownloadClick
        '
        'ActivityGrid
        '
        Me.ActivityGrid.AllowUserToAddRows = False
        Me.ActivityGrid.AllowUserToDeleteRows = False
        Me.ActivityGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ActivityGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActivityGrid.MultiSelect = False
        Me.ActivityGrid.Name = "ActivityGrid"
        Me.ActivityGrid.ReadOnly = True
        Me.ActivityGrid.RowHeadersVisible = False
        Me.ActivityGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ActivityGrid.TabIndex = 2
        AddHandler Me.ActivityGrid.KeyDown, AddressOf Me.OnActivityGridKeyDown
        '
        '_layoutGridD
        '
        Me._layoutGridD.ColumnCount = 2
        Me._layoutGridD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me._layoutGridD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me._layoutGridD.Controls.Add(Me._buttonPrevious, 0, 0)
        Me._layoutGridD.Controls.Add(Me._buttonNext, 1, 0)
        Me._layoutGridD.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridD.Margin = New System.Windows.Forms.Padding(0)
        Me._layoutGridD.Name = "_layoutGridD"
        Me._layoutGridD.RowCount = 1
        Me._layoutGridD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridD.TabIndex = 3
        '
        '_buttonPrevious
        '
        Me._buttonPrevious.Dock = System.Windows.Forms.DockStyle.Fill
        Me._buttonPrevious.Name = "_buttonPrevious"
        Me._buttonPrevious.TabIndex = 0
        Me._buttonPrevious.Text = "OnPreviousDayClick"
        AddHandler Me._buttonPrevious.Click, AddressOf Me.OnPreviousDayClick
        '
        '_buttonNext
        '
        Me._buttonNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me._buttonNext.Name = "_buttonNext"
        Me._buttonNext.TabIndex = 1
        Me._buttonNext.Text = "OnNextDayClick"
        AddHandler Me._buttonNext.Click, AddressOf Me.OnNextDayClick
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me._layoutGridE)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        '
        '_layoutGridE
        '
        Me._layoutGridE.ColumnCount = 1
        Me._layoutGridE.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridE.Controls.Add(Me._layoutGridF, 0, 0)
        Me._layoutGridE.Controls.Add(Me._bodyTabs, 0, 1)
        Me._layoutGridE.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridE.Name = "_layoutGridE"
        Me._layoutGridE.RowCount = 2
        Me._layoutGridE.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me._layoutGridE.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridE.TabIndex = 0
        '
        '_layoutGridF
        '
        Me._layoutGridF.ColumnCount = 3
        Me._layoutGridF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutGridF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutGridF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridF.Controls.Add(ToggleDayMode, 0, 0)
        Me._layoutGridF.Controls.Add(MealToggle, 1, 0)
        Me._layoutGridF.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridF.Margin = New System.Windows.Forms.Padding(0)
        Me._layoutGridF.Name = "_layoutGridF"
        Me._layoutGridF.RowCount = 1
        Me._layoutGridF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridF.TabIndex = 0
        '
        'ToggleDayMode
        '
        ToggleDayMode.Dock = System.Windows.Forms.DockStyle.Fill
        ToggleDayMode.Name = "ToggleDayMode"
        ToggleDayMode.TabIndex = 0
        ToggleDayMode.Text = "ToggleDayMode"
        AddHandler ToggleDayMode.Click, AddressOf Me.SelectFirstBodyTab
        '
        'MealToggle
        '
        MealToggle.Dock = System.Windows.Forms.DockStyle.Fill
        MealToggle.Name = "MealToggle"
        MealToggle.TabIndex = 1
        MealToggle.Text = "MealToggle"
        AddHandler MealToggle.Click, AddressOf Me.SelectSecondBodyTab
        AddHandler MealToggle.Click, AddressOf Me.RedrawChart
        '
        '_bodyTabs
        '
        Me._bodyTabs.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me._bodyTabs.Controls.Add(Me._tabPageDaily)
        Me._bodyTabs.Controls.Add(Me._tabPageWeekly)
        Me._bodyTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me._bodyTabs.ItemSize = New System.Drawing.Size(0, 1)
        Me._bodyTabs.Name = "_bodyTabs"
        Me._bodyTabs.SelectedIndex = 0
        Me._bodyTabs.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me._bodyTabs.TabIndex = 1
        '
        '_tabPageDaily
        '
        Me._tabPageDaily.Controls.Add(SummaryListBox)
        Me._tabPageDaily.Name = "_tabPageDaily"
        Me._tabPageDaily.TabIndex = 0
        '
        'SummaryListBox
        '
        SummaryListBox.ContextMenuStrip = Me._contextMenuCalendar
        SummaryListBox.Dock = System.Windows.Forms.DockStyle.Fill
        SummaryListBox.IntegralHeight = False
        SummaryListBox.Name = "SummaryListBox"
        SummaryListBox.TabIndex = 0
        AddHandler SummaryListBox.MouseDoubleClick, AddressOf Me.OnMeasureDoubleClick
        '
        '_contextMenuCalendar
        '
        Me._contextMenuCalendar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuItemOpen, Me._menuItemRemove, Me._menuItemCalendar})
        Me._contextMenuCalendar.Name = "_contextMenuCalendar"
        '
        '_menuItemOpen
        '
        Me._menuItemOpen.Name = "_menuItemOpen"
        Me._menuItemOpen.Text = "OnWeightClick"
        AddHandler Me._menuItemOpen.Click, AddressOf Me.OnWeightClick
        '
        '_menuItemRemove
        '
        Me._menuItemRemove.Name = "_menuItemRemove"
        Me._menuItemRemove.Text = "OnDeleteMealClick"
        AddHandler Me._menuItemRemove.Click, AddressOf Me.OnDeleteMealClick
        '
        '_menuItemCalendar
        '
        Me._menuItemCalendar.Name = "_menuItemCalendar"
        Me._menuItemCalendar.Text = "OnNewWeightClick"
        AddHandler Me._menuItemCalendar.Click, AddressOf Me.OnNewWeightClick
        '
        '_tabPageWeekly
        '
        Me._tabPageWeekly.Controls.Add(Me._layoutGridG)
        Me._tabPageWeekly.Name = "_tabPageWeekly"
        Me._tabPageWeekly.TabIndex = 1
        '
        '_layoutGridG
        '
        Me._layoutGridG.ColumnCount = 1
        Me._layoutGridG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridG.Controls.Add(Me._layoutGridH, 0, 0)
        Me._layoutGridG.Controls.Add(Me.CalorieChart, 0, 1)
        Me._layoutGridG.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridG.Name = "_layoutGridG"
        Me._layoutGridG.RowCount = 2
        Me._layoutGridG.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me._layoutGridG.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridG.TabIndex = 0
        '
        '_layoutGridH
        '
        Me._layoutGridH.ColumnCount = 5
        Me._layoutGridH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me._layoutGridH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me._layoutGridH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._layoutGridH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._layoutGridH.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridH.Controls.Add(Me._chartTypeBox, 0, 0)
        Me._layoutGridH.Controls.Add(Me._comboBoxFrom, 1, 0)
        Me._layoutGridH.Controls.Add(Me._pictureBalance, 2, 0)
        Me._layoutGridH.Controls.Add(Me._animatedLoaderTwo, 3, 0)
        Me._layoutGridH.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridH.Margin = New System.Windows.Forms.Padding(0)
        Me._layoutGridH.Name = "_layoutGridH"
        Me._layoutGridH.RowCount = 1
        Me._layoutGridH.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridH.TabIndex = 0
        '
        '_chartTypeBox
        '
        Me._chartTypeBox.BorderColor = System.Drawing.Color.Gainsboro
        Me._chartTypeBox.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me._chartTypeBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me._chartTypeBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._chartTypeBox.Items.AddRange(New Object() {ResourceStrings.GetString(1875700029), ResourceStrings.GetString(1875699931), ResourceStrings.GetString(1875699963), ResourceStrings.GetString(1875699868), ResourceStrings.GetString(1875699779), ResourceStrings.GetString(1875699814)})
        Me._chartTypeBox.Name = "_chartTypeBox"
        Me._chartTypeBox.TabIndex = 0
        AddHandler Me._chartTypeBox.SelectedIndexChanged, AddressOf Me.OnPieFilterChanged
        AddHandler Me._chartTypeBox.SelectionChangeCommitted, AddressOf Me.RedrawChart
        '
        '_comboBoxFrom
        '
        Me._comboBoxFrom.BorderColor = System.Drawing.Color.Gainsboro
        Me._comboBoxFrom.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me._comboBoxFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me._comboBoxFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._comboBoxFrom.Items.AddRange(New Object() {7, 15, 30, 60, 90, "..."})
        Me._comboBoxFrom.Name = "_comboBoxFrom"
        Me._comboBoxFrom.TabIndex = 1
        AddHandler Me._comboBoxFrom.SelectionChangeCommitted, AddressOf Me.RedrawChart
        '
        '_pictureBalance
        '
        Me._pictureBalance.Dock = System.Windows.Forms.DockStyle.Fill
        Me._pictureBalance.Image = _imageOpenIcon
        Me._pictureBalance.Name = "_pictureBalance"
        Me._pictureBalance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me._pictureBalance.TabStop = False
        '
        '_animatedLoaderTwo
        '
        Me._animatedLoaderTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me._animatedLoaderTwo.Name = "_animatedLoaderTwo"
        Me._animatedLoaderTwo.TabStop = False
        Me._animatedLoaderTwo.Visible = False
        '
        'CalorieChart
        '
        Me.CalorieChart.ChartAreas.Add(chartArea1)
        Me.CalorieChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalorieChart.Name = "CalorieChart"
        Me.CalorieChart.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me._layoutGridI)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.TabIndex = 2
        '
        '_layoutGridI
        '
        Me._layoutGridI.ColumnCount = 2
        Me._layoutGridI.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me._layoutGridI.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me._layoutGridI.Controls.Add(Me._layoutGridJ, 0, 0)
        Me._layoutGridI.Controls.Add(Me._layoutGridO, 1, 0)
        Me._layoutGridI.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridI.Name = "_layoutGridI"
        Me._layoutGridI.RowCount = 1
        Me._layoutGridI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridI.TabIndex = 0
        '
        '_layoutGridJ
        '
        Me._layoutGridJ.ColumnCount = 1
        Me._layoutGridJ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridJ.Controls.Add(Me._layoutGridM, 0, 0)
        Me._layoutGridJ.Controls.Add(Me.MainTabs, 0, 1)
        Me._layoutGridJ.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridJ.Name = "_layoutGridJ"
        Me._layoutGridJ.RowCount = 2
        Me._layoutGridJ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me._layoutGridJ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridJ.TabIndex = 0
        '
        '_layoutGridM
        '
        Me._layoutGridM.ColumnCount = 3
        Me._layoutGridM.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutGridM.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me._layoutGridM.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridM.Controls.Add(Me._toggleButtonHidden, 0, 0)
        Me._layoutGridM.Controls.Add(ToggleMonth, 1, 0)
        Me._layoutGridM.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridM.Margin = New System.Windows.Forms.Padding(0)
        Me._layoutGridM.Name = "_layoutGridM"
        Me._layoutGridM.RowCount = 1
        Me._layoutGridM.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridM.TabIndex = 0
        '
        '_toggleButtonHidden
        '
        Me._toggleButtonHidden.Dock = System.Windows.Forms.DockStyle.Fill
        Me._toggleButtonHidden.Name = "_toggleButtonHidden"
        Me._toggleButtonHidden.TabIndex = 0
        Me._toggleButtonHidden.Text = "_toggleButtonHidden"
        AddHandler Me._toggleButtonHidden.Click, AddressOf Me.SelectFirstMainTab
        '
        'ToggleMonth
        '
        ToggleMonth.Dock = System.Windows.Forms.DockStyle.Fill
        ToggleMonth.Name = "ToggleMonth"
        ToggleMonth.TabIndex = 1
        ToggleMonth.Text = "ToggleMonth"
        AddHandler ToggleMonth.Click, AddressOf Me.SelectSecondMainTab
        AddHandler ToggleMonth.Click, AddressOf Me.RedrawNutrientChart
        '
        'MainTabs
        '
        Me.MainTabs.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.MainTabs.Controls.Add(Me.WeightTab)
        Me.MainTabs.Controls.Add(Me.CalorieTab)
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.ItemSize = New System.Drawing.Size(0, 1)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.MainTabs.TabIndex = 1
        '
        'WeightTab
        '
        Me.WeightTab.Controls.Add(HistoryListBox)
        Me.WeightTab.Name = "WeightTab"
        Me.WeightTab.TabIndex = 0
        '
        'HistoryListBox
        '
        HistoryListBox.Dock = System.Windows.Forms.DockStyle.Fill
        HistoryListBox.IntegralHeight = False
        HistoryListBox.Name = "HistoryListBox"
        HistoryListBox.TabIndex = 0
        AddHandler HistoryListBox.MouseDoubleClick, AddressOf Me.OnActivityDetailClick
        '
        'CalorieTab
        '
        Me.CalorieTab.Controls.Add(Me._layoutGridN)
        Me.CalorieTab.Name = "CalorieTab"
        Me.CalorieTab.TabIndex = 1
        '
        '_layoutGridN
        '
        Me._layoutGridN.ColumnCount = 1
        Me._layoutGridN.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridN.Controls.Add(Me._calorieCombo, 0, 0)
        Me._layoutGridN.Controls.Add(Me._comboBoxTo, 0, 1)
        Me._layoutGridN.Controls.Add(Me._animatedLoaderThree, 0, 2)
        Me._layoutGridN.Controls.Add(Me.WeightChart, 0, 3)
        Me._layoutGridN.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridN.Name = "_layoutGridN"
        Me._layoutGridN.RowCount = 4
        Me._layoutGridN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._layoutGridN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._layoutGridN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me._layoutGridN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridN.TabIndex = 0
        '
        '_calorieCombo
        '
        Me._calorieCombo.BorderColor = System.Drawing.Color.Gainsboro
        Me._calorieCombo.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me._calorieCombo.Dock = System.Windows.Forms.DockStyle.Fill
        Me._calorieCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._calorieCombo.Items.AddRange(New Object() {ResourceStrings.GetString(1875644966), ResourceStrings.GetString(1875699722), ResourceStrings.GetString(1875699748), ResourceStrings.GetString(1875700678)})
        Me._calorieCombo.Name = "_calorieCombo"
        Me._calorieCombo.TabIndex = 0
        AddHandler Me._calorieCombo.SelectionChangeCommitted, AddressOf Me.RedrawNutrientChart
        '
        '_comboBoxTo
        '
        Me._comboBoxTo.BorderColor = System.Drawing.Color.Gainsboro
        Me._comboBoxTo.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me._comboBoxTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me._comboBoxTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._comboBoxTo.Items.AddRange(New Object() {7, 15, 30, 60, 90, "..."})
        Me._comboBoxTo.Name = "_comboBoxTo"
        Me._comboBoxTo.TabIndex = 1
        AddHandler Me._comboBoxTo.SelectionChangeCommitted, AddressOf Me.RedrawNutrientChart
        '
        '_animatedLoaderThree
        '
        Me._animatedLoaderThree.Dock = System.Windows.Forms.DockStyle.Fill
        Me._animatedLoaderThree.Name = "_animatedLoaderThree"
        Me._animatedLoaderThree.TabStop = False
        Me._animatedLoaderThree.Visible = False
        '
        'WeightChart
        '
        Me.WeightChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeightChart.Name = "WeightChart"
        Me.WeightChart.TabIndex = 3
        '
        '_layoutGridO
        '
        Me._layoutGridO.ColumnCount = 1
        Me._layoutGridO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridO.Controls.Add(Me._layoutGridP, 0, 0)
        Me._layoutGridO.Controls.Add(Me._chart, 0, 1)
        Me._layoutGridO.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridO.Name = "_layoutGridO"
        Me._layoutGridO.RowCount = 2
        Me._layoutGridO.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me._layoutGridO.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridO.TabIndex = 1
        '
        '_layoutGridP
        '
        Me._layoutGridP.ColumnCount = 6
        Me._layoutGridP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me._layoutGridP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me._layoutGridP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me._layoutGridP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me._layoutGridP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._layoutGridP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridP.Controls.Add(Me.ToggleDay, 0, 0)
        Me._layoutGridP.Controls.Add(Me.ToggleWeek, 1, 0)
        Me._layoutGridP.Controls.Add(Me._comboBoxUser, 2, 0)
        Me._layoutGridP.Controls.Add(Me._comboBoxCategory, 3, 0)
        Me._layoutGridP.Controls.Add(Me._animatedLoader, 4, 0)
        Me._layoutGridP.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridP.Margin = New System.Windows.Forms.Padding(0)
        Me._layoutGridP.Name = "_layoutGridP"
        Me._layoutGridP.RowCount = 1
        Me._layoutGridP.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridP.TabIndex = 0
        '
        'ToggleDay
        '
        Me.ToggleDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToggleDay.Name = "ToggleDay"
        Me.ToggleDay.TabIndex = 0
        Me.ToggleDay.Text = "ToggleDay"
        '
        'ToggleWeek
        '
        Me.ToggleWeek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToggleWeek.Name = "ToggleWeek"
        Me.ToggleWeek.TabIndex = 1
        Me.ToggleWeek.Text = "ToggleWeek"
        '
        '_comboBoxUser
        '
        Me._comboBoxUser.BorderColor = System.Drawing.Color.Gainsboro
        Me._comboBoxUser.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me._comboBoxUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me._comboBoxUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._comboBoxUser.Items.AddRange(New Object() {ResourceStrings.GetString(1875700707), ResourceStrings.GetString(1875700612)})
        Me._comboBoxUser.Name = "_comboBoxUser"
        Me._comboBoxUser.TabIndex = 2
        AddHandler Me._comboBoxUser.SelectionChangeCommitted, AddressOf Me.OnChartRefreshClick
        '
        '_comboBoxCategory
        '
        Me._comboBoxCategory.BorderColor = System.Drawing.Color.Gainsboro
        Me._comboBoxCategory.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me._comboBoxCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me._comboBoxCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._comboBoxCategory.Items.AddRange(New Object() {7, 15, 30, 60, 90, "..."})
        Me._comboBoxCategory.Name = "_comboBoxCategory"
        Me._comboBoxCategory.TabIndex = 3
        AddHandler Me._comboBoxCategory.SelectionChangeCommitted, AddressOf Me.OnChartRefreshClick
        '
        '_animatedLoader
        '
        Me._animatedLoader.Dock = System.Windows.Forms.DockStyle.Fill
        Me._animatedLoader.Name = "_animatedLoader"
        Me._animatedLoader.TabStop = False
        Me._animatedLoader.Visible = False
        '
        '_chart
        '
        Me._chart.Dock = System.Windows.Forms.DockStyle.Fill
        Me._chart.Name = "_chart"
        Me._chart.TabIndex = 1
        '
        'TabPageRecette
        '
        Me.TabPageRecette.Controls.Add(Me._layoutGridQ)
        Me.TabPageRecette.Name = "TabPageRecette"
        Me.TabPageRecette.TabIndex = 3
        '
        '_layoutGridQ
        '
        Me._layoutGridQ.ColumnCount = 2
        Me._layoutGridQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me._layoutGridQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me._layoutGridQ.Controls.Add(Me._layoutGridR, 0, 0)
        Me._layoutGridQ.Controls.Add(Me._layoutGridS, 1, 0)
        Me._layoutGridQ.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridQ.Name = "_layoutGridQ"
        Me._layoutGridQ.RowCount = 1
        Me._layoutGridQ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridQ.TabIndex = 0
        '
        '_layoutGridR
        '
        Me._layoutGridR.ColumnCount = 1
        Me._layoutGridR.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridR.Controls.Add(Me._searchFieldFood, 0, 0)
        Me._layoutGridR.Controls.Add(CategoryListBox, 0, 1)
        Me._layoutGridR.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridR.Name = "_layoutGridR"
        Me._layoutGridR.RowCount = 2
        Me._layoutGridR.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me._layoutGridR.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridR.TabIndex = 0
        '
        '_searchFieldFood
        '
        Me._searchFieldFood.Dock = System.Windows.Forms.DockStyle.Fill
        Me._searchFieldFood.Name = "_searchFieldFood"
        Me._searchFieldFood.TabIndex = 0
        '
        'CategoryListBox
        '
        CategoryListBox.Dock = System.Windows.Forms.DockStyle.Fill
        CategoryListBox.IntegralHeight = False
        CategoryListBox.Name = "CategoryListBox"
        CategoryListBox.TabIndex = 1
        AddHandler CategoryListBox.MouseDoubleClick, AddressOf Me.OnListMouseLeave
        '
        '_layoutGridS
        '
        Me._layoutGridS.ColumnCount = 1
        Me._layoutGridS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridS.Controls.Add(Me._columnLayoutTop, 0, 0)
        Me._layoutGridS.Controls.Add(Me.FoodGrid, 0, 1)
        Me._layoutGridS.Controls.Add(Me._columnLayoutBottom, 0, 2)
        Me._layoutGridS.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutGridS.Name = "_layoutGridS"
        Me._layoutGridS.RowCount = 3
        Me._layoutGridS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me._layoutGridS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutGridS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me._layoutGridS.TabIndex = 1
        '
        '_columnLayoutTop
        '
        Me._columnLayoutTop.ColumnCount = 6
        Me._columnLayoutTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me._columnLayoutTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me._columnLayoutTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 201.0!))
        Me._columnLayoutTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 201.0!))
        Me._columnLayoutTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me._columnLayoutTop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._columnLayoutTop.Controls.Add(Me._filterToggleAll, 0, 0)
        Me._columnLayoutTop.Controls.Add(Me._filterToggle, 1, 0)
        Me._columnLayoutTop.Controls.Add(Me.DetailsPanel, 2, 0)
        Me._columnLayoutTop.Controls.Add(Me._comboBoxSearch, 3, 0)
        Me._columnLayoutTop.Controls.Add(Me._pictureLogo, 4, 0)
        Me._columnLayoutTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me._columnLayoutTop.Margin = New System.Windows.Forms.Padding(0)
        Me._columnLayoutTop.Name = "_columnLayoutTop"
        Me._columnLayoutTop.RowCount = 1
        Me._columnLayoutTop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._columnLayoutTop.TabIndex = 0
        '
        '_filterToggleAll
        '
        Me._filterToggleAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me._filterToggleAll.Name = "_filterToggleAll"
        Me._filterToggleAll.TabIndex = 0
        Me._filterToggleAll.Text = "_filterToggleAll"
        AddHandler Me._filterToggleAll.Click, AddressOf Me.OnFilterToggleChanged
        '
        '_filterToggle
        '
        Me._filterToggle.Dock = System.Windows.Forms.DockStyle.Fill
        Me._filterToggle.Name = "_filterToggle"
        Me._filterToggle.TabIndex = 1
        Me._filterToggle.Text = "OnFilterToggleChanged"
        AddHandler Me._filterToggle.Click, AddressOf Me.OnFilterToggleChanged
        '
        'DetailsPanel
        '
        Me.DetailsPanel.Controls.Add(Me._textBoxNomRecette)
        Me.DetailsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsPanel.Name = "DetailsPanel"
        Me.DetailsPanel.TabIndex = 2
        '
        '_textBoxNomRecette
        '
        Me._textBoxNomRecette.Dock = System.Windows.Forms.DockStyle.Fill
        Me._textBoxNomRecette.Name = "_textBoxNomRecette"
        Me._textBoxNomRecette.TabIndex = 0
        '
        '_comboBoxSearch
        '
        Me._comboBoxSearch.BorderColor = System.Drawing.Color.Gainsboro
        Me._comboBoxSearch.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me._comboBoxSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me._comboBoxSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._comboBoxSearch.Name = "_comboBoxSearch"
        Me._comboBoxSearch.TabIndex = 3
        AddHandler Me._comboBoxSearch.SelectionChangeCommitted, AddressOf Me.OnFilterToggleChanged
        '
        '_pictureLogo
        '
        Me._pictureLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me._pictureLogo.Image = _imageMenuIcon
        Me._pictureLogo.Name = "_pictureLogo"
        Me._pictureLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me._pictureLogo.TabStop = False
        Me._pictureLogo.Visible = False
        AddHandler Me._pictureLogo.Click, AddressOf Me.OnMealEditorClick
        '
        'FoodGrid
        '
        Me.FoodGrid.AllowUserToAddRows = False
        Me.FoodGrid.AllowUserToDeleteRows = False
        Me.FoodGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.FoodGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FoodGrid.MultiSelect = False
        Me.FoodGrid.Name = "FoodGrid"
        Me.FoodGrid.ReadOnly = True
        Me.FoodGrid.RowHeadersVisible = False
        Me.FoodGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FoodGrid.TabIndex = 1
        AddHandler Me.FoodGrid.KeyDown, AddressOf Me.OnMealGridKeyDown
        AddHandler Me.FoodGrid.RowsAdded, AddressOf Me.OnMealRowsAdded
        AddHandler Me.FoodGrid.RowsRemoved, AddressOf Me.OnMealRowsRemoved
        '
        '_columnLayoutBottom
        '
        Me._columnLayoutBottom.ColumnCount = 3
        Me._columnLayoutBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._columnLayoutBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me._columnLayoutBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me._columnLayoutBottom.Controls.Add(Me._toolStrip1, 0, 0)
        Me._columnLayoutBottom.Controls.Add(Me._buttonAddFood, 2, 0)
        Me._columnLayoutBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me._columnLayoutBottom.Margin = New System.Windows.Forms.Padding(0)
        Me._columnLayoutBottom.Name = "_columnLayoutBottom"
        Me._columnLayoutBottom.RowCount = 1
        Me._columnLayoutBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._columnLayoutBottom.TabIndex = 2
        '
        '_toolStrip1
        '
        Me._toolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._toolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me._toolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddButton, Me.EditButton, Me.DeleteButton, Me._toolStripButton1, Me._toolStripButton2, Me._toolStripButton3})
        Me._toolStrip1.Name = "_toolStrip1"
        Me._toolStrip1.TabIndex = 0
        '
        'AddButton
        '
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Text = "OnEditClicked"
        AddHandler Me.AddButton.Click, AddressOf Me.OnEditClicked
        '
        'EditButton
        '
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Text = "OnMealDetailClick"
        AddHandler Me.EditButton.Click, AddressOf Me.OnMealDetailClick
        '
        'DeleteButton
        '
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Text = "DeleteSelectedRow"
        AddHandler Me.DeleteButton.Click, AddressOf Me.DeleteSelectedRow
        '
        '_toolStripButton1
        '
        Me._toolStripButton1.Name = "_toolStripButton1"
        Me._toolStripButton1.Text = "OnRefreshClick"
        AddHandler Me._toolStripButton1.Click, AddressOf Me.OnRefreshClick
        '
        '_toolStripButton2
        '
        Me._toolStripButton2.Name = "_toolStripButton2"
        Me._toolStripButton2.Text = "OnMealExportClick"
        AddHandler Me._toolStripButton2.Click, AddressOf Me.OnMealExportClick
        '
        '_toolStripButton3
        '
        Me._toolStripButton3.Name = "_toolStripButton3"
        Me._toolStripButton3.Text = "OnMealSaveClick"
        AddHandler Me._toolStripButton3.Click, AddressOf Me.OnMealSaveClick
        '
        '_buttonAddFood
        '
        Me._buttonAddFood.Dock = System.Windows.Forms.DockStyle.Fill
        Me._buttonAddFood.Name = "_buttonAddFood"
        Me._buttonAddFood.TabIndex = 1
        Me._buttonAddFood.Text = "OnEditClicked"
        Me._buttonAddFood.Visible = False
        AddHandler Me._buttonAddFood.Click, AddressOf Me.OnEditClicked
        '
        'TabPageStats
        '
        Me.TabPageStats.Controls.Add(Me._layoutStats)
        Me.TabPageStats.Name = "TabPageStats"
        Me.TabPageStats.TabIndex = 4
        '
        '_layoutStats
        '
        Me._layoutStats.ColumnCount = 1
        Me._layoutStats.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutStats.Controls.Add(Me._layoutRowThree, 0, 0)
        Me._layoutStats.Controls.Add(Me._layoutSquares, 0, 1)
        Me._layoutStats.Controls.Add(Me._panelChart, 0, 2)
        Me._layoutStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutStats.Name = "_layoutStats"
        Me._layoutStats.RowCount = 3
        Me._layoutStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me._layoutStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me._layoutStats.TabIndex = 0
        '
        '_layoutRowThree
        '
        Me._layoutRowThree.ColumnCount = 6
        Me._layoutRowThree.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me._layoutRowThree.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutRowThree.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me._layoutRowThree.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me._layoutRowThree.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me._layoutRowThree.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me._layoutRowThree.Controls.Add(Me._pictureWarning, 0, 0)
        Me._layoutRowThree.Controls.Add(Me._labelHint, 1, 0)
        Me._layoutRowThree.Controls.Add(Me._pictureMenu, 2, 0)
        Me._layoutRowThree.Controls.Add(Me._pictureBadge, 3, 0)
        Me._layoutRowThree.Controls.Add(Me._linkHelp, 4, 0)
        Me._layoutRowThree.Controls.Add(Me._buttonValidate, 5, 0)
        Me._layoutRowThree.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutRowThree.Name = "_layoutRowThree"
        Me._layoutRowThree.RowCount = 1
        Me._layoutRowThree.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._layoutRowThree.TabIndex = 0
        '
        '_pictureWarning
        '
        Me._pictureWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me._pictureWarning.Name = "_pictureWarning"
        Me._pictureWarning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me._pictureWarning.TabStop = False
        '
        '_labelHint
        '
        Me._labelHint.Dock = System.Windows.Forms.DockStyle.Fill
        Me._labelHint.Name = "_labelHint"
        Me._labelHint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_pictureMenu
        '
        Me._pictureMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me._pictureMenu.Name = "_pictureMenu"
        Me._pictureMenu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me._pictureMenu.TabStop = False
        '
        '_pictureBadge
        '
        Me._pictureBadge.Dock = System.Windows.Forms.DockStyle.Fill
        Me._pictureBadge.Name = "_pictureBadge"
        Me._pictureBadge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me._pictureBadge.TabStop = False
        '
        '_linkHelp
        '
        Me._linkHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me._linkHelp.Name = "_linkHelp"
        Me._linkHelp.TabIndex = 4
        Me._linkHelp.TabStop = True
        Me._linkHelp.Text = "OpenHelpClick"
        Me._linkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        AddHandler Me._linkHelp.LinkClicked, AddressOf Me.OpenHelpClick
        '
        '_buttonValidate
        '
        Me._buttonValidate.Dock = System.Windows.Forms.DockStyle.Fill
        Me._buttonValidate.Name = "_buttonValidate"
        Me._buttonValidate.TabIndex = 5
        Me._buttonValidate.Text = "_buttonValidate"
        '
        '_layoutSquares
        '
        Me._layoutSquares.ColumnCount = 5
        Me._layoutSquares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me._layoutSquares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me._layoutSquares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me._layoutSquares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me._layoutSquares.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me._layoutSquares.Controls.Add(InfoBox, 0, 0)
        Me._layoutSquares.Controls.Add(Me._infoSquareExtra, 1, 0)
        Me._layoutSquares.Controls.Add(Me._infoSquareSodium, 2, 0)
        Me._layoutSquares.Controls.Add(Me._infoSquareLipid, 3, 0)
        Me._layoutSquares.Controls.Add(Me._infoSquareFiber, 4, 0)
        Me._layoutSquares.Controls.Add(Me._infoSquareWater, 0, 1)
        Me._layoutSquares.Controls.Add(Me._trendSquareCalorie, 1, 1)
        Me._layoutSquares.Controls.Add(Me._infoSquareEnergy, 2, 1)
        Me._layoutSquares.Controls.Add(Me._infoSquareProtein, 3, 1)
        Me._layoutSquares.Controls.Add(Me._trendSquareWeight, 4, 1)
        Me._layoutSquares.Dock = System.Windows.Forms.DockStyle.Fill
        Me._layoutSquares.Name = "_layoutSquares"
        Me._layoutSquares.RowCount = 2
        Me._layoutSquares.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me._layoutSquares.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me._layoutSquares.TabIndex = 1
        '
        'InfoBox
        '
        InfoBox.Name = "InfoBox"
        InfoBox.TabIndex = 0
        '
        '_infoSquareExtra
        '
        Me._infoSquareExtra.Name = "_infoSquareExtra"
        Me._infoSquareExtra.TabIndex = 1
        '
        '_infoSquareSodium
        '
        Me._infoSquareSodium.Name = "_infoSquareSodium"
        Me._infoSquareSodium.TabIndex = 2
        '
        '_infoSquareLipid
        '
        Me._infoSquareLipid.Name = "_infoSquareLipid"
        Me._infoSquareLipid.TabIndex = 3
        '
        '_infoSquareFiber
        '
        Me._infoSquareFiber.Name = "_infoSquareFiber"
        Me._infoSquareFiber.TabIndex = 4
        '
        '_infoSquareWater
        '
        Me._infoSquareWater.Name = "_infoSquareWater"
        Me._infoSquareWater.TabIndex = 5
        '
        '_trendSquareCalorie
        '
        Me._trendSquareCalorie.Name = "_trendSquareCalorie"
        Me._trendSquareCalorie.TabIndex = 6
        '
        '_infoSquareEnergy
        '
        Me._infoSquareEnergy.Name = "_infoSquareEnergy"
        Me._infoSquareEnergy.TabIndex = 7
        '
        '_infoSquareProtein
        '
        Me._infoSquareProtein.Name = "_infoSquareProtein"
        Me._infoSquareProtein.TabIndex = 8
        '
        '_trendSquareWeight
        '
        Me._trendSquareWeight.Name = "_trendSquareWeight"
        Me._trendSquareWeight.TabIndex = 9
        '
        '_panelChart
        '
        Me._panelChart.Controls.Add(Me._label20)
        Me._panelChart.Controls.Add(Me._labelMonth)
        Me._panelChart.Controls.Add(Me._panelCentral)
        Me._panelChart.Controls.Add(Me._panelReport)
        Me._panelChart.Controls.Add(Me._panelPrint)
        Me._panelChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me._panelChart.Name = "_panelChart"
        Me._panelChart.TabIndex = 2
        '
        '_label20
        '
        Me._label20.Location = New System.Drawing.Point(230, 40)
        Me._label20.Name = "_label20"
        Me._label20.Size = New System.Drawing.Size(80, 20)
        AddHandler Me._label20.Click, AddressOf Me.OnBmiClick
        '
        '_labelMonth
        '
        Me._labelMonth.Location = New System.Drawing.Point(320, 40)
        Me._labelMonth.Name = "_labelMonth"
        Me._labelMonth.Size = New System.Drawing.Size(300, 20)
        '
        '_panelPrint
        '
        Me._panelPrint.BackColor = System.Drawing.Color.LightGreen
        Me._panelPrint.Location = New System.Drawing.Point(30, 45)
        Me._panelPrint.Name = "_panelPrint"
        Me._panelPrint.Size = New System.Drawing.Size(175, 12)
        '
        '_panelReport
        '
        Me._panelReport.BackColor = System.Drawing.Color.Black
        Me._panelReport.Location = New System.Drawing.Point(30, 45)
        Me._panelReport.Name = "_panelReport"
        Me._panelReport.Size = New System.Drawing.Size(3, 12)
        '
        '_panelCentral
        '
        Me._panelCentral.BackColor = System.Drawing.Color.Black
        Me._panelCentral.Location = New System.Drawing.Point(25, 38)
        Me._panelCentral.Name = "_panelCentral"
        Me._panelCentral.Size = New System.Drawing.Size(13, 7)
        '
        '_printDocument
        '
        AddHandler Me._printDocument.PrintPage, AddressOf Me.PrintPage
        '
        '_printDialog
        '
        Me._printDialog.UseEXDialog = True
        '
        'MainForm2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me._layoutFooter)
        Me.Controls.Add(Me._toolStripMain)
        Me._helpProvider.SetShowHelp(Me, True)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "MainForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        AddHandler Me.Load, AddressOf Me.OnFormLoad
        AddHandler Me.FormClosing, AddressOf Me.OnFormClosing2
        Me._toolStripMain.ResumeLayout(False)
        Me._toolStripMain.PerformLayout()
        Me._layoutFooter.ResumeLayout(False)
        Me._layoutFooter.PerformLayout()
        Me._layoutRowOne.ResumeLayout(False)
        CType(Me._arrowPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me._toolStripSecondary.ResumeLayout(False)
        Me._toolStripSecondary.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me._layoutBlockOne.ResumeLayout(False)
        Me._layoutGridA.ResumeLayout(False)
        Me._panelSummary.ResumeLayout(False)
        CType(PictureBanner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureSpinner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me._contextMenuTree.ResumeLayout(False)
        Me._layoutGridB.ResumeLayout(False)
        Me._layoutPanel.ResumeLayout(False)
        CType(Me.PictureMacros, System.ComponentModel.ISupportInitialize).EndInit()
        Me._layoutBlockTwo.ResumeLayout(False)
        Me.ItemContextMenu.ResumeLayout(False)
        CType(Me.PictureNutrients, System.ComponentModel.ISupportInitialize).EndInit()
        Me._panelSide.ResumeLayout(False)
        Me._layoutGridC.ResumeLayout(False)
        CType(Me._pictureHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me._contextMenuFood.ResumeLayout(False)
        CType(Me.ActivityGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me._layoutGridD.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me._layoutGridE.ResumeLayout(False)
        Me._layoutGridF.ResumeLayout(False)
        Me._bodyTabs.ResumeLayout(False)
        Me._tabPageDaily.ResumeLayout(False)
        Me._contextMenuCalendar.ResumeLayout(False)
        Me._tabPageWeekly.ResumeLayout(False)
        Me._layoutGridG.ResumeLayout(False)
        Me._layoutGridH.ResumeLayout(False)
        CType(Me._pictureBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._animatedLoaderTwo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me._layoutGridI.ResumeLayout(False)
        Me._layoutGridJ.ResumeLayout(False)
        Me._layoutGridM.ResumeLayout(False)
        Me.MainTabs.ResumeLayout(False)
        Me.WeightTab.ResumeLayout(False)
        Me.CalorieTab.ResumeLayout(False)
        Me._layoutGridN.ResumeLayout(False)
        CType(Me._animatedLoaderThree, System.ComponentModel.ISupportInitialize).EndInit()
        Me._layoutGridO.ResumeLayout(False)
        Me._layoutGridP.ResumeLayout(False)
        CType(Me._animatedLoader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageRecette.ResumeLayout(False)
        Me._layoutGridQ.ResumeLayout(False)
        Me._layoutGridR.ResumeLayout(False)
        Me._layoutGridS.ResumeLayout(False)
        Me._columnLayoutTop.ResumeLayout(False)
        Me.DetailsPanel.ResumeLayout(False)
        CType(Me._pictureLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FoodGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me._columnLayoutBottom.ResumeLayout(False)
        Me._columnLayoutBottom.PerformLayout()
        Me._toolStrip1.ResumeLayout(False)
        Me._toolStrip1.PerformLayout()
        Me.TabPageStats.ResumeLayout(False)
        Me._layoutStats.ResumeLayout(False)
        Me._layoutRowThree.ResumeLayout(False)
        CType(Me._pictureWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._pictureMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._pictureBadge, System.ComponentModel.ISupportInitialize).EndInit()
        Me._layoutSquares.ResumeLayout(False)
        Me._panelChart.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
