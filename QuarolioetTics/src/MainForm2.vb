' Declares the main window's fields, its two constructors and its disposal. These fields are its
' controls, XML documents, drawing objects and shared state. Both constructors call
' InitializeComponent first; the one taking a user then stores it in the shared CurrentUser, which
' every instance and any code reading MainForm2.CurrentUser sees. Many controls, brushes, images,
' the activity controller and the settings document are Shared, so they exist once per process and
' outlive any single window. Pens, the XML documents and most controls belong to one instance.
' Dispose releases the instance's component container and pens but leaves every Shared object
' alive.
#Region "Imports"
Imports Composants
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend NotInheritable Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for non-visual components; Dispose releases everything added to it in one call,
    ''' and it can stay Nothing, which Dispose checks before touching it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    Private _menuSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Private _menuItemOpen As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemSave As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemExport As System.Windows.Forms.ToolStripMenuItem
    Private _toolbarButtonRefresh As System.Windows.Forms.ToolStripButton
    Private _menuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemAbout As System.Windows.Forms.ToolStripMenuItem
    Private _menuSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Private _calorieCombo As Composants.ComboBoxBorder
    Private _comboBoxUser As Composants.ComboBoxBorder
    Private _labelUser As System.Windows.Forms.Label
    Private _labelDate As System.Windows.Forms.Label
    Private _deleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private _pictureLogo As System.Windows.Forms.PictureBox
    Private _menuSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Private _menuItemReports As System.Windows.Forms.ToolStripMenuItem
    Private _chartTypeBox As Composants.ComboBoxBorder
    Private _menuItemPrint As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemExit As System.Windows.Forms.ToolStripMenuItem
    Private _contextMenuGrid As System.Windows.Forms.ContextMenuStrip
    Private _menuItemCopy As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemPaste As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemDelete As System.Windows.Forms.ToolStripMenuItem
    Private _pictureChartIcon As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Public instance fields like this one let other code reach a specific window's control
    ''' directly; assigning a new object to the field does not remove the control already placed on
    ''' the form, it only changes what the field points to.
    ''' </summary>
    Public PictureFood As System.Windows.Forms.PictureBox
    Private _pictureBalance As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Shared, so every MainForm2 instance and outside code read the same reference. Whichever
    ''' instance assigns it last decides which control it names. The reference stays set after that
    ''' window is disposed.
    ''' </summary>
    Public Shared PictureStatus As System.Windows.Forms.PictureBox
    Private _menuItemAdd As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemEdit As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemRemove As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemSort As System.Windows.Forms.ToolStripMenuItem
    Private _contextMenuTree As System.Windows.Forms.ContextMenuStrip
    Private _buttonValidate As System.Windows.Forms.Button
    Private _toolbarButtonSearch As System.Windows.Forms.ToolStripButton
    Private _labelCalories As System.Windows.Forms.Label
    Private _labelProteins As System.Windows.Forms.Label
    Private _labelLipids As System.Windows.Forms.Label
    Private _labelCarbs As System.Windows.Forms.Label
    Private _toolbarDropDownProfile As System.Windows.Forms.ToolStripDropDownButton
    Private _pictureAlert As System.Windows.Forms.PictureBox
    Private _menuItemFilter As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Chart controls come from System.Windows.Forms.DataVisualization, so that assembly must be
    ''' referenced for the form to load.
    ''' </summary>
    Private _chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Private _comboBoxCategory As Composants.ComboBoxBorder
    Private _pictureSeparator As System.Windows.Forms.PictureBox
    Private _buttonCancel As System.Windows.Forms.Button
    Private _labelTitle As System.Windows.Forms.Label
    Private _layoutMain As System.Windows.Forms.TableLayoutPanel
    Private _animatedLoader As Composants.ImageAnimated
    Private _tabPageFirst As System.Windows.Forms.TabPage
    Private _tabPageSecond As System.Windows.Forms.TabPage
    Private _tabControlMain As System.Windows.Forms.TabControl
    Public ToggleDay As Composants.ToggleButton
    Public ToggleWeek As Composants.ToggleButton
    Private _layoutStats As System.Windows.Forms.TableLayoutPanel
    Private _labelIntake As System.Windows.Forms.Label
    Private _labelTarget As System.Windows.Forms.Label
    Private _labelBalance As System.Windows.Forms.Label
    Private _firstValueLabel As System.Windows.Forms.Label
    Private _labelSurplus As System.Windows.Forms.Label
    Private _labelWeight As System.Windows.Forms.Label
    Private _panelSummary As System.Windows.Forms.Panel
    Private _toolbarButtonExport As System.Windows.Forms.ToolStripButton
    Private _labelNote As System.Windows.Forms.Label
    Private _labelFooter As System.Windows.Forms.Label
    Private _panelChart As System.Windows.Forms.Panel
    Private _infoSquareEnergy As Composants.CarreInfo
    Private _trendSquareWeight As Composants.CarreTendance
    Private _layoutSquares As System.Windows.Forms.TableLayoutPanel
    Private _infoSquareProtein As Composants.CarreInfo
    Private _infoSquareLipid As Composants.CarreInfo
    Private _layoutCarbs As System.Windows.Forms.TableLayoutPanel
    Private _infoSquareFiber As Composants.CarreInfo
    Private _infoSquareSodium As Composants.CarreInfo
    Private _layoutRowOne As System.Windows.Forms.TableLayoutPanel
    Private _layoutRowTwo As System.Windows.Forms.TableLayoutPanel
    Private _layoutRowThree As System.Windows.Forms.TableLayoutPanel
    Private _infoSquareWater As Composants.CarreInfo
    Private _trendSquareCalorie As Composants.CarreTendance
    ''' <summary>
    ''' Like the other Shared controls, one reference serves all windows, so an update from any
    ''' instance is seen by all of them.
    ''' </summary>
    Public Shared InfoBox As Composants.CarreInfo
    Private _infoSquareExtra As Composants.CarreInfo
    Private _layoutBlockOne As System.Windows.Forms.TableLayoutPanel
    Private _layoutBlockTwo As System.Windows.Forms.TableLayoutPanel
    Private _animatedLoaderTwo As Composants.ImageAnimated
    Private _animatedLoaderThree As Composants.ImageAnimated
    Private _layoutGridA As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridB As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridC As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridD As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridE As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridF As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridG As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridH As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridI As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridJ As System.Windows.Forms.TableLayoutPanel
    Private _columnLayoutTop As System.Windows.Forms.TableLayoutPanel
    Private _columnLayoutBottom As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridM As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridN As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridO As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridP As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridQ As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridR As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridS As System.Windows.Forms.TableLayoutPanel
    Private _layoutGridT As System.Windows.Forms.TableLayoutPanel
    Private _tabHelp As Composants.Onglet
    Private _tabExports As Composants.Onglet
    Private _toolbarButtonPrint As System.Windows.Forms.ToolStripButton
    Private _layoutPanel As System.Windows.Forms.TableLayoutPanel
    Private _layoutPanelTwo As System.Windows.Forms.TableLayoutPanel
    Private _layoutPanelThree As System.Windows.Forms.TableLayoutPanel
    Private _layoutPanelFour As System.Windows.Forms.TableLayoutPanel
    Private _layoutPanelFive As System.Windows.Forms.TableLayoutPanel
    Private _layoutPanelSix As System.Windows.Forms.TableLayoutPanel
    Private _layoutPanelSeven As System.Windows.Forms.TableLayoutPanel
    Private _menuSeparatorFour As System.Windows.Forms.ToolStripSeparator
    Private _menuItemUndo As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemRedo As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemCut As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemSelectAll As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemFind As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemReplace As System.Windows.Forms.ToolStripMenuItem
    Private _menuSeparatorFive As System.Windows.Forms.ToolStripSeparator
    Private _menuItemImport As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemBackup As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemRestore As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemProfile As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemUser As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemLanguage As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemLabelFive As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemUpdate As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemQuit As System.Windows.Forms.ToolStripMenuItem
    Private _searchFieldFood As Composants.ChampRecherche
    Private _searchField As Composants.ChampRecherche
    Public Shared StatusTotal As System.Windows.Forms.ToolStripLabel
    Private _toolStripLabelVersion As System.Windows.Forms.ToolStripLabel
    Private _pictureFlag As System.Windows.Forms.PictureBox
    Public PictureSplash As System.Windows.Forms.PictureBox
    Private _menuItemHistory As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemFavorites As System.Windows.Forms.ToolStripMenuItem
    Private _toolbarDropDownMore As System.Windows.Forms.ToolStripDropDownButton
    Friend PictureNutrients As System.Windows.Forms.PictureBox
    Private _pieChart As Composants.Pie
    Friend PictureMacros As System.Windows.Forms.PictureBox
    Public Shared PictureSpinner As System.Windows.Forms.PictureBox
    Private _tabRecipes As Composants.Onglet
    Private _tabCharts As Composants.Onglet
    Private _tabDetails As Composants.Onglet
    Private _tabOverview As Composants.Onglet
    ''' <summary>
    ''' Public so other code can bind or read this grid directly; Dispose clears ActivityGrid's
    ''' DataSource but leaves FoodGrid's binding untouched.
    ''' </summary>
    Public FoodGrid As Composants.MyDataGridView
    Public ActivityGrid As Composants.MyDataGridView
    Private _pictureHeader As System.Windows.Forms.PictureBox
    Private _menuItemTools As System.Windows.Forms.ToolStripMenuItem
    Public Shared PictureBanner As System.Windows.Forms.PictureBox
    Private _toolbarButtonSave As System.Windows.Forms.ToolStripButton
    Private _labelHint As System.Windows.Forms.Label
    Private _pictureWarning As System.Windows.Forms.PictureBox
    Private _menuItemHelpTopic As System.Windows.Forms.ToolStripMenuItem
    Private _menuSeparatorSix As System.Windows.Forms.ToolStripSeparator
    Private _menuSeparatorSeven As System.Windows.Forms.ToolStripSeparator
    Private _menuItemZoomIn As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemZoomOut As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemFullScreen As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemLabelTwo As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemLabelThree As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemWeek As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemMonth As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemYear As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemGoal As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemTarget As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemLog As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemStats As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemChart As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemSummary As System.Windows.Forms.ToolStripMenuItem
    Private _contextMenuRecipe As System.Windows.Forms.ContextMenuStrip
    Private _panelCentral As System.Windows.Forms.Panel
    Private _pictureTopLeft As System.Windows.Forms.PictureBox
    Private _menuItemCalendar As System.Windows.Forms.ToolStripMenuItem
    Private _arrowPicture As System.Windows.Forms.PictureBox
    Private _layoutFooter As System.Windows.Forms.TableLayoutPanel
    Private _buttonNext As System.Windows.Forms.Button
    Private _comboBoxFrom As Composants.ComboBoxBorder
    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on this field receive the chart's events;
    ''' assigning a different chart to the field detaches those handlers from the old object and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents WeightChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Private _comboBoxTo As Composants.ComboBoxBorder
    Private _buttonPrevious As System.Windows.Forms.Button
    Friend WithEvents CalorieChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Private _menuItemPreferences As System.Windows.Forms.ToolStripMenuItem
    Private MenuItemShowBalanceManager As System.Windows.Forms.ToolStripMenuItem
    Private _toolbarButtonReload As System.Windows.Forms.ToolStripButton
    Private _linkHelp As System.Windows.Forms.LinkLabel
    Private _pictureMenu As System.Windows.Forms.PictureBox
    Private _pictureLeft As System.Windows.Forms.PictureBox
    Private _labelSubtitle As System.Windows.Forms.Label
    Private _labelCaption As System.Windows.Forms.Label
    Private _pictureBadge As System.Windows.Forms.PictureBox
    Private _labelDescription As System.Windows.Forms.Label
    Private _groupBoxSettings As System.Windows.Forms.GroupBox
    Private _pictureLegend As System.Windows.Forms.PictureBox
    Private _pictureMarker As System.Windows.Forms.PictureBox
    Private _labelMinimum As System.Windows.Forms.Label
    Private _labelMaximum As System.Windows.Forms.Label
    Private _groupBoxFilters As System.Windows.Forms.GroupBox
    Private _toolbarButtonFilter As System.Windows.Forms.ToolStripButton
    Friend PictureFirst As System.Windows.Forms.PictureBox
    Friend PictureSecond As System.Windows.Forms.PictureBox
    Private _panelSide As System.Windows.Forms.Panel
    Private _menuItemPlan As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemGoals As System.Windows.Forms.ToolStripMenuItem
    Private _editMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChartPanel As System.Windows.Forms.Panel
    Private _panelEleven As System.Windows.Forms.Panel
    Friend PictureRecipe As System.Windows.Forms.PictureBox
    Private _pictureSlot As System.Windows.Forms.PictureBox
    Private _pictureSlotTwo As System.Windows.Forms.PictureBox
    Private _groupBoxLists As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Shared WithEvents: the event wiring follows whatever object the single shared field holds,
    ''' so every instance's view of this list is the same object.
    ''' </summary>
    Friend Shared WithEvents WeightList2 As Composants.TouchListBox
    Private _groupBoxOptions As System.Windows.Forms.GroupBox
    Private _tabPageOptions As System.Windows.Forms.TabPage
    Private _deleteEntryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend PictureCalendarIcon As System.Windows.Forms.PictureBox
    Private _menuItemNotes As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemTags As System.Windows.Forms.ToolStripMenuItem
    Friend PictureDivider As System.Windows.Forms.PictureBox
    Private _menuItemLabelFour As System.Windows.Forms.ToolStripMenuItem
    Private _buttonAddFood As System.Windows.Forms.Button
    Private _newEntryButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Shared toolbar buttons like this one and ToolbarButtonUndo can be enabled or changed from
    ''' anywhere through the class name, without a form reference.
    ''' </summary>
    Public Shared ToolbarButtonNew As System.Windows.Forms.ToolStripButton
    Private _separatorToolbarOne As System.Windows.Forms.ToolStripSeparator
    Private _toolbarButtonOpen As System.Windows.Forms.ToolStripButton
    Private _separatorToolbarTwo As System.Windows.Forms.ToolStripSeparator
    Private _toolStripMain As System.Windows.Forms.ToolStrip
    Private _separatorToolbarThree As System.Windows.Forms.ToolStripSeparator
    Private _separatorToolbarFour As System.Windows.Forms.ToolStripSeparator
    Public Shared ToolbarButtonUndo As System.Windows.Forms.ToolStripButton
    Private _toolbarButtonRedo As System.Windows.Forms.ToolStripButton
    Private _toolbarButtonCopy As System.Windows.Forms.ToolStripButton
    Private _toolStripSecondary As System.Windows.Forms.ToolStrip
    Private _pictureWatermark As System.Windows.Forms.PictureBox
    Private _toolStripLabelStatus As System.Windows.Forms.ToolStripLabel
    Public Shared StatusClock As System.Windows.Forms.ToolStripLabel
    Private _toolStripLabelDate As System.Windows.Forms.ToolStripLabel
    Private _toolStripLabelTime As System.Windows.Forms.ToolStripLabel
    Private _filterToggleAll As Composants.ToggleButton
    Private _filterToggle As Composants.ToggleButton
    Private _comboBoxSearch As Composants.ComboBoxBorder
    Private _pictureItemOne As System.Windows.Forms.PictureBox
    Private _pictureItemTwo As System.Windows.Forms.PictureBox
    Private _copyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private _contextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private _contextMenuFood As System.Windows.Forms.ContextMenuStrip
    Private _menuItemSelect As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemClear As System.Windows.Forms.ToolStripMenuItem
    Private _contextMenuCalendar As System.Windows.Forms.ContextMenuStrip
    Private _toolbarButtonToday As System.Windows.Forms.ToolStripButton
    Private _labelMonth As System.Windows.Forms.Label
    Private _labelDay As System.Windows.Forms.Label
    Private _labelYear As System.Windows.Forms.Label
    Private _toolbarButtonWeek As System.Windows.Forms.ToolStripButton
    Private _menuItemOptionOne As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemOptionTwo As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemOptionThree As System.Windows.Forms.ToolStripMenuItem
    Private _saveDialog As System.Windows.Forms.SaveFileDialog
    Private _menuItemExportCsv As System.Windows.Forms.ToolStripMenuItem
    Private _groupBoxExport As System.Windows.Forms.GroupBox
    Private _menuItemExportPdf As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemExportXml As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemExportExcel As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemExportText As System.Windows.Forms.ToolStripMenuItem
    Private _menuItemExportImage As System.Windows.Forms.ToolStripMenuItem
    Private _groupBoxPrint As System.Windows.Forms.GroupBox
    Private _printDialog As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' Friend makes this print document reachable from anywhere in the assembly but not from
    ''' outside it.
    ''' </summary>
    Friend _printDocument As System.Drawing.Printing.PrintDocument
    Friend PictureReport As System.Windows.Forms.PictureBox
    Private _panelReport As System.Windows.Forms.Panel
    Private _panelPrint As System.Windows.Forms.Panel
    Private _helpProvider As System.Windows.Forms.HelpProvider
    Private _groupBoxMeals As System.Windows.Forms.GroupBox
    Private _groupBoxGoals As System.Windows.Forms.GroupBox
    Private _tabPageMeals As System.Windows.Forms.TabPage
    Private _tabPageGoals As System.Windows.Forms.TabPage
    Private _mainTabControl As System.Windows.Forms.TabControl
    Public Shared ToggleDayMode As Composants.ToggleButton
    Public Shared MealToggle As Composants.ToggleButton
    Private _tabPageDaily As System.Windows.Forms.TabPage
    Private _tabPageWeekly As System.Windows.Forms.TabPage
    Private _bodyTabs As System.Windows.Forms.TabControl
    Friend PictureChartFrame As System.Windows.Forms.PictureBox
    Private _toggleButtonHidden As Composants.ToggleButton
    Public Shared ToggleMonth As Composants.ToggleButton
    Private _toolTip As System.Windows.Forms.ToolTip
    Private _pictureCorner As System.Windows.Forms.PictureBox
    Private _pictureCornerTwo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' WithEvents instance fields from here on are per window; assigning a new control to any of
    ''' them rewires its Handles-based handlers to that control.
    ''' </summary>
    Friend WithEvents DetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents ProfilePicture As System.Windows.Forms.PictureBox
    Friend WithEvents BmiLabel As System.Windows.Forms.Label
    Friend WithEvents TimeLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripLabel
    Public Shared StatusTitle As System.Windows.Forms.ToolStripLabel
    Public Shared StatusValue As System.Windows.Forms.ToolStripLabel
    Friend WithEvents AddButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents WeightTab As System.Windows.Forms.TabPage
    Friend WithEvents CalorieTab As System.Windows.Forms.TabPage
    Friend WithEvents ProfileTab As System.Windows.Forms.TabPage
    Friend WithEvents StatisticsTab As System.Windows.Forms.TabPage
    Friend WithEvents SettingsTab As System.Windows.Forms.TabPage
    Friend WithEvents ItemContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoalGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GoalLabel As System.Windows.Forms.Label
    Public Shared CalorieLabel As System.Windows.Forms.Label
    Friend Shared WithEvents CalorieListBox As Composants.TouchListBox
    Friend Shared WithEvents NoteTree2 As Composants.MyTreeView
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend Shared WithEvents SummaryLabel2 As System.Windows.Forms.Label
    Friend Shared WithEvents HistoryListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents HeightLabel As System.Windows.Forms.Label
    Friend WithEvents WeightUnitLabel As System.Windows.Forms.Label
    Friend WithEvents TargetGroup As System.Windows.Forms.GroupBox
    Friend Shared WithEvents TrendList As Composants.TouchListBox
    Friend WithEvents TrendLabel As System.Windows.Forms.Label
    Friend WithEvents TrendGroup As System.Windows.Forms.GroupBox
    Private _calendarToolbar As Composants.CalendarToolStrip
    Friend WithEvents NoteBorder As Composants.TextBoxBorder
    Friend Shared WithEvents SummaryListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents AvatarPicture As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Three separate documents are created empty for each window; nothing is loaded into them
    ''' here, so their DocumentElement is Nothing until a load or append happens.
    ''' </summary>
    Private DataDocument As New System.Xml.XmlDocument
    Private _archiveDocument As System.Xml.XmlDocument = New System.Xml.XmlDocument
    Private _settingsXml As System.Xml.XmlDocument = New System.Xml.XmlDocument
    ''' <summary>
    ''' Instance flags start at the values shown; each window keeps its own copy, unlike the Shared
    ''' fields.
    ''' </summary>
    Private _isBusy As Boolean = False
    Private _isInitialized As Boolean = True
    ''' <summary>
    ''' CurrentUser is Shared and, in this class, is set only by the constructor that takes a user;
    ''' a form built with the parameterless constructor keeps whatever user an earlier form stored,
    ''' or Nothing if none did.
    ''' </summary>
    Public Shared CurrentUser As Quarolio_et_Tics.Utilisateur
    ''' <summary>
    ''' Both strings in this single declaration are Shared and start as Nothing, not as an empty
    ''' string, so string methods called on them before assignment throw.
    ''' </summary>
    Public Shared CurrentDate, UserProfilePath As String

    ''' <summary>
    ''' These pens and the brush belong to each form instance and are not held in _components, so
    ''' Dispose below releases them separately. Widths are 4, 3, 2 and 2 in the Graphics page unit,
    ''' which is pixels by default.
    ''' </summary>
    Private _penAccent As New Drawing.Pen(Color.DodgerBlue, 4)
    ''' <summary>
    ''' Pens are mutable, so changing Color or Width on one of these instances later affects every
    ''' subsequent draw that uses it in this window.
    ''' </summary>
    Private _penOutline As New Drawing.Pen(Color.Black, 3)
    Private _penSky As New Drawing.Pen(Color.LightSkyBlue, 2)
    Private _penChocolate As New Drawing.Pen(Color.Chocolate, 2)
    Private _brushText As New SolidBrush(Color.Black)
    ''' <summary>
    ''' New Color yields the structure's default value, equal to Color.Empty, whose IsEmpty is True
    ''' until a real colour is assigned.
    ''' </summary>
    Private _selectedColor As New Color
    ''' <summary>
    ''' Not created here, so it is Nothing until assigned.
    ''' </summary>
    Private _cacheState As Catalog
    ''' <summary>
    ''' A Byte ranges 0 to 255 and starts at 0; storing a larger Integer into it throws an
    ''' OverflowException under Visual Basic's default overflow checking.
    ''' </summary>
    Private _activityMode As Byte
    Private _isDirty As Boolean = False

    ''' <summary>
    ''' The lists start empty rather than Nothing, so Count is 0 and iteration is safe before
    ''' anything is added.
    ''' </summary>
    Private _foodNames As New List(Of String)
    Private _copyCount As Integer
    Private _pageIndex As Integer = 0
    ''' <summary>
    ''' The queue is declared but never created here, so it is Nothing until assigned; calling
    ''' Enqueue or Count before that throws a NullReferenceException.
    ''' </summary>
    Private _dateQueue As Queue(Of String)
    Private _itemNames As New List(Of String)
    ''' <summary>
    ''' Starts as Nothing, so a comparison with a new query treats the first search as different
    ''' only if the caller handles Nothing.
    ''' </summary>
    Private _lastQuery As String
    Private _hasSearched As Boolean = False
    Private _isLoadingData As Boolean = False
    ''' <summary>
    ''' These Shared toolbars and the shared settings document are not created here and stay Nothing
    ''' until something assigns them.
    ''' </summary>
    Public Shared PglPanelToolbar As Composants.PGLPanelToopStrip
    Public Shared BalanceToolbar As Composants.BalanceToopStrip
    Public Shared XmlSettings As System.Xml.XmlDocument
    ''' <summary>
    ''' Created together with the form, so each window carries its own options object rather than
    ''' sharing one.
    ''' </summary>
    Private _chartSettings As New StartupOptionsForm.StartupOptions
    ''' <summary>
    ''' Drag source and drop target start as Nothing and hold references to TreeNode objects only
    ''' while set.
    ''' </summary>
    Private _dragSource As System.Windows.Forms.TreeNode
    Private _dropTarget As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Three chart areas are created per instance but not attached to any chart here; a ChartArea
    ''' only affects drawing once added to a Chart's ChartAreas collection.
    ''' </summary>
    Private _chartAreaPrimary As New System.Windows.Forms.DataVisualization.Charting.ChartArea
    Private _chartArea As New System.Windows.Forms.DataVisualization.Charting.ChartArea
    Private _chartArea2 As New System.Windows.Forms.DataVisualization.Charting.ChartArea
    ''' <summary>
    ''' Per-window flag that starts False.
    ''' </summary>
    Private _arrowUp As Boolean = False

    ''' <summary>
    ''' Computed once, when the class is first initialised, from the folder of the running
    ''' executable; for an executable at C:\App\bin\Tool.exe it yields C:\App\bin with no trailing
    ''' separator, so file names must be joined with Path.Combine or an explicit separator.
    ''' </summary>
    Public Shared DataFolder As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath).ToString
    ''' <summary>
    ''' Shared flag, so its state carries across every window of the class for the life of the
    ''' process.
    ''' </summary>
    Public Shared AllExpanded As Boolean = False
    ''' <summary>
    ''' The highlight brush is a pale blue-grey and BrushAccent a mid blue, built from red, green
    ''' and blue components; being Shared, Dispose does not release them and they live until the
    ''' process ends.
    ''' </summary>
    Private Shared _brushHighlight As New SolidBrush(Color.FromArgb(230, 237, 247))
    Public Shared BrushAccent As System.Drawing.Brush = New SolidBrush(Color.FromArgb(51, 153, 255))
    ''' <summary>
    ''' Refers to the framework's cached Brushes.Black, which belongs to the system; disposing it
    ''' raises an exception, so it has to stay undisposed.
    ''' </summary>
    Public Shared BrushBlack As System.Drawing.Brush = System.Drawing.Brushes.Black

    ''' <summary>
    ''' Each icon is read once, during type initialisation, from a resource embedded in this
    ''' assembly whose name comes from ResourceStrings.GetString. If a name matches no resource,
    ''' GetManifestResourceStream returns Nothing and Image.FromStream throws. That surfaces as a
    ''' TypeInitializationException the first time MainForm2 is touched. The streams stay open,
    ''' which Image.FromStream needs for the image's lifetime.
    ''' </summary>
    Private Shared _imageHeaderIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875654110)))
    Private Shared _imageFooterIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875641388)))
    Private Shared _imageMenuIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875641401)))
    Private Shared _imageSaveIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875654120)))
    Private Shared _imageOpenIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875654132)))
    Private Shared _imageDeleteIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875654017)))
    Private Shared _imageAddIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875654035)))
    Private Shared _imageEditIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875654045)))
    Private Shared _imageSearchIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875654057)))
    Private Shared _imagePrintIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875654079)))
    Private Shared _imageRefreshIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875653965)))
    Private Shared _archiveIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875653980)))
    Private Shared _imageUndoIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875654002)))
    Private Shared _imageRedoIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875654013)))
    Private Shared _imageHelpIcon As System.Drawing.Image = System.Drawing.Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceStrings.GetString(1875653903)))
    ''' <summary>
    ''' One controller is created when the class initialises and is shared by every window; any code
    ''' can reach it through MainForm2.ActivityController.
    ''' </summary>
    Public Shared ActivityController As New Quarolio_et_Tics.ActiviteControleur

    ''' <summary>
    ''' Builds the controls and leaves the shared CurrentUser exactly as it was.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds the controls, then records the given user in the shared CurrentUser.
    ''' </summary>
    Public Sub New(ByVal user As Quarolio_et_Tics.Utilisateur)
        InitializeComponent()
        ' Runs after InitializeComponent, so code executed during control setup still sees the
        ' previous CurrentUser; this assignment also changes the user seen by every other open
        ' MainForm2.
        CurrentUser = user
    End Sub

    ''' <summary>
    ''' Dispose(True) arrives from an explicit Dispose or from closing a shown form and releases
    ''' managed objects; Dispose(False) from the finaliser skips them, since other managed objects
    ''' may already be finalised by then.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class release the window handle and child controls even if a
        ' call above throws.
        Try
            ' A window disposed without being closed lets go of the shared activity list too.
            If disposing Then ActivityGrid.DataSource = Nothing
            ' _components is Nothing when the form holds no components that need a container, so
            ' the check avoids a NullReferenceException.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
            ' Pens and brushes wrap GDI+ handles; releasing them here frees those handles when the
            ' window goes rather than whenever the finaliser runs.
            If disposing Then
                _penAccent.Dispose()
                _penOutline.Dispose()
                _penSky.Dispose()
                _penChocolate.Dispose()
                _brushText.Dispose()
            End If
        Finally
            ' Base disposal runs last so the grid and components handled above are still alive
            ' while they are being released.
            MyBase.Dispose(disposing)
            Me.SetStyle(System.Windows.Forms.ControlStyles.DoubleBuffer, True)
        End Try
    End Sub
End Class
