Partial Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    Friend WithEvents btnStart As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnStop As Telerik.WinControls.UI.RadButton
    Friend WithEvents dattimStaffStop As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents dattimStaffStart As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadMenuSeparatorItem2 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents mnuViewControl As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuViewSummary As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents BreezeTheme1 As Telerik.WinControls.Themes.BreezeTheme
    Friend WithEvents mnuEditThemes As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents AquaTheme1 As Telerik.WinControls.Themes.AquaTheme
    Friend WithEvents DesertTheme1 As Telerik.WinControls.Themes.DesertTheme
    Friend WithEvents Office2007BlackTheme1 As Telerik.WinControls.Themes.Office2007BlackTheme
    Friend WithEvents Office2007SilverTheme1 As Telerik.WinControls.Themes.Office2007SilverTheme
    Friend WithEvents Office2010BlackTheme1 As Telerik.WinControls.Themes.Office2010BlackTheme
    Friend WithEvents Office2010BlueTheme1 As Telerik.WinControls.Themes.Office2010BlueTheme
    Friend WithEvents Office2010SilverTheme1 As Telerik.WinControls.Themes.Office2010SilverTheme
    Friend WithEvents TelerikMetroTheme1 As Telerik.WinControls.Themes.TelerikMetroTheme
    Friend WithEvents TelerikMetroBlueTheme1 As Telerik.WinControls.Themes.TelerikMetroBlueTheme
    Friend WithEvents TelerikMetroTouchTheme1 As Telerik.WinControls.Themes.TelerikMetroTouchTheme
    Friend WithEvents VisualStudio2012DarkTheme1 As Telerik.WinControls.Themes.VisualStudio2012DarkTheme
    Friend WithEvents VisualStudio2012LightTheme1 As Telerik.WinControls.Themes.VisualStudio2012LightTheme
    Friend WithEvents Windows7Theme1 As Telerik.WinControls.Themes.Windows7Theme
    Friend WithEvents mnuEditThemesAqua As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesBreeze As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesDesert As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesOffice2007Black As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesOffice2007Silver As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesOffice2010Black As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesOffice2010Blue As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesOffice2010Silver As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesMetro As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesMetroBlue As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesMetroTouch As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesVisualStudio2012Dark As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesVisualStudio2012Light As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEditThemesWindows7 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem3 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents RadMenuSeparatorItem4 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents RadMenuSeparatorItem5 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents RadMenuSeparatorItem6 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents mnuEditThemesDefault As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents lblStop As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblStart As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadSplitContainer2 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel1 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel2 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents lblStatusPort As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents CommandBarSeparator3 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents TimerPort As System.Windows.Forms.Timer
    Friend WithEvents RadMenuSeparatorItem7 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents mnuEditPort As Telerik.WinControls.UI.RadMenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn4 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn5 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn6 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn7 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn8 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn9 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn10 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn11 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn12 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn13 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn14 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn15 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn16 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn17 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn18 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn19 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn20 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn21 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn22 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn23 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn24 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn25 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn26 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn27 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn28 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn29 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn30 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn31 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn32 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn33 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn34 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn35 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn36 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn37 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn38 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn39 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn40 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn41 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn42 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn43 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn44 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn45 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn46 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn47 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn48 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn49 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn50 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn51 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewDecimalColumn1 As Telerik.WinControls.UI.GridViewDecimalColumn = New Telerik.WinControls.UI.GridViewDecimalColumn()
        Dim GridViewDecimalColumn2 As Telerik.WinControls.UI.GridViewDecimalColumn = New Telerik.WinControls.UI.GridViewDecimalColumn()
        Dim GridViewTextBoxColumn52 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Me.DSObdeRa = New ObdeRa.DSObdeRa()
        Me.SHOPDETAILSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.STAFFTIMEBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SAVESTATEBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SOHBEFOREBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SOHAFTERBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.STCODEBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BINSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ZONESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FINALBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SALESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VARIANCEBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SHOPDETAILSTableAdapter = New ObdeRa.DSObdeRaTableAdapters.SHOPDETAILSTableAdapter()
        Me.STAFFTIMETableAdapter = New ObdeRa.DSObdeRaTableAdapters.STAFFTIMETableAdapter()
        Me.SAVESTATETableAdapter = New ObdeRa.DSObdeRaTableAdapters.SAVESTATETableAdapter()
        Me.SOH_BEFORETableAdapter = New ObdeRa.DSObdeRaTableAdapters.SOH_BEFORETableAdapter()
        Me.SOH_AFTERTableAdapter = New ObdeRa.DSObdeRaTableAdapters.SOH_AFTERTableAdapter()
        Me.STCODETableAdapter = New ObdeRa.DSObdeRaTableAdapters.STCODETableAdapter()
        Me.BINSTableAdapter = New ObdeRa.DSObdeRaTableAdapters.BINSTableAdapter()
        Me.ZONESTableAdapter = New ObdeRa.DSObdeRaTableAdapters.ZONESTableAdapter()
        Me.FINALTableAdapter = New ObdeRa.DSObdeRaTableAdapters.FINALTableAdapter()
        Me.SALESTableAdapter = New ObdeRa.DSObdeRaTableAdapters.SALESTableAdapter()
        Me.VARIANCETableAdapter = New ObdeRa.DSObdeRaTableAdapters.VARIANCETableAdapter()
        Me.TableAdapterManager = New ObdeRa.DSObdeRaTableAdapters.TableAdapterManager()
        Me.TimerPort = New System.Windows.Forms.Timer(Me.components)
        Me.bwCopyFile = New System.ComponentModel.BackgroundWorker()
        Me.BreezeTheme1 = New Telerik.WinControls.Themes.BreezeTheme()
        Me.AquaTheme1 = New Telerik.WinControls.Themes.AquaTheme()
        Me.DesertTheme1 = New Telerik.WinControls.Themes.DesertTheme()
        Me.Office2007BlackTheme1 = New Telerik.WinControls.Themes.Office2007BlackTheme()
        Me.Office2007SilverTheme1 = New Telerik.WinControls.Themes.Office2007SilverTheme()
        Me.Office2010BlackTheme1 = New Telerik.WinControls.Themes.Office2010BlackTheme()
        Me.Office2010BlueTheme1 = New Telerik.WinControls.Themes.Office2010BlueTheme()
        Me.Office2010SilverTheme1 = New Telerik.WinControls.Themes.Office2010SilverTheme()
        Me.TelerikMetroTheme1 = New Telerik.WinControls.Themes.TelerikMetroTheme()
        Me.TelerikMetroBlueTheme1 = New Telerik.WinControls.Themes.TelerikMetroBlueTheme()
        Me.TelerikMetroTouchTheme1 = New Telerik.WinControls.Themes.TelerikMetroTouchTheme()
        Me.VisualStudio2012DarkTheme1 = New Telerik.WinControls.Themes.VisualStudio2012DarkTheme()
        Me.VisualStudio2012LightTheme1 = New Telerik.WinControls.Themes.VisualStudio2012LightTheme()
        Me.Windows7Theme1 = New Telerik.WinControls.Themes.Windows7Theme()
        Me.Windows8Theme1 = New Telerik.WinControls.Themes.Windows8Theme()
        Me.RadThemeManager1 = New Telerik.WinControls.RadThemeManager()
        Me.RadTitleBar1 = New Telerik.WinControls.UI.RadTitleBar()
        Me.RadStatusStrip1 = New Telerik.WinControls.UI.RadStatusStrip()
        Me.mnuFile = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuFileLoadState = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuFileSaveState = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem1 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuFileExit = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEdit = New Telerik.WinControls.UI.RadMenuItem()
        Me.prgStatus = New Telerik.WinControls.UI.RadProgressBarElement()
        Me.mnuView = New Telerik.WinControls.UI.RadMenuItem()
        Me.dockMain = New Telerik.WinControls.UI.Docking.RadDock()
        Me.docPreCount = New Telerik.WinControls.UI.Docking.DocumentWindow()
        Me.RadSplitContainer1 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.ToolTabStrip3 = New Telerik.WinControls.UI.Docking.ToolTabStrip()
        Me.toolShopDetails = New Telerik.WinControls.UI.Docking.ToolWindow()
        Me.ToolTabStrip2 = New Telerik.WinControls.UI.Docking.ToolTabStrip()
        Me.toolSummary = New Telerik.WinControls.UI.Docking.ToolWindow()
        Me.docconMain = New Telerik.WinControls.UI.Docking.DocumentContainer()
        Me.DocumentTabStrip1 = New Telerik.WinControls.UI.Docking.DocumentTabStrip()
        Me.docShopDetails = New Telerik.WinControls.UI.Docking.DocumentWindow()
        Me.grdShopDetails = New Telerik.WinControls.UI.RadGridView()
        Me.CommandBarSeparator1 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.lblStatusInfo = New Telerik.WinControls.UI.RadLabelElement()
        Me.btnStatusDownload = New Telerik.WinControls.UI.RadButtonElement()
        Me.CommandBarSeparator2 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.RadLabelElement1 = New Telerik.WinControls.UI.RadLabelElement()
        Me.lblShopDetails = New Telerik.WinControls.UI.RadLabel()
        Me.lblStaffDetails = New Telerik.WinControls.UI.RadLabel()
        Me.mnuViewPreCount = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuViewShopDetails = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadSplitContainer3 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel3 = New Telerik.WinControls.UI.SplitPanel()
        Me.SplitPanel4 = New Telerik.WinControls.UI.SplitPanel()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnSet = New Telerik.WinControls.UI.RadButton()
        Me.lblBinQty = New Telerik.WinControls.UI.RadLabel()
        Me.lblZoneQty = New Telerik.WinControls.UI.RadLabel()
        Me.lblShopName = New Telerik.WinControls.UI.RadLabel()
        Me.txtBinQty = New Telerik.WinControls.UI.RadTextBox()
        Me.txtZoneQty = New Telerik.WinControls.UI.RadTextBox()
        Me.cbxShopName = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnStart = New Telerik.WinControls.UI.RadButton()
        Me.btnStop = New Telerik.WinControls.UI.RadButton()
        Me.dattimStaffStop = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.dattimStaffStart = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadMenuSeparatorItem2 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuViewControl = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuViewSummary = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemes = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesAqua = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesBreeze = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesDesert = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesOffice2007Black = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesOffice2007Silver = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesOffice2010Black = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesOffice2010Blue = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesOffice2010Silver = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesMetro = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesMetroBlue = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesMetroTouch = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesVisualStudio2012Dark = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesVisualStudio2012Light = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditThemesWindows7 = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem3 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.RadMenuSeparatorItem4 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.RadMenuSeparatorItem5 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.RadMenuSeparatorItem6 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuEditThemesDefault = New Telerik.WinControls.UI.RadMenuItem()
        Me.lblStop = New Telerik.WinControls.UI.RadLabel()
        Me.lblStart = New Telerik.WinControls.UI.RadLabel()
        Me.RadSplitContainer2 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel1 = New Telerik.WinControls.UI.SplitPanel()
        Me.SplitPanel2 = New Telerik.WinControls.UI.SplitPanel()
        Me.lblStatusPort = New Telerik.WinControls.UI.RadLabelElement()
        Me.CommandBarSeparator3 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.RadMenuSeparatorItem7 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuEditPort = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditDataReader = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadSplitContainer4 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel5 = New Telerik.WinControls.UI.SplitPanel()
        Me.SplitPanel6 = New Telerik.WinControls.UI.SplitPanel()
        Me.RadMenuSeparatorItem8 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuDatabase = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuDatabaseLocation = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuDatabaseBackup = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuDatabaseUpgrade = New Telerik.WinControls.UI.RadMenuItem()
        Me.grdPreCount = New Telerik.WinControls.UI.RadGridView()
        Me.togShopDetails = New Telerik.WinControls.UI.RadToggleButton()
        Me.txtShopDetailsBranch = New Telerik.WinControls.UI.RadTextBox()
        Me.txtShopDetailsIP = New Telerik.WinControls.UI.RadTextBox()
        Me.txtShopDetailsServerName = New Telerik.WinControls.UI.RadTextBox()
        Me.txtShopDetailsManager = New Telerik.WinControls.UI.RadTextBox()
        Me.txtShopDetailsEmail = New Telerik.WinControls.UI.RadTextBox()
        Me.txtShopDetailsShopName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.chrShaopDetails = New Telerik.WinControls.UI.RadChartView()
        Me.RadMenuSeparatorItem9 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuDataBaseRestore = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuEditShopDetails = New Telerik.WinControls.UI.RadMenuItem()
        Me.butShopDetailsSave = New Telerik.WinControls.UI.RadButton()
        Me.butShopDetailsNext = New Telerik.WinControls.UI.RadButton()
        Me.butShopDetailsBack = New Telerik.WinControls.UI.RadButton()
        Me.docSOH = New Telerik.WinControls.UI.Docking.DocumentWindow()
        Me.RadSplitContainer7 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel11 = New Telerik.WinControls.UI.SplitPanel()
        Me.grdSOHBefore = New Telerik.WinControls.UI.RadGridView()
        Me.SplitPanel12 = New Telerik.WinControls.UI.SplitPanel()
        Me.grdSOHAfter = New Telerik.WinControls.UI.RadGridView()
        Me.mnuDatabaseRefresh = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem11 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.SplitPanel13 = New Telerik.WinControls.UI.SplitPanel()
        Me.cbxSOH = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnSOHSave = New Telerik.WinControls.UI.RadButton()
        Me.btnSOHLoad = New Telerik.WinControls.UI.RadButton()
        Me.btnSOHClear = New Telerik.WinControls.UI.RadButton()
        Me.mnuViewSOH = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuViewZones = New Telerik.WinControls.UI.RadMenuItem()
        Me.DocZone = New Telerik.WinControls.UI.Docking.DocumentWindow()
        Me.btnZones = New Telerik.WinControls.UI.RadButton()
        Me.btnValidate = New Telerik.WinControls.UI.RadButton()
        Me.btnBinCancel = New Telerik.WinControls.UI.RadButton()
        Me.mnuHelp = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuHelpAbout = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnPreCountSave = New Telerik.WinControls.UI.RadButton()
        Me.txtSummaryAlien = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSummaryUnder = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel11 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSummaryOver = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel10 = New Telerik.WinControls.UI.RadLabel()
        Me.docFinal = New Telerik.WinControls.UI.Docking.DocumentWindow()
        Me.mnuViewFinal = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnFinalise = New Telerik.WinControls.UI.RadButton()
        Me.cbxSummaryMisBin = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel12 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSummaryMisBin = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel14 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSummaryZoneLoc = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel15 = New Telerik.WinControls.UI.RadLabel()
        Me.grdFinal = New Telerik.WinControls.UI.RadGridView()
        Me.docReports = New Telerik.WinControls.UI.Docking.DocumentWindow()
        Me.ApprovalReportViewer = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.mnuViewReports = New Telerik.WinControls.UI.RadMenuItem()
        Me.pgevwReports = New Telerik.WinControls.UI.RadPageView()
        Me.pgeApproval = New Telerik.WinControls.UI.RadPageViewPage()
        Me.pgeVariance = New Telerik.WinControls.UI.RadPageViewPage()
        Me.btnPreCountClear = New Telerik.WinControls.UI.RadButton()
        Me.RadSplitContainer8 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel8 = New Telerik.WinControls.UI.SplitPanel()
        Me.SplitPanel10 = New Telerik.WinControls.UI.SplitPanel()
        Me.btnFinalExport = New Telerik.WinControls.UI.RadButton()
        Me.mnuEditSelectShopDatabase = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnSOHSales = New Telerik.WinControls.UI.RadButton()
        Me.RadSplitContainer9 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel14 = New Telerik.WinControls.UI.SplitPanel()
        Me.grdSaleReturn = New Telerik.WinControls.UI.RadGridView()
        Me.RadLabel16 = New Telerik.WinControls.UI.RadLabel()
        Me.btnFinalSales = New Telerik.WinControls.UI.RadButton()
        Me.btnAlienNext = New Telerik.WinControls.UI.RadButton()
        Me.btnQtyUnder = New Telerik.WinControls.UI.RadButton()
        Me.btnQtyOver = New Telerik.WinControls.UI.RadButton()
        Me.RadMenu1 = New Telerik.WinControls.UI.RadMenu()
        Me.rtxtComplistHidden = New System.Windows.Forms.RichTextBox()
        Me.rtxtComplist = New System.Windows.Forms.RichTextBox()
        Me.mnuViewVariance = New Telerik.WinControls.UI.RadMenuItem()
        Me.docVar = New Telerik.WinControls.UI.Docking.DocumentWindow()
        Me.grdVariance = New Telerik.WinControls.UI.RadGridView()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.cbxBinDel = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadSplitContainer5 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel7 = New Telerik.WinControls.UI.SplitPanel()
        Me.SplitPanel9 = New Telerik.WinControls.UI.SplitPanel()
        Me.btnVarLoad = New Telerik.WinControls.UI.RadButton()
        Me.btnVarClear = New Telerik.WinControls.UI.RadButton()
        Me.btnVarExport = New Telerik.WinControls.UI.RadButton()
        Me.btnGroup = New Telerik.WinControls.UI.RadButton()
        Me.btnExpand = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel17 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCostTot = New System.Windows.Forms.RichTextBox()
        Me.RadLabel13 = New Telerik.WinControls.UI.RadLabel()
        Me.txtUnitTot = New System.Windows.Forms.RichTextBox()
        Me.VarianceReportViewer = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.btnDeleteFin = New Telerik.WinControls.UI.RadButton()
        Me.cbxBinDelFin = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnRefreshFin = New Telerik.WinControls.UI.RadButton()
        Me.RadMenuSeparatorItem10 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuFileUploadStock = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuFileDownloadStock = New Telerik.WinControls.UI.RadMenuItem()
        Me.lblShopGroup = New Telerik.WinControls.UI.RadLabel()
        Me.cbxShopGroup = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnDelAlien = New Telerik.WinControls.UI.RadButton()
        Me.tswRemote = New Telerik.WinControls.UI.RadToggleSwitch()
        Me.lblRemote = New Telerik.WinControls.UI.RadLabel()
        Me.lblTrading = New Telerik.WinControls.UI.RadLabel()
        Me.tswTrading = New Telerik.WinControls.UI.RadToggleSwitch()
        Me.mnuEditThemesWindows8 = New Telerik.WinControls.UI.RadMenuItem()
        CType(Me.DSObdeRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHOPDETAILSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STAFFTIMEBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SAVESTATEBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOHBEFOREBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOHAFTERBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STCODEBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BINSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZONESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FINALBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SALESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VARIANCEBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockMain.SuspendLayout()
        Me.RadSplitContainer1.SuspendLayout()
        Me.RadSplitContainer2.SuspendLayout()
        Me.ToolTabStrip3.SuspendLayout()
        Me.toolShopDetails.SuspendLayout()
        Me.RadSplitContainer3.SuspendLayout()
        Me.SplitPanel3.SuspendLayout()
        Me.SplitPanel1.SuspendLayout()
        Me.SplitPanel4.SuspendLayout()
        Me.ToolTabStrip2.SuspendLayout()
        Me.toolSummary.SuspendLayout()
        Me.RadSplitContainer4.SuspendLayout()
        Me.SplitPanel5.SuspendLayout()
        Me.SplitPanel2.SuspendLayout()
        Me.SplitPanel6.SuspendLayout()
        Me.docconMain.SuspendLayout()
        Me.DocumentTabStrip1.SuspendLayout()
        Me.docPreCount.SuspendLayout()
        Me.RadSplitContainer8.SuspendLayout()
        Me.SplitPanel8.SuspendLayout()
        Me.SplitPanel10.SuspendLayout()
        Me.docShopDetails.SuspendLayout()
        Me.docSOH.SuspendLayout()
        Me.RadSplitContainer7.SuspendLayout()
        Me.SplitPanel11.SuspendLayout()
        Me.SplitPanel12.SuspendLayout()
        Me.RadSplitContainer9.SuspendLayout()
        Me.SplitPanel14.SuspendLayout()
        Me.SplitPanel13.SuspendLayout()
        Me.docFinal.SuspendLayout()
        Me.docReports.SuspendLayout()
        Me.pgevwReports.SuspendLayout()
        Me.pgeApproval.SuspendLayout()
        Me.pgeVariance.SuspendLayout()
        Me.docVar.SuspendLayout()
        Me.RadSplitContainer5.SuspendLayout()
        Me.SplitPanel7.SuspendLayout()
        Me.SplitPanel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'DSObdeRa
        '
        Me.DSObdeRa.DataSetName = "DSObdeRa"
        Me.DSObdeRa.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SHOPDETAILSBindingSource
        '
        Me.SHOPDETAILSBindingSource.DataMember = "SHOPDETAILS"
        Me.SHOPDETAILSBindingSource.DataSource = Me.DSObdeRa
        '
        'STAFFTIMEBindingSource
        '
        Me.STAFFTIMEBindingSource.DataMember = "STAFFTIME"
        Me.STAFFTIMEBindingSource.DataSource = Me.DSObdeRa
        '
        'SAVESTATEBindingSource
        '
        Me.SAVESTATEBindingSource.DataMember = "SAVESTATE"
        Me.SAVESTATEBindingSource.DataSource = Me.DSObdeRa
        '
        'SOHBEFOREBindingSource
        '
        Me.SOHBEFOREBindingSource.DataMember = "SOH_BEFORE"
        Me.SOHBEFOREBindingSource.DataSource = Me.DSObdeRa
        '
        'SOHAFTERBindingSource
        '
        Me.SOHAFTERBindingSource.DataMember = "SOH_AFTER"
        Me.SOHAFTERBindingSource.DataSource = Me.DSObdeRa
        '
        'STCODEBindingSource
        '
        Me.STCODEBindingSource.DataMember = "STCODE"
        Me.STCODEBindingSource.DataSource = Me.DSObdeRa
        '
        'BINSBindingSource
        '
        Me.BINSBindingSource.DataMember = "BINS"
        Me.BINSBindingSource.DataSource = Me.DSObdeRa
        '
        'ZONESBindingSource
        '
        Me.ZONESBindingSource.DataMember = "ZONES"
        Me.ZONESBindingSource.DataSource = Me.DSObdeRa
        '
        'FINALBindingSource
        '
        Me.FINALBindingSource.DataMember = "FINAL"
        Me.FINALBindingSource.DataSource = Me.DSObdeRa
        '
        'SALESBindingSource
        '
        Me.SALESBindingSource.DataMember = "SALES"
        Me.SALESBindingSource.DataSource = Me.DSObdeRa
        '
        'VARIANCEBindingSource
        '
        Me.VARIANCEBindingSource.DataMember = "VARIANCE"
        Me.VARIANCEBindingSource.DataSource = Me.DSObdeRa
        '
        'SHOPDETAILSTableAdapter
        '
        Me.SHOPDETAILSTableAdapter.ClearBeforeFill = True
        '
        'STAFFTIMETableAdapter
        '
        Me.STAFFTIMETableAdapter.ClearBeforeFill = True
        '
        'SAVESTATETableAdapter
        '
        Me.SAVESTATETableAdapter.ClearBeforeFill = True
        '
        'SOH_BEFORETableAdapter
        '
        Me.SOH_BEFORETableAdapter.ClearBeforeFill = True
        '
        'SOH_AFTERTableAdapter
        '
        Me.SOH_AFTERTableAdapter.ClearBeforeFill = True
        '
        'STCODETableAdapter
        '
        Me.STCODETableAdapter.ClearBeforeFill = True
        '
        'BINSTableAdapter
        '
        Me.BINSTableAdapter.ClearBeforeFill = True
        '
        'ZONESTableAdapter
        '
        Me.ZONESTableAdapter.ClearBeforeFill = True
        '
        'FINALTableAdapter
        '
        Me.FINALTableAdapter.ClearBeforeFill = True
        '
        'SALESTableAdapter
        '
        Me.SALESTableAdapter.ClearBeforeFill = True
        '
        'VARIANCETableAdapter
        '
        Me.VARIANCETableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.BINSTableAdapter = Me.BINSTableAdapter
        Me.TableAdapterManager.DOWNLOADSTableAdapter = Nothing
        Me.TableAdapterManager.FINALTableAdapter = Me.FINALTableAdapter
        Me.TableAdapterManager.REPORT_APPTableAdapter = Nothing
        Me.TableAdapterManager.SALESTableAdapter = Me.SALESTableAdapter
        Me.TableAdapterManager.SAVESTATETableAdapter = Me.SAVESTATETableAdapter
        Me.TableAdapterManager.SHOPDETAILSTableAdapter = Me.SHOPDETAILSTableAdapter
        Me.TableAdapterManager.SOH_AFTERTableAdapter = Me.SOH_AFTERTableAdapter
        Me.TableAdapterManager.SOH_BEFORETableAdapter = Me.SOH_BEFORETableAdapter
        Me.TableAdapterManager.STAFFTIMETableAdapter = Me.STAFFTIMETableAdapter
        Me.TableAdapterManager.STCODETableAdapter = Me.STCODETableAdapter
        Me.TableAdapterManager.UpdateOrder = ObdeRa.DSObdeRaTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.VARIANCETableAdapter = Me.VARIANCETableAdapter
        Me.TableAdapterManager.ZONESTableAdapter = Me.ZONESTableAdapter
        '
        'TimerPort
        '
        Me.TimerPort.Interval = 5000
        '
        'bwCopyFile
        '
        Me.bwCopyFile.WorkerReportsProgress = True
        '
        'RadTitleBar1
        '
        Me.RadTitleBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadTitleBar1.Location = New System.Drawing.Point(0, 0)
        Me.RadTitleBar1.Name = "RadTitleBar1"
        Me.RadTitleBar1.Size = New System.Drawing.Size(1200, 26)
        Me.RadTitleBar1.TabIndex = 0
        Me.RadTitleBar1.TabStop = False
        Me.RadTitleBar1.Text = "ObdeRa"
        '
        'RadMenu1
        '
        Me.RadMenu1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadMenu1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuFile, Me.mnuEdit, Me.mnuView, Me.mnuDatabase, Me.mnuHelp})
        Me.RadMenu1.Location = New System.Drawing.Point(0, 26)
        Me.RadMenu1.Name = "RadMenu1"
        Me.RadMenu1.Size = New System.Drawing.Size(1200, 24)
        Me.RadMenu1.TabIndex = 1
        Me.RadMenu1.Text = "RadMenu1"
        '
        'mnuFile
        '
        Me.mnuFile.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuFileLoadState, Me.mnuFileSaveState, Me.RadMenuSeparatorItem1, Me.mnuFileUploadStock, Me.mnuFileDownloadStock, Me.RadMenuSeparatorItem10, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "File"
        '
        'mnuFileLoadState
        '
        Me.mnuFileLoadState.Name = "mnuFileLoadState"
        Me.mnuFileLoadState.Text = "Load State"
        '
        'mnuFileSaveState
        '
        Me.mnuFileSaveState.Name = "mnuFileSaveState"
        Me.mnuFileSaveState.Text = "Save State"
        '
        'RadMenuSeparatorItem1
        '
        Me.RadMenuSeparatorItem1.Name = "RadMenuSeparatorItem1"
        '
        'mnuFileUploadStock
        '
        Me.mnuFileUploadStock.Name = "mnuFileUploadStock"
        Me.mnuFileUploadStock.Text = "Upload Stock"
        '
        'mnuFileDownloadStock
        '
        Me.mnuFileDownloadStock.Name = "mnuFileDownloadStock"
        Me.mnuFileDownloadStock.Text = "Download Stock"
        '
        'RadMenuSeparatorItem10
        '
        Me.RadMenuSeparatorItem10.Name = "RadMenuSeparatorItem10"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Text = "Exit"
        '
        'mnuEdit
        '
        Me.mnuEdit.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuEditShopDetails, Me.mnuEditSelectShopDatabase, Me.mnuEditThemes, Me.RadMenuSeparatorItem7, Me.mnuEditPort, Me.mnuEditDataReader})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Text = "Edit"
        '
        'mnuEditShopDetails
        '
        Me.mnuEditShopDetails.Name = "mnuEditShopDetails"
        Me.mnuEditShopDetails.Text = "Shop Details"
        '
        'mnuEditSelectShopDatabase
        '
        Me.mnuEditSelectShopDatabase.Name = "mnuEditSelectShopDatabase"
        Me.mnuEditSelectShopDatabase.Text = "Select Shop Database"
        '
        'mnuEditThemes
        '
        Me.mnuEditThemes.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuEditThemesDefault, Me.RadMenuSeparatorItem3, Me.mnuEditThemesAqua, Me.mnuEditThemesBreeze, Me.mnuEditThemesDesert, Me.RadMenuSeparatorItem4, Me.mnuEditThemesMetro, Me.mnuEditThemesMetroBlue, Me.mnuEditThemesMetroTouch, Me.RadMenuSeparatorItem5, Me.mnuEditThemesOffice2007Black, Me.mnuEditThemesOffice2007Silver, Me.mnuEditThemesOffice2010Black, Me.mnuEditThemesOffice2010Blue, Me.mnuEditThemesOffice2010Silver, Me.RadMenuSeparatorItem6, Me.mnuEditThemesVisualStudio2012Dark, Me.mnuEditThemesVisualStudio2012Light, Me.mnuEditThemesWindows7, Me.mnuEditThemesWindows8})
        Me.mnuEditThemes.Name = "mnuEditThemes"
        Me.mnuEditThemes.Text = "Themes"
        '
        'mnuEditThemesDefault
        '
        Me.mnuEditThemesDefault.Name = "mnuEditThemesDefault"
        Me.mnuEditThemesDefault.Tag = "ControlDefault"
        Me.mnuEditThemesDefault.Text = "Default"
        '
        'RadMenuSeparatorItem3
        '
        Me.RadMenuSeparatorItem3.Name = "RadMenuSeparatorItem3"
        '
        'mnuEditThemesAqua
        '
        Me.mnuEditThemesAqua.Name = "mnuEditThemesAqua"
        Me.mnuEditThemesAqua.Tag = "Aqua"
        Me.mnuEditThemesAqua.Text = "Aqua"
        '
        'mnuEditThemesBreeze
        '
        Me.mnuEditThemesBreeze.Name = "mnuEditThemesBreeze"
        Me.mnuEditThemesBreeze.Tag = "Breeze"
        Me.mnuEditThemesBreeze.Text = "Breeze"
        '
        'mnuEditThemesDesert
        '
        Me.mnuEditThemesDesert.Name = "mnuEditThemesDesert"
        Me.mnuEditThemesDesert.Tag = "Desert"
        Me.mnuEditThemesDesert.Text = "Desert"
        '
        'RadMenuSeparatorItem4
        '
        Me.RadMenuSeparatorItem4.Name = "RadMenuSeparatorItem4"
        '
        'mnuEditThemesMetro
        '
        Me.mnuEditThemesMetro.Name = "mnuEditThemesMetro"
        Me.mnuEditThemesMetro.Tag = "TelerikMetro"
        Me.mnuEditThemesMetro.Text = "Metro"
        '
        'mnuEditThemesMetroBlue
        '
        Me.mnuEditThemesMetroBlue.Name = "mnuEditThemesMetroBlue"
        Me.mnuEditThemesMetroBlue.Tag = "TelerikMetroBlue"
        Me.mnuEditThemesMetroBlue.Text = "Metro Blue"
        '
        'mnuEditThemesMetroTouch
        '
        Me.mnuEditThemesMetroTouch.Name = "mnuEditThemesMetroTouch"
        Me.mnuEditThemesMetroTouch.Tag = "TelerikMetroTouch"
        Me.mnuEditThemesMetroTouch.Text = "Metro Touch"
        '
        'RadMenuSeparatorItem5
        '
        Me.RadMenuSeparatorItem5.Name = "RadMenuSeparatorItem5"
        '
        'mnuEditThemesOffice2007Black
        '
        Me.mnuEditThemesOffice2007Black.Name = "mnuEditThemesOffice2007Black"
        Me.mnuEditThemesOffice2007Black.Tag = "Office2007Black"
        Me.mnuEditThemesOffice2007Black.Text = "Office 2007 Black"
        '
        'mnuEditThemesOffice2007Silver
        '
        Me.mnuEditThemesOffice2007Silver.Name = "mnuEditThemesOffice2007Silver"
        Me.mnuEditThemesOffice2007Silver.Tag = "Office2007Silver"
        Me.mnuEditThemesOffice2007Silver.Text = "Office 2007 Silver"
        '
        'mnuEditThemesOffice2010Black
        '
        Me.mnuEditThemesOffice2010Black.Name = "mnuEditThemesOffice2010Black"
        Me.mnuEditThemesOffice2010Black.Tag = "Office2010Black"
        Me.mnuEditThemesOffice2010Black.Text = "Office 2010 Black"
        '
        'mnuEditThemesOffice2010Blue
        '
        Me.mnuEditThemesOffice2010Blue.Name = "mnuEditThemesOffice2010Blue"
        Me.mnuEditThemesOffice2010Blue.Tag = "Office2010Blue"
        Me.mnuEditThemesOffice2010Blue.Text = "Office 2010 Blue"
        '
        'mnuEditThemesOffice2010Silver
        '
        Me.mnuEditThemesOffice2010Silver.Name = "mnuEditThemesOffice2010Silver"
        Me.mnuEditThemesOffice2010Silver.Tag = "Office2010Silver"
        Me.mnuEditThemesOffice2010Silver.Text = "Office 2010 Silver"
        '
        'RadMenuSeparatorItem6
        '
        Me.RadMenuSeparatorItem6.Name = "RadMenuSeparatorItem6"
        '
        'mnuEditThemesVisualStudio2012Dark
        '
        Me.mnuEditThemesVisualStudio2012Dark.Name = "mnuEditThemesVisualStudio2012Dark"
        Me.mnuEditThemesVisualStudio2012Dark.Tag = "VisualStudio2012Dark"
        Me.mnuEditThemesVisualStudio2012Dark.Text = "Visual Studio 2012 Dark"
        '
        'mnuEditThemesVisualStudio2012Light
        '
        Me.mnuEditThemesVisualStudio2012Light.Name = "mnuEditThemesVisualStudio2012Light"
        Me.mnuEditThemesVisualStudio2012Light.Tag = "VisualStudio2012Light"
        Me.mnuEditThemesVisualStudio2012Light.Text = "Visual Studio 2012 Light"
        '
        'mnuEditThemesWindows7
        '
        Me.mnuEditThemesWindows7.Name = "mnuEditThemesWindows7"
        Me.mnuEditThemesWindows7.Tag = "Windows7"
        Me.mnuEditThemesWindows7.Text = "Windows 7"
        '
        'mnuEditThemesWindows8
        '
        Me.mnuEditThemesWindows8.Name = "mnuEditThemesWindows8"
        Me.mnuEditThemesWindows8.Tag = "Windows8"
        Me.mnuEditThemesWindows8.Text = "Windows 8"
        '
        'RadMenuSeparatorItem7
        '
        Me.RadMenuSeparatorItem7.Name = "RadMenuSeparatorItem7"
        '
        'mnuEditPort
        '
        Me.mnuEditPort.Name = "mnuEditPort"
        Me.mnuEditPort.Text = "Check Port"
        '
        'mnuEditDataReader
        '
        Me.mnuEditDataReader.Name = "mnuEditDataReader"
        Me.mnuEditDataReader.Text = "Data Reader"
        '
        'mnuView
        '
        Me.mnuView.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuViewPreCount, Me.mnuViewShopDetails, Me.mnuViewSOH, Me.mnuViewZones, Me.mnuViewFinal, Me.mnuViewReports, Me.mnuViewVariance, Me.RadMenuSeparatorItem2, Me.mnuViewControl, Me.mnuViewSummary})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Text = "View"
        '
        'mnuViewPreCount
        '
        Me.mnuViewPreCount.Name = "mnuViewPreCount"
        Me.mnuViewPreCount.Text = "Pre-Count"
        '
        'mnuViewShopDetails
        '
        Me.mnuViewShopDetails.Name = "mnuViewShopDetails"
        Me.mnuViewShopDetails.Text = "Shop Details"
        '
        'mnuViewSOH
        '
        Me.mnuViewSOH.Name = "mnuViewSOH"
        Me.mnuViewSOH.Text = "Stock on Hand"
        '
        'mnuViewZones
        '
        Me.mnuViewZones.Name = "mnuViewZones"
        Me.mnuViewZones.Text = "Zones"
        '
        'mnuViewFinal
        '
        Me.mnuViewFinal.Name = "mnuViewFinal"
        Me.mnuViewFinal.Text = "Final"
        '
        'mnuViewReports
        '
        Me.mnuViewReports.Name = "mnuViewReports"
        Me.mnuViewReports.Text = "Reports"
        '
        'mnuViewVariance
        '
        Me.mnuViewVariance.Name = "mnuViewVariance"
        Me.mnuViewVariance.Text = "Variance"
        '
        'RadMenuSeparatorItem2
        '
        Me.RadMenuSeparatorItem2.Name = "RadMenuSeparatorItem2"
        '
        'mnuViewControl
        '
        Me.mnuViewControl.Name = "mnuViewControl"
        Me.mnuViewControl.Text = "Control"
        '
        'mnuViewSummary
        '
        Me.mnuViewSummary.Name = "mnuViewSummary"
        Me.mnuViewSummary.Text = "Summary"
        '
        'mnuDatabase
        '
        Me.mnuDatabase.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuDatabaseLocation, Me.RadMenuSeparatorItem8, Me.mnuDatabaseRefresh, Me.RadMenuSeparatorItem11, Me.mnuDatabaseUpgrade, Me.RadMenuSeparatorItem9, Me.mnuDatabaseBackup, Me.mnuDataBaseRestore})
        Me.mnuDatabase.Name = "mnuDatabase"
        Me.mnuDatabase.Text = "Database"
        '
        'mnuDatabaseLocation
        '
        Me.mnuDatabaseLocation.Name = "mnuDatabaseLocation"
        Me.mnuDatabaseLocation.Text = "Location"
        '
        'RadMenuSeparatorItem8
        '
        Me.RadMenuSeparatorItem8.Name = "RadMenuSeparatorItem8"
        '
        'mnuDatabaseRefresh
        '
        Me.mnuDatabaseRefresh.Name = "mnuDatabaseRefresh"
        Me.mnuDatabaseRefresh.Text = "Refresh"
        '
        'RadMenuSeparatorItem11
        '
        Me.RadMenuSeparatorItem11.Name = "RadMenuSeparatorItem11"
        '
        'mnuDatabaseUpgrade
        '
        Me.mnuDatabaseUpgrade.Name = "mnuDatabaseUpgrade"
        Me.mnuDatabaseUpgrade.Text = "Upgrade"
        '
        'RadMenuSeparatorItem9
        '
        Me.RadMenuSeparatorItem9.Name = "RadMenuSeparatorItem9"
        '
        'mnuDatabaseBackup
        '
        Me.mnuDatabaseBackup.Name = "mnuDatabaseBackup"
        Me.mnuDatabaseBackup.Text = "Backup"
        '
        'mnuDataBaseRestore
        '
        Me.mnuDataBaseRestore.Name = "mnuDataBaseRestore"
        Me.mnuDataBaseRestore.Text = "Restore"
        '
        'mnuHelp
        '
        Me.mnuHelp.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Text = "About"
        '
        'RadStatusStrip1
        '
        Me.RadStatusStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RadStatusStrip1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.lblStatusInfo, Me.CommandBarSeparator1, Me.btnStatusDownload, Me.CommandBarSeparator2, Me.prgStatus, Me.CommandBarSeparator3, Me.lblStatusPort, Me.RadLabelElement1})
        Me.RadStatusStrip1.Location = New System.Drawing.Point(0, 736)
        Me.RadStatusStrip1.Name = "RadStatusStrip1"
        Me.RadStatusStrip1.Size = New System.Drawing.Size(1200, 24)
        Me.RadStatusStrip1.TabIndex = 3
        Me.RadStatusStrip1.Text = "RadStatusStrip1"
        '
        'lblStatusInfo
        '
        Me.lblStatusInfo.Name = "lblStatusInfo"
        Me.lblStatusInfo.Text = "Ready"
        '
        'CommandBarSeparator1
        '
        Me.CommandBarSeparator1.Name = "CommandBarSeparator1"
        '
        'btnStatusDownload
        '
        Me.btnStatusDownload.Enabled = False
        Me.btnStatusDownload.Image = Global.ObdeRa.My.Resources.Resources.arrow_Next_16xLG
        Me.btnStatusDownload.Name = "btnStatusDownload"
        Me.btnStatusDownload.Text = "Download"
        '
        'CommandBarSeparator2
        '
        Me.CommandBarSeparator2.Name = "CommandBarSeparator2"
        '
        'prgStatus
        '
        Me.prgStatus.Maximum = 100
        Me.prgStatus.Name = "prgStatus"
        Me.prgStatus.Value1 = 0
        '
        'CommandBarSeparator3
        '
        Me.CommandBarSeparator3.Name = "CommandBarSeparator3"
        '
        'lblStatusPort
        '
        Me.lblStatusPort.Name = "lblStatusPort"
        Me.lblStatusPort.Text = "Cradle not connected."
        '
        'RadLabelElement1
        '
        Me.RadLabelElement1.Name = "RadLabelElement1"
        Me.RadLabelElement1.Text = ""
        '
        'dockMain
        '
        Me.dockMain.Controls.Add(Me.RadSplitContainer1)
        Me.dockMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dockMain.Location = New System.Drawing.Point(0, 50)
        Me.dockMain.MainDocumentContainer = Me.docconMain
        Me.dockMain.Name = "dockMain"
        Me.dockMain.Size = New System.Drawing.Size(1200, 686)
        Me.dockMain.TabIndex = 2
        '
        'RadSplitContainer1
        '
        Me.RadSplitContainer1.Controls.Add(Me.RadSplitContainer2)
        Me.RadSplitContainer1.Controls.Add(Me.docconMain)
        Me.RadSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadSplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.RadSplitContainer1.Name = "RadSplitContainer1"
        Me.RadSplitContainer1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.RadSplitContainer1.Size = New System.Drawing.Size(1200, 688)
        Me.RadSplitContainer1.TabIndex = 0
        '
        'RadSplitContainer2
        '
        Me.RadSplitContainer2.Controls.Add(Me.ToolTabStrip3)
        Me.RadSplitContainer2.Controls.Add(Me.ToolTabStrip2)
        Me.RadSplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.RadSplitContainer2.Name = "RadSplitContainer2"
        Me.RadSplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadSplitContainer2.Size = New System.Drawing.Size(300, 688)
        Me.RadSplitContainer2.SizeInfo.AbsoluteSize = New System.Drawing.Size(300, 688)
        Me.RadSplitContainer2.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Absolute
        Me.RadSplitContainer2.TabIndex = 0
        '
        'ToolTabStrip3
        '
        Me.ToolTabStrip3.Controls.Add(Me.toolShopDetails)
        Me.ToolTabStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolTabStrip3.Name = "ToolTabStrip3"
        Me.ToolTabStrip3.SelectedIndex = 0
        Me.ToolTabStrip3.Size = New System.Drawing.Size(300, 360)
        Me.ToolTabStrip3.SizeInfo.AbsoluteSize = New System.Drawing.Size(300, 360)
        Me.ToolTabStrip3.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Absolute
        Me.ToolTabStrip3.TabIndex = 0
        '
        'toolShopDetails
        '
        Me.toolShopDetails.Controls.Add(Me.RadSplitContainer3)
        Me.toolShopDetails.Location = New System.Drawing.Point(1, 24)
        Me.toolShopDetails.Name = "toolShopDetails"
        Me.toolShopDetails.Size = New System.Drawing.Size(298, 334)
        Me.toolShopDetails.Text = "Control"
        '
        'RadSplitContainer3
        '
        Me.RadSplitContainer3.Controls.Add(Me.SplitPanel3)
        Me.RadSplitContainer3.Controls.Add(Me.SplitPanel1)
        Me.RadSplitContainer3.Controls.Add(Me.SplitPanel4)
        Me.RadSplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadSplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.RadSplitContainer3.Name = "RadSplitContainer3"
        Me.RadSplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadSplitContainer3.Size = New System.Drawing.Size(298, 334)
        Me.RadSplitContainer3.TabIndex = 0
        '
        'SplitPanel3
        '
        Me.SplitPanel3.Controls.Add(Me.lblShopDetails)
        Me.SplitPanel3.Controls.Add(Me.lblShopGroup)
        Me.SplitPanel3.Controls.Add(Me.cbxShopGroup)
        Me.SplitPanel3.Controls.Add(Me.lblShopName)
        Me.SplitPanel3.Controls.Add(Me.cbxShopName)
        Me.SplitPanel3.Controls.Add(Me.lblZoneQty)
        Me.SplitPanel3.Controls.Add(Me.txtZoneQty)
        Me.SplitPanel3.Controls.Add(Me.btnZones)
        Me.SplitPanel3.Controls.Add(Me.lblBinQty)
        Me.SplitPanel3.Controls.Add(Me.txtBinQty)
        Me.SplitPanel3.Controls.Add(Me.btnBinCancel)
        Me.SplitPanel3.Controls.Add(Me.btnSet)
        Me.SplitPanel3.Controls.Add(Me.btnCancel)
        Me.SplitPanel3.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel3.Name = "SplitPanel3"
        Me.SplitPanel3.Size = New System.Drawing.Size(298, 170)
        Me.SplitPanel3.SizeInfo.AbsoluteSize = New System.Drawing.Size(298, 170)
        Me.SplitPanel3.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Absolute
        Me.SplitPanel3.TabIndex = 0
        '
        'lblShopDetails
        '
        Me.lblShopDetails.Location = New System.Drawing.Point(8, 4)
        Me.lblShopDetails.Name = "lblShopDetails"
        Me.lblShopDetails.Size = New System.Drawing.Size(200, 18)
        Me.lblShopDetails.Text = "Shop Details"
        '
        'lblShopGroup
        '
        Me.lblShopGroup.Location = New System.Drawing.Point(8, 30)
        Me.lblShopGroup.Name = "lblShopGroup"
        Me.lblShopGroup.Size = New System.Drawing.Size(95, 18)
        Me.lblShopGroup.Text = "Shop group:"
        '
        'cbxShopGroup
        '
        Me.cbxShopGroup.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDown
        Me.cbxShopGroup.Items.Add("ART")
        Me.cbxShopGroup.Items.Add("Cre@tivity")
        Me.cbxShopGroup.Items.Add("DMF")
        Me.cbxShopGroup.Items.Add("IHK")
        Me.cbxShopGroup.Location = New System.Drawing.Point(100, 28)
        Me.cbxShopGroup.Name = "cbxShopGroup"
        Me.cbxShopGroup.Size = New System.Drawing.Size(185, 22)
        Me.cbxShopGroup.TabIndex = 0
        '
        'lblShopName
        '
        Me.lblShopName.Location = New System.Drawing.Point(8, 56)
        Me.lblShopName.Name = "lblShopName"
        Me.lblShopName.Size = New System.Drawing.Size(95, 18)
        Me.lblShopName.Text = "Shop name:"
        '
        'cbxShopName
        '
        Me.cbxShopName.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDown
        Me.cbxShopName.Location = New System.Drawing.Point(100, 54)
        Me.cbxShopName.Name = "cbxShopName"
        Me.cbxShopName.Size = New System.Drawing.Size(185, 22)
        Me.cbxShopName.TabIndex = 1
        '
        'lblZoneQty
        '
        Me.lblZoneQty.Location = New System.Drawing.Point(8, 82)
        Me.lblZoneQty.Name = "lblZoneQty"
        Me.lblZoneQty.Size = New System.Drawing.Size(95, 18)
        Me.lblZoneQty.Text = "Zones:"
        '
        'txtZoneQty
        '
        Me.txtZoneQty.Location = New System.Drawing.Point(100, 80)
        Me.txtZoneQty.Name = "txtZoneQty"
        Me.txtZoneQty.Size = New System.Drawing.Size(80, 20)
        Me.txtZoneQty.TabIndex = 2
        '
        'btnZones
        '
        Me.btnZones.Location = New System.Drawing.Point(190, 79)
        Me.btnZones.Name = "btnZones"
        Me.btnZones.Size = New System.Drawing.Size(95, 22)
        Me.btnZones.TabIndex = 3
        Me.btnZones.Text = "Zones"
        '
        'lblBinQty
        '
        Me.lblBinQty.Location = New System.Drawing.Point(8, 108)
        Me.lblBinQty.Name = "lblBinQty"
        Me.lblBinQty.Size = New System.Drawing.Size(95, 18)
        Me.lblBinQty.Text = "Bins:"
        '
        'txtBinQty
        '
        Me.txtBinQty.Location = New System.Drawing.Point(100, 106)
        Me.txtBinQty.Name = "txtBinQty"
        Me.txtBinQty.Size = New System.Drawing.Size(80, 20)
        Me.txtBinQty.TabIndex = 4
        '
        'btnBinCancel
        '
        Me.btnBinCancel.Enabled = False
        Me.btnBinCancel.Image = Global.ObdeRa.My.Resources.Resources.Default_16x16
        Me.btnBinCancel.Location = New System.Drawing.Point(190, 105)
        Me.btnBinCancel.Name = "btnBinCancel"
        Me.btnBinCancel.Size = New System.Drawing.Size(95, 22)
        Me.btnBinCancel.TabIndex = 5
        Me.btnBinCancel.Text = "Bin Lock"
        '
        'btnSet
        '
        Me.btnSet.Location = New System.Drawing.Point(8, 136)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(135, 24)
        Me.btnSet.TabIndex = 6
        Me.btnSet.Text = "Set"
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(150, 136)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(135, 24)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'SplitPanel1
        '
        Me.SplitPanel1.Controls.Add(Me.lblStaffDetails)
        Me.SplitPanel1.Controls.Add(Me.lblStart)
        Me.SplitPanel1.Controls.Add(Me.dattimStaffStart)
        Me.SplitPanel1.Controls.Add(Me.btnStart)
        Me.SplitPanel1.Controls.Add(Me.lblStop)
        Me.SplitPanel1.Controls.Add(Me.dattimStaffStop)
        Me.SplitPanel1.Controls.Add(Me.btnStop)
        Me.SplitPanel1.Location = New System.Drawing.Point(0, 174)
        Me.SplitPanel1.Name = "SplitPanel1"
        Me.SplitPanel1.Size = New System.Drawing.Size(298, 86)
        Me.SplitPanel1.SizeInfo.AbsoluteSize = New System.Drawing.Size(298, 86)
        Me.SplitPanel1.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Absolute
        Me.SplitPanel1.TabIndex = 1
        '
        'lblStaffDetails
        '
        Me.lblStaffDetails.Location = New System.Drawing.Point(8, 4)
        Me.lblStaffDetails.Name = "lblStaffDetails"
        Me.lblStaffDetails.Size = New System.Drawing.Size(200, 18)
        Me.lblStaffDetails.Text = "Staff Details"
        '
        'lblStart
        '
        Me.lblStart.Location = New System.Drawing.Point(8, 30)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(50, 18)
        Me.lblStart.Text = "Start:"
        '
        'dattimStaffStart
        '
        Me.dattimStaffStart.CustomFormat = "yyyy-MM-dd HH:mm"
        Me.dattimStaffStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dattimStaffStart.Location = New System.Drawing.Point(60, 28)
        Me.dattimStaffStart.Name = "dattimStaffStart"
        Me.dattimStaffStart.Size = New System.Drawing.Size(150, 20)
        Me.dattimStaffStart.TabIndex = 8
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(215, 27)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(70, 22)
        Me.btnStart.TabIndex = 9
        Me.btnStart.Text = "Start"
        '
        'lblStop
        '
        Me.lblStop.Location = New System.Drawing.Point(8, 58)
        Me.lblStop.Name = "lblStop"
        Me.lblStop.Size = New System.Drawing.Size(50, 18)
        Me.lblStop.Text = "Stop:"
        '
        'dattimStaffStop
        '
        Me.dattimStaffStop.CustomFormat = "yyyy-MM-dd HH:mm"
        Me.dattimStaffStop.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dattimStaffStop.Location = New System.Drawing.Point(60, 56)
        Me.dattimStaffStop.Name = "dattimStaffStop"
        Me.dattimStaffStop.Size = New System.Drawing.Size(150, 20)
        Me.dattimStaffStop.TabIndex = 10
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.Location = New System.Drawing.Point(215, 55)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(70, 22)
        Me.btnStop.TabIndex = 11
        Me.btnStop.Text = "Stop"
        '
        'SplitPanel4
        '
        Me.SplitPanel4.Controls.Add(Me.lblRemote)
        Me.SplitPanel4.Controls.Add(Me.tswRemote)
        Me.SplitPanel4.Controls.Add(Me.lblTrading)
        Me.SplitPanel4.Controls.Add(Me.tswTrading)
        Me.SplitPanel4.Location = New System.Drawing.Point(0, 264)
        Me.SplitPanel4.Name = "SplitPanel4"
        Me.SplitPanel4.Size = New System.Drawing.Size(298, 70)
        Me.SplitPanel4.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.SplitPanel4.TabIndex = 2
        '
        'lblRemote
        '
        Me.lblRemote.Location = New System.Drawing.Point(8, 8)
        Me.lblRemote.Name = "lblRemote"
        Me.lblRemote.Size = New System.Drawing.Size(95, 18)
        Me.lblRemote.Text = "Remote:"
        '
        'tswRemote
        '
        Me.tswRemote.Location = New System.Drawing.Point(100, 6)
        Me.tswRemote.Name = "tswRemote"
        Me.tswRemote.OffText = "Off"
        Me.tswRemote.OnText = "On"
        Me.tswRemote.Size = New System.Drawing.Size(60, 20)
        Me.tswRemote.TabIndex = 12
        Me.tswRemote.Value = True
        '
        'lblTrading
        '
        Me.lblTrading.Location = New System.Drawing.Point(8, 36)
        Me.lblTrading.Name = "lblTrading"
        Me.lblTrading.Size = New System.Drawing.Size(95, 18)
        Me.lblTrading.Text = "Trading:"
        '
        'tswTrading
        '
        Me.tswTrading.Location = New System.Drawing.Point(100, 34)
        Me.tswTrading.Name = "tswTrading"
        Me.tswTrading.OffText = "Off"
        Me.tswTrading.OnText = "On"
        Me.tswTrading.Size = New System.Drawing.Size(60, 20)
        Me.tswTrading.TabIndex = 13
        Me.tswTrading.Value = True
        '
        'ToolTabStrip2
        '
        Me.ToolTabStrip2.Controls.Add(Me.toolSummary)
        Me.ToolTabStrip2.Location = New System.Drawing.Point(0, 364)
        Me.ToolTabStrip2.Name = "ToolTabStrip2"
        Me.ToolTabStrip2.SelectedIndex = 0
        Me.ToolTabStrip2.Size = New System.Drawing.Size(300, 324)
        Me.ToolTabStrip2.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.ToolTabStrip2.TabIndex = 1
        '
        'toolSummary
        '
        Me.toolSummary.Controls.Add(Me.RadSplitContainer4)
        Me.toolSummary.Location = New System.Drawing.Point(1, 24)
        Me.toolSummary.Name = "toolSummary"
        Me.toolSummary.Size = New System.Drawing.Size(298, 298)
        Me.toolSummary.Text = "Summary"
        '
        'RadSplitContainer4
        '
        Me.RadSplitContainer4.Controls.Add(Me.SplitPanel5)
        Me.RadSplitContainer4.Controls.Add(Me.SplitPanel2)
        Me.RadSplitContainer4.Controls.Add(Me.SplitPanel6)
        Me.RadSplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadSplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.RadSplitContainer4.Name = "RadSplitContainer4"
        Me.RadSplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadSplitContainer4.Size = New System.Drawing.Size(298, 298)
        Me.RadSplitContainer4.TabIndex = 0
        '
        'SplitPanel5
        '
        Me.SplitPanel5.Controls.Add(Me.RadLabel9)
        Me.SplitPanel5.Controls.Add(Me.txtSummaryAlien)
        Me.SplitPanel5.Controls.Add(Me.btnAlienNext)
        Me.SplitPanel5.Controls.Add(Me.RadLabel10)
        Me.SplitPanel5.Controls.Add(Me.txtSummaryOver)
        Me.SplitPanel5.Controls.Add(Me.btnQtyOver)
        Me.SplitPanel5.Controls.Add(Me.RadLabel11)
        Me.SplitPanel5.Controls.Add(Me.txtSummaryUnder)
        Me.SplitPanel5.Controls.Add(Me.btnQtyUnder)
        Me.SplitPanel5.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel5.Name = "SplitPanel5"
        Me.SplitPanel5.Size = New System.Drawing.Size(298, 86)
        Me.SplitPanel5.SizeInfo.AbsoluteSize = New System.Drawing.Size(298, 86)
        Me.SplitPanel5.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Absolute
        Me.SplitPanel5.TabIndex = 0
        '
        'RadLabel9
        '
        Me.RadLabel9.Location = New System.Drawing.Point(8, 6)
        Me.RadLabel9.Name = "RadLabel9"
        Me.RadLabel9.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel9.Text = "Alien codes:"
        '
        'txtSummaryAlien
        '
        Me.txtSummaryAlien.Location = New System.Drawing.Point(110, 4)
        Me.txtSummaryAlien.Name = "txtSummaryAlien"
        Me.txtSummaryAlien.ReadOnly = True
        Me.txtSummaryAlien.Size = New System.Drawing.Size(70, 20)
        Me.txtSummaryAlien.TabIndex = 0
        '
        'btnAlienNext
        '
        Me.btnAlienNext.Location = New System.Drawing.Point(190, 3)
        Me.btnAlienNext.Name = "btnAlienNext"
        Me.btnAlienNext.Size = New System.Drawing.Size(95, 22)
        Me.btnAlienNext.TabIndex = 1
        Me.btnAlienNext.Text = "Next"
        '
        'RadLabel10
        '
        Me.RadLabel10.Location = New System.Drawing.Point(8, 32)
        Me.RadLabel10.Name = "RadLabel10"
        Me.RadLabel10.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel10.Text = "Qty over:"
        '
        'txtSummaryOver
        '
        Me.txtSummaryOver.Location = New System.Drawing.Point(110, 30)
        Me.txtSummaryOver.Name = "txtSummaryOver"
        Me.txtSummaryOver.ReadOnly = True
        Me.txtSummaryOver.Size = New System.Drawing.Size(70, 20)
        Me.txtSummaryOver.TabIndex = 2
        '
        'btnQtyOver
        '
        Me.btnQtyOver.Location = New System.Drawing.Point(190, 29)
        Me.btnQtyOver.Name = "btnQtyOver"
        Me.btnQtyOver.Size = New System.Drawing.Size(95, 22)
        Me.btnQtyOver.TabIndex = 3
        Me.btnQtyOver.Text = "Next"
        '
        'RadLabel11
        '
        Me.RadLabel11.Location = New System.Drawing.Point(8, 58)
        Me.RadLabel11.Name = "RadLabel11"
        Me.RadLabel11.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel11.Text = "Qty under:"
        '
        'txtSummaryUnder
        '
        Me.txtSummaryUnder.Location = New System.Drawing.Point(110, 56)
        Me.txtSummaryUnder.Name = "txtSummaryUnder"
        Me.txtSummaryUnder.ReadOnly = True
        Me.txtSummaryUnder.Size = New System.Drawing.Size(70, 20)
        Me.txtSummaryUnder.TabIndex = 4
        '
        'btnQtyUnder
        '
        Me.btnQtyUnder.Location = New System.Drawing.Point(190, 55)
        Me.btnQtyUnder.Name = "btnQtyUnder"
        Me.btnQtyUnder.Size = New System.Drawing.Size(95, 22)
        Me.btnQtyUnder.TabIndex = 5
        Me.btnQtyUnder.Text = "Next"
        '
        'SplitPanel2
        '
        Me.SplitPanel2.Controls.Add(Me.RadLabel14)
        Me.SplitPanel2.Controls.Add(Me.txtSummaryMisBin)
        Me.SplitPanel2.Controls.Add(Me.RadLabel12)
        Me.SplitPanel2.Controls.Add(Me.cbxSummaryMisBin)
        Me.SplitPanel2.Controls.Add(Me.RadLabel15)
        Me.SplitPanel2.Controls.Add(Me.txtSummaryZoneLoc)
        Me.SplitPanel2.Location = New System.Drawing.Point(0, 90)
        Me.SplitPanel2.Name = "SplitPanel2"
        Me.SplitPanel2.Size = New System.Drawing.Size(298, 86)
        Me.SplitPanel2.SizeInfo.AbsoluteSize = New System.Drawing.Size(298, 86)
        Me.SplitPanel2.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Absolute
        Me.SplitPanel2.TabIndex = 1
        '
        'RadLabel14
        '
        Me.RadLabel14.Location = New System.Drawing.Point(8, 6)
        Me.RadLabel14.Name = "RadLabel14"
        Me.RadLabel14.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel14.Text = "Missing bins:"
        '
        'txtSummaryMisBin
        '
        Me.txtSummaryMisBin.Location = New System.Drawing.Point(110, 4)
        Me.txtSummaryMisBin.Name = "txtSummaryMisBin"
        Me.txtSummaryMisBin.ReadOnly = True
        Me.txtSummaryMisBin.Size = New System.Drawing.Size(70, 20)
        Me.txtSummaryMisBin.TabIndex = 6
        '
        'RadLabel12
        '
        Me.RadLabel12.Location = New System.Drawing.Point(8, 32)
        Me.RadLabel12.Name = "RadLabel12"
        Me.RadLabel12.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel12.Text = "Bin:"
        '
        'cbxSummaryMisBin
        '
        Me.cbxSummaryMisBin.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cbxSummaryMisBin.Location = New System.Drawing.Point(110, 30)
        Me.cbxSummaryMisBin.Name = "cbxSummaryMisBin"
        Me.cbxSummaryMisBin.Size = New System.Drawing.Size(175, 22)
        Me.cbxSummaryMisBin.TabIndex = 7
        '
        'RadLabel15
        '
        Me.RadLabel15.Location = New System.Drawing.Point(8, 58)
        Me.RadLabel15.Name = "RadLabel15"
        Me.RadLabel15.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel15.Text = "Zone location:"
        '
        'txtSummaryZoneLoc
        '
        Me.txtSummaryZoneLoc.Location = New System.Drawing.Point(110, 56)
        Me.txtSummaryZoneLoc.Name = "txtSummaryZoneLoc"
        Me.txtSummaryZoneLoc.ReadOnly = True
        Me.txtSummaryZoneLoc.Size = New System.Drawing.Size(70, 20)
        Me.txtSummaryZoneLoc.TabIndex = 8
        '
        'SplitPanel6
        '
        Me.SplitPanel6.Controls.Add(Me.rtxtComplist)
        Me.SplitPanel6.Controls.Add(Me.rtxtComplistHidden)
        Me.SplitPanel6.Controls.Add(Me.RadLabel16)
        Me.SplitPanel6.Location = New System.Drawing.Point(0, 180)
        Me.SplitPanel6.Name = "SplitPanel6"
        Me.SplitPanel6.Size = New System.Drawing.Size(298, 118)
        Me.SplitPanel6.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.SplitPanel6.TabIndex = 2
        '
        'RadLabel16
        '
        Me.RadLabel16.Location = New System.Drawing.Point(8, 4)
        Me.RadLabel16.Name = "RadLabel16"
        Me.RadLabel16.Size = New System.Drawing.Size(200, 18)
        Me.RadLabel16.Text = "Stock count list:"
        '
        'rtxtComplist
        '
        Me.rtxtComplist.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxtComplist.Location = New System.Drawing.Point(8, 26)
        Me.rtxtComplist.Name = "rtxtComplist"
        Me.rtxtComplist.ReadOnly = True
        Me.rtxtComplist.Size = New System.Drawing.Size(277, 86)
        Me.rtxtComplist.TabIndex = 9
        Me.rtxtComplist.Text = ""
        '
        'rtxtComplistHidden
        '
        Me.rtxtComplistHidden.Location = New System.Drawing.Point(8, 26)
        Me.rtxtComplistHidden.Name = "rtxtComplistHidden"
        Me.rtxtComplistHidden.Size = New System.Drawing.Size(277, 86)
        Me.rtxtComplistHidden.TabIndex = 10
        Me.rtxtComplistHidden.TabStop = False
        Me.rtxtComplistHidden.Text = ""
        Me.rtxtComplistHidden.Visible = False
        '
        'docconMain
        '
        Me.docconMain.Controls.Add(Me.DocumentTabStrip1)
        Me.docconMain.Location = New System.Drawing.Point(304, 0)
        Me.docconMain.Name = "docconMain"
        Me.docconMain.Size = New System.Drawing.Size(896, 688)
        Me.docconMain.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.docconMain.TabIndex = 1
        '
        'DocumentTabStrip1
        '
        Me.DocumentTabStrip1.Controls.Add(Me.docPreCount)
        Me.DocumentTabStrip1.Controls.Add(Me.docShopDetails)
        Me.DocumentTabStrip1.Controls.Add(Me.docSOH)
        Me.DocumentTabStrip1.Controls.Add(Me.DocZone)
        Me.DocumentTabStrip1.Controls.Add(Me.docFinal)
        Me.DocumentTabStrip1.Controls.Add(Me.docReports)
        Me.DocumentTabStrip1.Controls.Add(Me.docVar)
        Me.DocumentTabStrip1.Location = New System.Drawing.Point(0, 0)
        Me.DocumentTabStrip1.Name = "DocumentTabStrip1"
        Me.DocumentTabStrip1.SelectedIndex = 0
        Me.DocumentTabStrip1.Size = New System.Drawing.Size(896, 688)
        Me.DocumentTabStrip1.TabIndex = 0
        '
        'docPreCount
        '
        Me.docPreCount.Controls.Add(Me.RadSplitContainer8)
        Me.docPreCount.Location = New System.Drawing.Point(4, 28)
        Me.docPreCount.Name = "docPreCount"
        Me.docPreCount.Size = New System.Drawing.Size(888, 656)
        Me.docPreCount.Text = "Pre-Count"
        '
        'RadSplitContainer8
        '
        Me.RadSplitContainer8.Controls.Add(Me.SplitPanel8)
        Me.RadSplitContainer8.Controls.Add(Me.SplitPanel10)
        Me.RadSplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadSplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.RadSplitContainer8.Name = "RadSplitContainer8"
        Me.RadSplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadSplitContainer8.Size = New System.Drawing.Size(888, 656)
        Me.RadSplitContainer8.TabIndex = 0
        '
        'SplitPanel8
        '
        Me.SplitPanel8.Controls.Add(Me.grdPreCount)
        Me.SplitPanel8.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel8.Name = "SplitPanel8"
        Me.SplitPanel8.Size = New System.Drawing.Size(888, 612)
        Me.SplitPanel8.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.SplitPanel8.TabIndex = 0
        '
        'grdPreCount
        '
        Me.grdPreCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPreCount.Location = New System.Drawing.Point(0, 0)
        Me.grdPreCount.MasterTemplate.AllowAddNewRow = False
        Me.grdPreCount.MasterTemplate.AllowDeleteRow = False
        Me.grdPreCount.MasterTemplate.AutoGenerateColumns = False
        Me.grdPreCount.MasterTemplate.EnableGrouping = True
        GridViewTextBoxColumn1.FieldName = "ZN_ZONECODE"
        GridViewTextBoxColumn1.HeaderText = "Zone"
        GridViewTextBoxColumn1.Name = "ZN_ZONECODE"
        GridViewTextBoxColumn1.ReadOnly = True
        GridViewTextBoxColumn1.Width = 60
        GridViewTextBoxColumn2.FieldName = "ZN_BINCODE"
        GridViewTextBoxColumn2.HeaderText = "Bin Code"
        GridViewTextBoxColumn2.Name = "ZN_BINCODE"
        GridViewTextBoxColumn2.ReadOnly = True
        GridViewTextBoxColumn2.Width = 100
        GridViewTextBoxColumn3.FieldName = "ZN_BINQTY"
        GridViewTextBoxColumn3.HeaderText = "Bin Qty"
        GridViewTextBoxColumn3.Name = "ZN_BINQTY"
        GridViewTextBoxColumn3.Width = 70
        GridViewTextBoxColumn4.FieldName = "ZN_PRODUCTCODE"
        GridViewTextBoxColumn4.HeaderText = "Product Code"
        GridViewTextBoxColumn4.Name = "ZN_PRODUCTCODE"
        GridViewTextBoxColumn4.Width = 150
        GridViewTextBoxColumn5.FieldName = "ZN_PRODUCTQTY"
        GridViewTextBoxColumn5.HeaderText = "Product Qty"
        GridViewTextBoxColumn5.Name = "ZN_PRODUCTQTY"
        GridViewTextBoxColumn5.Width = 80
        GridViewTextBoxColumn6.FieldName = "ZN_STATUS"
        GridViewTextBoxColumn6.HeaderText = "Status"
        GridViewTextBoxColumn6.Name = "ZN_STATUS"
        GridViewTextBoxColumn6.ReadOnly = True
        GridViewTextBoxColumn6.Width = 60
        GridViewTextBoxColumn7.FieldName = "ZN_DONE"
        GridViewTextBoxColumn7.HeaderText = "Done"
        GridViewTextBoxColumn7.Name = "ZN_DONE"
        GridViewTextBoxColumn7.ReadOnly = True
        GridViewTextBoxColumn7.Width = 60
        GridViewTextBoxColumn8.FieldName = "ZN_ALIEN"
        GridViewTextBoxColumn8.HeaderText = "Alien"
        GridViewTextBoxColumn8.Name = "ZN_ALIEN"
        GridViewTextBoxColumn8.ReadOnly = True
        GridViewTextBoxColumn8.Width = 60
        GridViewTextBoxColumn9.FieldName = "ZN_ID"
        GridViewTextBoxColumn9.HeaderText = "ID"
        GridViewTextBoxColumn9.IsVisible = False
        GridViewTextBoxColumn9.Name = "ZN_ID"
        GridViewTextBoxColumn9.ReadOnly = True
        GridViewTextBoxColumn9.Width = 100
        GridViewTextBoxColumn10.FieldName = "ZN_QTYSTATE"
        GridViewTextBoxColumn10.HeaderText = "Qty State"
        GridViewTextBoxColumn10.IsVisible = False
        GridViewTextBoxColumn10.Name = "ZN_QTYSTATE"
        GridViewTextBoxColumn10.ReadOnly = True
        GridViewTextBoxColumn10.Width = 100
        GridViewTextBoxColumn11.FieldName = "ZN_VALDONE"
        GridViewTextBoxColumn11.HeaderText = "Validated"
        GridViewTextBoxColumn11.IsVisible = False
        GridViewTextBoxColumn11.Name = "ZN_VALDONE"
        GridViewTextBoxColumn11.ReadOnly = True
        GridViewTextBoxColumn11.Width = 100
        Me.grdPreCount.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn1, GridViewTextBoxColumn2, GridViewTextBoxColumn3, GridViewTextBoxColumn4, GridViewTextBoxColumn5, GridViewTextBoxColumn6, GridViewTextBoxColumn7, GridViewTextBoxColumn8, GridViewTextBoxColumn9, GridViewTextBoxColumn10, GridViewTextBoxColumn11})
        Me.grdPreCount.DataSource = Me.ZONESBindingSource
        Me.grdPreCount.Name = "grdPreCount"
        Me.grdPreCount.Size = New System.Drawing.Size(888, 612)
        Me.grdPreCount.TabIndex = 0
        '
        'SplitPanel10
        '
        Me.SplitPanel10.Controls.Add(Me.btnValidate)
        Me.SplitPanel10.Controls.Add(Me.btnPreCountSave)
        Me.SplitPanel10.Controls.Add(Me.btnPreCountClear)
        Me.SplitPanel10.Controls.Add(Me.btnFinalise)
        Me.SplitPanel10.Controls.Add(Me.cbxBinDel)
        Me.SplitPanel10.Controls.Add(Me.btnDelete)
        Me.SplitPanel10.Controls.Add(Me.btnDelAlien)
        Me.SplitPanel10.Location = New System.Drawing.Point(0, 616)
        Me.SplitPanel10.Name = "SplitPanel10"
        Me.SplitPanel10.Size = New System.Drawing.Size(888, 40)
        Me.SplitPanel10.SizeInfo.AbsoluteSize = New System.Drawing.Size(888, 40)
        Me.SplitPanel10.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Absolute
        Me.SplitPanel10.TabIndex = 1
        '
        'btnValidate
        '
        Me.btnValidate.Location = New System.Drawing.Point(8, 8)
        Me.btnValidate.Name = "btnValidate"
        Me.btnValidate.Size = New System.Drawing.Size(90, 24)
        Me.btnValidate.TabIndex = 1
        Me.btnValidate.Text = "Validate"
        '
        'btnPreCountSave
        '
        Me.btnPreCountSave.Location = New System.Drawing.Point(104, 8)
        Me.btnPreCountSave.Name = "btnPreCountSave"
        Me.btnPreCountSave.Size = New System.Drawing.Size(90, 24)
        Me.btnPreCountSave.TabIndex = 2
        Me.btnPreCountSave.Text = "Save"
        '
        'btnPreCountClear
        '
        Me.btnPreCountClear.Location = New System.Drawing.Point(200, 8)
        Me.btnPreCountClear.Name = "btnPreCountClear"
        Me.btnPreCountClear.Size = New System.Drawing.Size(90, 24)
        Me.btnPreCountClear.TabIndex = 3
        Me.btnPreCountClear.Text = "Clear"
        '
        'btnFinalise
        '
        Me.btnFinalise.Location = New System.Drawing.Point(296, 8)
        Me.btnFinalise.Name = "btnFinalise"
        Me.btnFinalise.Size = New System.Drawing.Size(90, 24)
        Me.btnFinalise.TabIndex = 4
        Me.btnFinalise.Text = "Finalise"
        '
        'cbxBinDel
        '
        Me.cbxBinDel.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDown
        Me.cbxBinDel.Location = New System.Drawing.Point(400, 9)
        Me.cbxBinDel.Name = "cbxBinDel"
        Me.cbxBinDel.Size = New System.Drawing.Size(130, 22)
        Me.cbxBinDel.TabIndex = 5
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(536, 8)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(90, 24)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "Delete Bin"
        '
        'btnDelAlien
        '
        Me.btnDelAlien.Location = New System.Drawing.Point(632, 8)
        Me.btnDelAlien.Name = "btnDelAlien"
        Me.btnDelAlien.Size = New System.Drawing.Size(110, 24)
        Me.btnDelAlien.TabIndex = 7
        Me.btnDelAlien.Text = "Delete Aliens"
        '
        'docShopDetails
        '
        Me.docShopDetails.Controls.Add(Me.grdShopDetails)
        Me.docShopDetails.Controls.Add(Me.RadLabel1)
        Me.docShopDetails.Controls.Add(Me.txtShopDetailsShopName)
        Me.docShopDetails.Controls.Add(Me.RadLabel2)
        Me.docShopDetails.Controls.Add(Me.txtShopDetailsServerName)
        Me.docShopDetails.Controls.Add(Me.RadLabel3)
        Me.docShopDetails.Controls.Add(Me.txtShopDetailsIP)
        Me.docShopDetails.Controls.Add(Me.RadLabel4)
        Me.docShopDetails.Controls.Add(Me.txtShopDetailsEmail)
        Me.docShopDetails.Controls.Add(Me.RadLabel5)
        Me.docShopDetails.Controls.Add(Me.txtShopDetailsBranch)
        Me.docShopDetails.Controls.Add(Me.RadLabel6)
        Me.docShopDetails.Controls.Add(Me.txtShopDetailsManager)
        Me.docShopDetails.Controls.Add(Me.togShopDetails)
        Me.docShopDetails.Controls.Add(Me.butShopDetailsBack)
        Me.docShopDetails.Controls.Add(Me.butShopDetailsNext)
        Me.docShopDetails.Controls.Add(Me.butShopDetailsSave)
        Me.docShopDetails.Controls.Add(Me.chrShaopDetails)
        Me.docShopDetails.Location = New System.Drawing.Point(4, 28)
        Me.docShopDetails.Name = "docShopDetails"
        Me.docShopDetails.Size = New System.Drawing.Size(888, 656)
        Me.docShopDetails.Text = "Shop Details"
        '
        'grdShopDetails
        '
        Me.grdShopDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdShopDetails.Location = New System.Drawing.Point(3, 3)
        Me.grdShopDetails.MasterTemplate.AllowAddNewRow = True
        Me.grdShopDetails.MasterTemplate.AllowDeleteRow = False
        Me.grdShopDetails.MasterTemplate.AutoGenerateColumns = False
        Me.grdShopDetails.MasterTemplate.EnableGrouping = False
        GridViewTextBoxColumn12.FieldName = "SD_ID"
        GridViewTextBoxColumn12.HeaderText = "ID"
        GridViewTextBoxColumn12.IsVisible = False
        GridViewTextBoxColumn12.Name = "SD_ID"
        GridViewTextBoxColumn12.ReadOnly = True
        GridViewTextBoxColumn12.Width = 100
        GridViewTextBoxColumn13.FieldName = "SD_NAME"
        GridViewTextBoxColumn13.HeaderText = "Shop Name"
        GridViewTextBoxColumn13.Name = "SD_NAME"
        GridViewTextBoxColumn13.Width = 150
        GridViewTextBoxColumn14.FieldName = "SD_SERVERNAME"
        GridViewTextBoxColumn14.HeaderText = "Server Name"
        GridViewTextBoxColumn14.Name = "SD_SERVERNAME"
        GridViewTextBoxColumn14.Width = 120
        GridViewTextBoxColumn15.FieldName = "SD_SERVERIP"
        GridViewTextBoxColumn15.HeaderText = "Server IP"
        GridViewTextBoxColumn15.Name = "SD_SERVERIP"
        GridViewTextBoxColumn15.Width = 110
        GridViewTextBoxColumn16.FieldName = "SD_EMAILADDRESS"
        GridViewTextBoxColumn16.HeaderText = "Email Address"
        GridViewTextBoxColumn16.Name = "SD_EMAILADDRESS"
        GridViewTextBoxColumn16.Width = 160
        GridViewTextBoxColumn17.FieldName = "SD_BRANCHNUMBER"
        GridViewTextBoxColumn17.HeaderText = "Branch"
        GridViewTextBoxColumn17.Name = "SD_BRANCHNUMBER"
        GridViewTextBoxColumn17.Width = 70
        GridViewTextBoxColumn18.FieldName = "SD_ACTIVE"
        GridViewTextBoxColumn18.HeaderText = "Active"
        GridViewTextBoxColumn18.Name = "SD_ACTIVE"
        GridViewTextBoxColumn18.Width = 60
        GridViewTextBoxColumn19.FieldName = "SD_MANAGER"
        GridViewTextBoxColumn19.HeaderText = "Manager"
        GridViewTextBoxColumn19.Name = "SD_MANAGER"
        GridViewTextBoxColumn19.Width = 120
        Me.grdShopDetails.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn12, GridViewTextBoxColumn13, GridViewTextBoxColumn14, GridViewTextBoxColumn15, GridViewTextBoxColumn16, GridViewTextBoxColumn17, GridViewTextBoxColumn18, GridViewTextBoxColumn19})
        Me.grdShopDetails.DataSource = Me.SHOPDETAILSBindingSource
        Me.grdShopDetails.Name = "grdShopDetails"
        Me.grdShopDetails.Size = New System.Drawing.Size(882, 370)
        Me.grdShopDetails.TabIndex = 0
        '
        'RadLabel1
        '
        Me.RadLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadLabel1.Location = New System.Drawing.Point(10, 386)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel1.Text = "Shop name:"
        '
        'txtShopDetailsShopName
        '
        Me.txtShopDetailsShopName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtShopDetailsShopName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHOPDETAILSBindingSource, "SD_NAME", True))
        Me.txtShopDetailsShopName.Location = New System.Drawing.Point(110, 384)
        Me.txtShopDetailsShopName.Name = "txtShopDetailsShopName"
        Me.txtShopDetailsShopName.Size = New System.Drawing.Size(200, 20)
        Me.txtShopDetailsShopName.TabIndex = 1
        '
        'RadLabel2
        '
        Me.RadLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadLabel2.Location = New System.Drawing.Point(10, 412)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel2.Text = "Server name:"
        '
        'txtShopDetailsServerName
        '
        Me.txtShopDetailsServerName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtShopDetailsServerName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHOPDETAILSBindingSource, "SD_SERVERNAME", True))
        Me.txtShopDetailsServerName.Location = New System.Drawing.Point(110, 410)
        Me.txtShopDetailsServerName.Name = "txtShopDetailsServerName"
        Me.txtShopDetailsServerName.Size = New System.Drawing.Size(200, 20)
        Me.txtShopDetailsServerName.TabIndex = 2
        '
        'RadLabel3
        '
        Me.RadLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadLabel3.Location = New System.Drawing.Point(10, 438)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel3.Text = "Server IP:"
        '
        'txtShopDetailsIP
        '
        Me.txtShopDetailsIP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtShopDetailsIP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHOPDETAILSBindingSource, "SD_SERVERIP", True))
        Me.txtShopDetailsIP.Location = New System.Drawing.Point(110, 436)
        Me.txtShopDetailsIP.Name = "txtShopDetailsIP"
        Me.txtShopDetailsIP.Size = New System.Drawing.Size(200, 20)
        Me.txtShopDetailsIP.TabIndex = 3
        '
        'RadLabel4
        '
        Me.RadLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadLabel4.Location = New System.Drawing.Point(10, 464)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel4.Text = "Email address:"
        '
        'txtShopDetailsEmail
        '
        Me.txtShopDetailsEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtShopDetailsEmail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHOPDETAILSBindingSource, "SD_EMAILADDRESS", True))
        Me.txtShopDetailsEmail.Location = New System.Drawing.Point(110, 462)
        Me.txtShopDetailsEmail.Name = "txtShopDetailsEmail"
        Me.txtShopDetailsEmail.Size = New System.Drawing.Size(200, 20)
        Me.txtShopDetailsEmail.TabIndex = 4
        '
        'RadLabel5
        '
        Me.RadLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadLabel5.Location = New System.Drawing.Point(10, 490)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel5.Text = "Branch number:"
        '
        'txtShopDetailsBranch
        '
        Me.txtShopDetailsBranch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtShopDetailsBranch.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHOPDETAILSBindingSource, "SD_BRANCHNUMBER", True))
        Me.txtShopDetailsBranch.Location = New System.Drawing.Point(110, 488)
        Me.txtShopDetailsBranch.Name = "txtShopDetailsBranch"
        Me.txtShopDetailsBranch.Size = New System.Drawing.Size(200, 20)
        Me.txtShopDetailsBranch.TabIndex = 5
        '
        'RadLabel6
        '
        Me.RadLabel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadLabel6.Location = New System.Drawing.Point(10, 516)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel6.Text = "Manager:"
        '
        'txtShopDetailsManager
        '
        Me.txtShopDetailsManager.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtShopDetailsManager.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SHOPDETAILSBindingSource, "SD_MANAGER", True))
        Me.txtShopDetailsManager.Location = New System.Drawing.Point(110, 514)
        Me.txtShopDetailsManager.Name = "txtShopDetailsManager"
        Me.txtShopDetailsManager.Size = New System.Drawing.Size(200, 20)
        Me.txtShopDetailsManager.TabIndex = 6
        '
        'togShopDetails
        '
        Me.togShopDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.togShopDetails.Image = Global.ObdeRa.My.Resources.Resources.Close_6519
        Me.togShopDetails.Location = New System.Drawing.Point(110, 544)
        Me.togShopDetails.Name = "togShopDetails"
        Me.togShopDetails.Size = New System.Drawing.Size(200, 24)
        Me.togShopDetails.TabIndex = 7
        Me.togShopDetails.Text = "Shop Closed"
        '
        'butShopDetailsBack
        '
        Me.butShopDetailsBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butShopDetailsBack.Location = New System.Drawing.Point(10, 578)
        Me.butShopDetailsBack.Name = "butShopDetailsBack"
        Me.butShopDetailsBack.Size = New System.Drawing.Size(90, 24)
        Me.butShopDetailsBack.TabIndex = 8
        Me.butShopDetailsBack.Text = "Back"
        '
        'butShopDetailsNext
        '
        Me.butShopDetailsNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butShopDetailsNext.Location = New System.Drawing.Point(110, 578)
        Me.butShopDetailsNext.Name = "butShopDetailsNext"
        Me.butShopDetailsNext.Size = New System.Drawing.Size(90, 24)
        Me.butShopDetailsNext.TabIndex = 9
        Me.butShopDetailsNext.Text = "Next"
        '
        'butShopDetailsSave
        '
        Me.butShopDetailsSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butShopDetailsSave.Location = New System.Drawing.Point(220, 578)
        Me.butShopDetailsSave.Name = "butShopDetailsSave"
        Me.butShopDetailsSave.Size = New System.Drawing.Size(90, 24)
        Me.butShopDetailsSave.TabIndex = 10
        Me.butShopDetailsSave.Text = "Save"
        '
        'chrShaopDetails
        '
        Me.chrShaopDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chrShaopDetails.Location = New System.Drawing.Point(330, 384)
        Me.chrShaopDetails.Name = "chrShaopDetails"
        Me.chrShaopDetails.Size = New System.Drawing.Size(552, 266)
        Me.chrShaopDetails.TabIndex = 11
        '
        'docSOH
        '
        Me.docSOH.Controls.Add(Me.RadSplitContainer7)
        Me.docSOH.Location = New System.Drawing.Point(4, 28)
        Me.docSOH.Name = "docSOH"
        Me.docSOH.Size = New System.Drawing.Size(888, 656)
        Me.docSOH.Text = "Stock on Hand"
        '
        'RadSplitContainer7
        '
        Me.RadSplitContainer7.Controls.Add(Me.SplitPanel11)
        Me.RadSplitContainer7.Controls.Add(Me.SplitPanel12)
        Me.RadSplitContainer7.Controls.Add(Me.RadSplitContainer9)
        Me.RadSplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadSplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.RadSplitContainer7.Name = "RadSplitContainer7"
        Me.RadSplitContainer7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.RadSplitContainer7.Size = New System.Drawing.Size(888, 656)
        Me.RadSplitContainer7.TabIndex = 0
        '
        'SplitPanel11
        '
        Me.SplitPanel11.Controls.Add(Me.grdSOHBefore)
        Me.SplitPanel11.Controls.Add(Me.RadLabel7)
        Me.SplitPanel11.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel11.Name = "SplitPanel11"
        Me.SplitPanel11.Size = New System.Drawing.Size(340, 656)
        Me.SplitPanel11.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.SplitPanel11.TabIndex = 0
        '
        'RadLabel7
        '
        Me.RadLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadLabel7.Location = New System.Drawing.Point(0, 0)
        Me.RadLabel7.Name = "RadLabel7"
        Me.RadLabel7.Size = New System.Drawing.Size(340, 20)
        Me.RadLabel7.TabIndex = 0
        Me.RadLabel7.Text = "Stock on hand start"
        '
        'grdSOHBefore
        '
        Me.grdSOHBefore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSOHBefore.Location = New System.Drawing.Point(0, 20)
        Me.grdSOHBefore.MasterTemplate.AllowAddNewRow = False
        Me.grdSOHBefore.MasterTemplate.AllowDeleteRow = False
        Me.grdSOHBefore.MasterTemplate.AutoGenerateColumns = False
        Me.grdSOHBefore.MasterTemplate.EnableGrouping = False
        GridViewTextBoxColumn20.FieldName = "PM_PRODUCTCODE"
        GridViewTextBoxColumn20.HeaderText = "Product Code"
        GridViewTextBoxColumn20.Name = "PM_PRODUCTCODE"
        GridViewTextBoxColumn20.ReadOnly = True
        GridViewTextBoxColumn20.Width = 100
        GridViewTextBoxColumn21.FieldName = "PM_DESCRIPTION"
        GridViewTextBoxColumn21.HeaderText = "Description"
        GridViewTextBoxColumn21.Name = "PM_DESCRIPTION"
        GridViewTextBoxColumn21.ReadOnly = True
        GridViewTextBoxColumn21.Width = 160
        GridViewTextBoxColumn22.FieldName = "PM_CURRENTCOSTPRICE"
        GridViewTextBoxColumn22.HeaderText = "Cost Price"
        GridViewTextBoxColumn22.Name = "PM_CURRENTCOSTPRICE"
        GridViewTextBoxColumn22.ReadOnly = True
        GridViewTextBoxColumn22.Width = 80
        GridViewTextBoxColumn23.FieldName = "PXC_COLOUR_DESCRIPTION"
        GridViewTextBoxColumn23.HeaderText = "Colour"
        GridViewTextBoxColumn23.Name = "PXC_COLOUR_DESCRIPTION"
        GridViewTextBoxColumn23.ReadOnly = True
        GridViewTextBoxColumn23.Width = 80
        GridViewTextBoxColumn24.FieldName = "PXS_SIZE_DESCRIPTION"
        GridViewTextBoxColumn24.HeaderText = "Size"
        GridViewTextBoxColumn24.Name = "PXS_SIZE_DESCRIPTION"
        GridViewTextBoxColumn24.ReadOnly = True
        GridViewTextBoxColumn24.Width = 60
        GridViewTextBoxColumn25.FieldName = "PA_ALIASCODE"
        GridViewTextBoxColumn25.HeaderText = "Alias Code"
        GridViewTextBoxColumn25.Name = "PA_ALIASCODE"
        GridViewTextBoxColumn25.ReadOnly = True
        GridViewTextBoxColumn25.Width = 120
        GridViewTextBoxColumn26.FieldName = "PL_QTYONHAND"
        GridViewTextBoxColumn26.HeaderText = "Qty On Hand"
        GridViewTextBoxColumn26.Name = "PL_QTYONHAND"
        GridViewTextBoxColumn26.ReadOnly = True
        GridViewTextBoxColumn26.Width = 80
        Me.grdSOHBefore.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn20, GridViewTextBoxColumn21, GridViewTextBoxColumn22, GridViewTextBoxColumn23, GridViewTextBoxColumn24, GridViewTextBoxColumn25, GridViewTextBoxColumn26})
        Me.grdSOHBefore.DataSource = Me.SOHBEFOREBindingSource
        Me.grdSOHBefore.Name = "grdSOHBefore"
        Me.grdSOHBefore.ReadOnly = True
        Me.grdSOHBefore.Size = New System.Drawing.Size(340, 636)
        Me.grdSOHBefore.TabIndex = 1
        '
        'SplitPanel12
        '
        Me.SplitPanel12.Controls.Add(Me.grdSOHAfter)
        Me.SplitPanel12.Controls.Add(Me.RadLabel8)
        Me.SplitPanel12.Location = New System.Drawing.Point(344, 0)
        Me.SplitPanel12.Name = "SplitPanel12"
        Me.SplitPanel12.Size = New System.Drawing.Size(340, 656)
        Me.SplitPanel12.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.SplitPanel12.TabIndex = 1
        '
        'RadLabel8
        '
        Me.RadLabel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadLabel8.Location = New System.Drawing.Point(0, 0)
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.Size = New System.Drawing.Size(340, 20)
        Me.RadLabel8.TabIndex = 0
        Me.RadLabel8.Text = "Stock on hand end"
        '
        'grdSOHAfter
        '
        Me.grdSOHAfter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSOHAfter.Location = New System.Drawing.Point(0, 20)
        Me.grdSOHAfter.MasterTemplate.AllowAddNewRow = False
        Me.grdSOHAfter.MasterTemplate.AllowDeleteRow = False
        Me.grdSOHAfter.MasterTemplate.AutoGenerateColumns = False
        Me.grdSOHAfter.MasterTemplate.EnableGrouping = False
        GridViewTextBoxColumn27.FieldName = "PM_PRODUCTCODE"
        GridViewTextBoxColumn27.HeaderText = "Product Code"
        GridViewTextBoxColumn27.Name = "PM_PRODUCTCODE"
        GridViewTextBoxColumn27.ReadOnly = True
        GridViewTextBoxColumn27.Width = 100
        GridViewTextBoxColumn28.FieldName = "PM_DESCRIPTION"
        GridViewTextBoxColumn28.HeaderText = "Description"
        GridViewTextBoxColumn28.Name = "PM_DESCRIPTION"
        GridViewTextBoxColumn28.ReadOnly = True
        GridViewTextBoxColumn28.Width = 160
        GridViewTextBoxColumn29.FieldName = "PM_CURRENTCOSTPRICE"
        GridViewTextBoxColumn29.HeaderText = "Cost Price"
        GridViewTextBoxColumn29.Name = "PM_CURRENTCOSTPRICE"
        GridViewTextBoxColumn29.ReadOnly = True
        GridViewTextBoxColumn29.Width = 80
        GridViewTextBoxColumn30.FieldName = "PXC_COLOUR_DESCRIPTION"
        GridViewTextBoxColumn30.HeaderText = "Colour"
        GridViewTextBoxColumn30.Name = "PXC_COLOUR_DESCRIPTION"
        GridViewTextBoxColumn30.ReadOnly = True
        GridViewTextBoxColumn30.Width = 80
        GridViewTextBoxColumn31.FieldName = "PXS_SIZE_DESCRIPTION"
        GridViewTextBoxColumn31.HeaderText = "Size"
        GridViewTextBoxColumn31.Name = "PXS_SIZE_DESCRIPTION"
        GridViewTextBoxColumn31.ReadOnly = True
        GridViewTextBoxColumn31.Width = 60
        GridViewTextBoxColumn32.FieldName = "PA_ALIASCODE"
        GridViewTextBoxColumn32.HeaderText = "Alias Code"
        GridViewTextBoxColumn32.Name = "PA_ALIASCODE"
        GridViewTextBoxColumn32.ReadOnly = True
        GridViewTextBoxColumn32.Width = 120
        GridViewTextBoxColumn33.FieldName = "PL_QTYONHAND"
        GridViewTextBoxColumn33.HeaderText = "Qty On Hand"
        GridViewTextBoxColumn33.Name = "PL_QTYONHAND"
        GridViewTextBoxColumn33.ReadOnly = True
        GridViewTextBoxColumn33.Width = 80
        Me.grdSOHAfter.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn27, GridViewTextBoxColumn28, GridViewTextBoxColumn29, GridViewTextBoxColumn30, GridViewTextBoxColumn31, GridViewTextBoxColumn32, GridViewTextBoxColumn33})
        Me.grdSOHAfter.DataSource = Me.SOHAFTERBindingSource
        Me.grdSOHAfter.Name = "grdSOHAfter"
        Me.grdSOHAfter.ReadOnly = True
        Me.grdSOHAfter.Size = New System.Drawing.Size(340, 636)
        Me.grdSOHAfter.TabIndex = 1
        '
        'RadSplitContainer9
        '
        Me.RadSplitContainer9.Controls.Add(Me.SplitPanel14)
        Me.RadSplitContainer9.Controls.Add(Me.SplitPanel13)
        Me.RadSplitContainer9.Location = New System.Drawing.Point(688, 0)
        Me.RadSplitContainer9.Name = "RadSplitContainer9"
        Me.RadSplitContainer9.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadSplitContainer9.Size = New System.Drawing.Size(200, 656)
        Me.RadSplitContainer9.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.RadSplitContainer9.TabIndex = 2
        '
        'SplitPanel14
        '
        Me.SplitPanel14.Controls.Add(Me.grdSaleReturn)
        Me.SplitPanel14.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel14.Name = "SplitPanel14"
        Me.SplitPanel14.Size = New System.Drawing.Size(200, 522)
        Me.SplitPanel14.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.SplitPanel14.TabIndex = 0
        '
        'grdSaleReturn
        '
        Me.grdSaleReturn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSaleReturn.Location = New System.Drawing.Point(0, 0)
        Me.grdSaleReturn.MasterTemplate.AllowAddNewRow = False
        Me.grdSaleReturn.MasterTemplate.AllowDeleteRow = False
        Me.grdSaleReturn.MasterTemplate.AutoGenerateColumns = False
        Me.grdSaleReturn.MasterTemplate.EnableGrouping = False
        GridViewTextBoxColumn34.FieldName = "PA_ALIASCODE"
        GridViewTextBoxColumn34.HeaderText = "Alias Code"
        GridViewTextBoxColumn34.Name = "PA_ALIASCODE"
        GridViewTextBoxColumn34.ReadOnly = True
        GridViewTextBoxColumn34.Width = 120
        GridViewTextBoxColumn35.FieldName = "PL_QTYONHAND"
        GridViewTextBoxColumn35.HeaderText = "Qty"
        GridViewTextBoxColumn35.Name = "PL_QTYONHAND"
        GridViewTextBoxColumn35.ReadOnly = True
        GridViewTextBoxColumn35.Width = 60
        GridViewTextBoxColumn36.FieldName = "SA_STATUS"
        GridViewTextBoxColumn36.HeaderText = "Status"
        GridViewTextBoxColumn36.Name = "SA_STATUS"
        GridViewTextBoxColumn36.ReadOnly = True
        GridViewTextBoxColumn36.Width = 70
        Me.grdSaleReturn.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn34, GridViewTextBoxColumn35, GridViewTextBoxColumn36})
        Me.grdSaleReturn.DataSource = Me.SALESBindingSource
        Me.grdSaleReturn.Name = "grdSaleReturn"
        Me.grdSaleReturn.ReadOnly = True
        Me.grdSaleReturn.Size = New System.Drawing.Size(200, 522)
        Me.grdSaleReturn.TabIndex = 0
        '
        'SplitPanel13
        '
        Me.SplitPanel13.Controls.Add(Me.cbxSOH)
        Me.SplitPanel13.Controls.Add(Me.btnSOHLoad)
        Me.SplitPanel13.Controls.Add(Me.btnSOHSave)
        Me.SplitPanel13.Controls.Add(Me.btnSOHClear)
        Me.SplitPanel13.Controls.Add(Me.btnSOHSales)
        Me.SplitPanel13.Location = New System.Drawing.Point(0, 526)
        Me.SplitPanel13.Name = "SplitPanel13"
        Me.SplitPanel13.Size = New System.Drawing.Size(200, 130)
        Me.SplitPanel13.SizeInfo.AbsoluteSize = New System.Drawing.Size(200, 130)
        Me.SplitPanel13.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Absolute
        Me.SplitPanel13.TabIndex = 1
        '
        'cbxSOH
        '
        Me.cbxSOH.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cbxSOH.Items.Add("SOH Start")
        Me.cbxSOH.Items.Add("SOH End")
        Me.cbxSOH.Items.Add("Both")
        Me.cbxSOH.Items.Add("Sales/Returns")
        Me.cbxSOH.Location = New System.Drawing.Point(8, 8)
        Me.cbxSOH.Name = "cbxSOH"
        Me.cbxSOH.Size = New System.Drawing.Size(184, 22)
        Me.cbxSOH.TabIndex = 0
        '
        'btnSOHLoad
        '
        Me.btnSOHLoad.Location = New System.Drawing.Point(8, 36)
        Me.btnSOHLoad.Name = "btnSOHLoad"
        Me.btnSOHLoad.Size = New System.Drawing.Size(88, 24)
        Me.btnSOHLoad.TabIndex = 1
        Me.btnSOHLoad.Text = "Load"
        '
        'btnSOHSave
        '
        Me.btnSOHSave.Location = New System.Drawing.Point(104, 36)
        Me.btnSOHSave.Name = "btnSOHSave"
        Me.btnSOHSave.Size = New System.Drawing.Size(88, 24)
        Me.btnSOHSave.TabIndex = 2
        Me.btnSOHSave.Text = "Save"
        '
        'btnSOHClear
        '
        Me.btnSOHClear.Location = New System.Drawing.Point(8, 66)
        Me.btnSOHClear.Name = "btnSOHClear"
        Me.btnSOHClear.Size = New System.Drawing.Size(88, 24)
        Me.btnSOHClear.TabIndex = 3
        Me.btnSOHClear.Text = "Clear"
        '
        'btnSOHSales
        '
        Me.btnSOHSales.Location = New System.Drawing.Point(104, 66)
        Me.btnSOHSales.Name = "btnSOHSales"
        Me.btnSOHSales.Size = New System.Drawing.Size(88, 24)
        Me.btnSOHSales.TabIndex = 4
        Me.btnSOHSales.Text = "Sales"
        '
        'DocZone
        '
        Me.DocZone.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        Me.DocZone.Location = New System.Drawing.Point(4, 28)
        Me.DocZone.Name = "DocZone"
        Me.DocZone.Size = New System.Drawing.Size(888, 656)
        Me.DocZone.Text = "Zones"
        '
        'docFinal
        '
        Me.docFinal.Controls.Add(Me.grdFinal)
        Me.docFinal.Controls.Add(Me.btnFinalExport)
        Me.docFinal.Controls.Add(Me.btnFinalSales)
        Me.docFinal.Controls.Add(Me.btnRefreshFin)
        Me.docFinal.Controls.Add(Me.cbxBinDelFin)
        Me.docFinal.Controls.Add(Me.btnDeleteFin)
        Me.docFinal.Location = New System.Drawing.Point(4, 28)
        Me.docFinal.Name = "docFinal"
        Me.docFinal.Size = New System.Drawing.Size(888, 656)
        Me.docFinal.Text = "Final"
        '
        'grdFinal
        '
        Me.grdFinal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFinal.Location = New System.Drawing.Point(3, 3)
        Me.grdFinal.MasterTemplate.AllowAddNewRow = False
        Me.grdFinal.MasterTemplate.AllowDeleteRow = False
        Me.grdFinal.MasterTemplate.AutoGenerateColumns = False
        Me.grdFinal.MasterTemplate.EnableGrouping = False
        GridViewTextBoxColumn37.FieldName = "FN_ZONECODE"
        GridViewTextBoxColumn37.HeaderText = "Zone"
        GridViewTextBoxColumn37.Name = "FN_ZONECODE"
        GridViewTextBoxColumn37.ReadOnly = True
        GridViewTextBoxColumn37.Width = 60
        GridViewTextBoxColumn38.FieldName = "FN_BINCODE"
        GridViewTextBoxColumn38.HeaderText = "Bin Code"
        GridViewTextBoxColumn38.Name = "FN_BINCODE"
        GridViewTextBoxColumn38.ReadOnly = True
        GridViewTextBoxColumn38.Width = 100
        GridViewTextBoxColumn39.FieldName = "FN_BINQTY"
        GridViewTextBoxColumn39.HeaderText = "Bin Qty"
        GridViewTextBoxColumn39.Name = "FN_BINQTY"
        GridViewTextBoxColumn39.Width = 70
        GridViewTextBoxColumn40.FieldName = "FN_PRODUCTCODE"
        GridViewTextBoxColumn40.HeaderText = "Product Code"
        GridViewTextBoxColumn40.Name = "FN_PRODUCTCODE"
        GridViewTextBoxColumn40.Width = 150
        GridViewTextBoxColumn41.FieldName = "FN_PRODUCTQTY"
        GridViewTextBoxColumn41.HeaderText = "Product Qty"
        GridViewTextBoxColumn41.Name = "FN_PRODUCTQTY"
        GridViewTextBoxColumn41.Width = 80
        GridViewTextBoxColumn42.FieldName = "FN_STATUS"
        GridViewTextBoxColumn42.HeaderText = "Status"
        GridViewTextBoxColumn42.Name = "FN_STATUS"
        GridViewTextBoxColumn42.ReadOnly = True
        GridViewTextBoxColumn42.Width = 60
        GridViewTextBoxColumn43.FieldName = "FN_DONE"
        GridViewTextBoxColumn43.HeaderText = "Done"
        GridViewTextBoxColumn43.Name = "FN_DONE"
        GridViewTextBoxColumn43.ReadOnly = True
        GridViewTextBoxColumn43.Width = 60
        GridViewTextBoxColumn44.FieldName = "FN_ALIEN"
        GridViewTextBoxColumn44.HeaderText = "Alien"
        GridViewTextBoxColumn44.Name = "FN_ALIEN"
        GridViewTextBoxColumn44.ReadOnly = True
        GridViewTextBoxColumn44.Width = 60
        GridViewTextBoxColumn45.FieldName = "FN_ID"
        GridViewTextBoxColumn45.HeaderText = "ID"
        GridViewTextBoxColumn45.IsVisible = False
        GridViewTextBoxColumn45.Name = "FN_ID"
        GridViewTextBoxColumn45.ReadOnly = True
        GridViewTextBoxColumn45.Width = 100
        GridViewTextBoxColumn46.FieldName = "FN_QTYSTATE"
        GridViewTextBoxColumn46.HeaderText = "Qty State"
        GridViewTextBoxColumn46.IsVisible = False
        GridViewTextBoxColumn46.Name = "FN_QTYSTATE"
        GridViewTextBoxColumn46.ReadOnly = True
        GridViewTextBoxColumn46.Width = 100
        Me.grdFinal.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn37, GridViewTextBoxColumn38, GridViewTextBoxColumn39, GridViewTextBoxColumn40, GridViewTextBoxColumn41, GridViewTextBoxColumn42, GridViewTextBoxColumn43, GridViewTextBoxColumn44, GridViewTextBoxColumn45, GridViewTextBoxColumn46})
        Me.grdFinal.DataSource = Me.FINALBindingSource
        Me.grdFinal.Name = "grdFinal"
        Me.grdFinal.Size = New System.Drawing.Size(882, 610)
        Me.grdFinal.TabIndex = 0
        '
        'btnFinalExport
        '
        Me.btnFinalExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFinalExport.Location = New System.Drawing.Point(8, 622)
        Me.btnFinalExport.Name = "btnFinalExport"
        Me.btnFinalExport.Size = New System.Drawing.Size(90, 24)
        Me.btnFinalExport.TabIndex = 1
        Me.btnFinalExport.Text = "Export"
        '
        'btnFinalSales
        '
        Me.btnFinalSales.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFinalSales.Location = New System.Drawing.Point(104, 622)
        Me.btnFinalSales.Name = "btnFinalSales"
        Me.btnFinalSales.Size = New System.Drawing.Size(90, 24)
        Me.btnFinalSales.TabIndex = 2
        Me.btnFinalSales.Text = "Sales"
        '
        'btnRefreshFin
        '
        Me.btnRefreshFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshFin.Location = New System.Drawing.Point(200, 622)
        Me.btnRefreshFin.Name = "btnRefreshFin"
        Me.btnRefreshFin.Size = New System.Drawing.Size(90, 24)
        Me.btnRefreshFin.TabIndex = 3
        Me.btnRefreshFin.Text = "Refresh Bins"
        '
        'cbxBinDelFin
        '
        Me.cbxBinDelFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxBinDelFin.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDown
        Me.cbxBinDelFin.Location = New System.Drawing.Point(296, 623)
        Me.cbxBinDelFin.Name = "cbxBinDelFin"
        Me.cbxBinDelFin.Size = New System.Drawing.Size(130, 22)
        Me.cbxBinDelFin.TabIndex = 4
        '
        'btnDeleteFin
        '
        Me.btnDeleteFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteFin.Location = New System.Drawing.Point(432, 622)
        Me.btnDeleteFin.Name = "btnDeleteFin"
        Me.btnDeleteFin.Size = New System.Drawing.Size(90, 24)
        Me.btnDeleteFin.TabIndex = 5
        Me.btnDeleteFin.Text = "Delete Bin"
        '
        'docReports
        '
        Me.docReports.Controls.Add(Me.pgevwReports)
        Me.docReports.Location = New System.Drawing.Point(4, 28)
        Me.docReports.Name = "docReports"
        Me.docReports.Size = New System.Drawing.Size(888, 656)
        Me.docReports.Text = "Reports"
        '
        'pgevwReports
        '
        Me.pgevwReports.Controls.Add(Me.pgeApproval)
        Me.pgevwReports.Controls.Add(Me.pgeVariance)
        Me.pgevwReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pgevwReports.Location = New System.Drawing.Point(0, 0)
        Me.pgevwReports.Name = "pgevwReports"
        Me.pgevwReports.SelectedPage = Me.pgeApproval
        Me.pgevwReports.Size = New System.Drawing.Size(888, 656)
        Me.pgevwReports.TabIndex = 0
        '
        'pgeApproval
        '
        Me.pgeApproval.Controls.Add(Me.ApprovalReportViewer)
        Me.pgeApproval.Location = New System.Drawing.Point(10, 37)
        Me.pgeApproval.Name = "pgeApproval"
        Me.pgeApproval.Size = New System.Drawing.Size(867, 608)
        Me.pgeApproval.Text = "Approval"
        '
        'ApprovalReportViewer
        '
        Me.ApprovalReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ApprovalReportViewer.Location = New System.Drawing.Point(0, 0)
        Me.ApprovalReportViewer.Name = "ApprovalReportViewer"
        Me.ApprovalReportViewer.Size = New System.Drawing.Size(867, 608)
        Me.ApprovalReportViewer.TabIndex = 0
        '
        'pgeVariance
        '
        Me.pgeVariance.Controls.Add(Me.VarianceReportViewer)
        Me.pgeVariance.Location = New System.Drawing.Point(10, 37)
        Me.pgeVariance.Name = "pgeVariance"
        Me.pgeVariance.Size = New System.Drawing.Size(867, 608)
        Me.pgeVariance.Text = "Variance"
        '
        'VarianceReportViewer
        '
        Me.VarianceReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VarianceReportViewer.Location = New System.Drawing.Point(0, 0)
        Me.VarianceReportViewer.Name = "VarianceReportViewer"
        Me.VarianceReportViewer.Size = New System.Drawing.Size(867, 608)
        Me.VarianceReportViewer.TabIndex = 0
        '
        'docVar
        '
        Me.docVar.Controls.Add(Me.RadSplitContainer5)
        Me.docVar.Location = New System.Drawing.Point(4, 28)
        Me.docVar.Name = "docVar"
        Me.docVar.Size = New System.Drawing.Size(888, 656)
        Me.docVar.Text = "Variance"
        '
        'RadSplitContainer5
        '
        Me.RadSplitContainer5.Controls.Add(Me.SplitPanel7)
        Me.RadSplitContainer5.Controls.Add(Me.SplitPanel9)
        Me.RadSplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadSplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.RadSplitContainer5.Name = "RadSplitContainer5"
        Me.RadSplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadSplitContainer5.Size = New System.Drawing.Size(888, 656)
        Me.RadSplitContainer5.TabIndex = 0
        '
        'SplitPanel7
        '
        Me.SplitPanel7.Controls.Add(Me.grdVariance)
        Me.SplitPanel7.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel7.Name = "SplitPanel7"
        Me.SplitPanel7.Size = New System.Drawing.Size(888, 612)
        Me.SplitPanel7.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.SplitPanel7.TabIndex = 0
        '
        'grdVariance
        '
        Me.grdVariance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdVariance.Location = New System.Drawing.Point(0, 0)
        Me.grdVariance.MasterTemplate.AllowAddNewRow = False
        Me.grdVariance.MasterTemplate.AllowDeleteRow = False
        Me.grdVariance.MasterTemplate.AutoGenerateColumns = False
        Me.grdVariance.MasterTemplate.EnableGrouping = True
        GridViewTextBoxColumn47.FieldName = "VR_GROUP"
        GridViewTextBoxColumn47.HeaderText = "Product Code"
        GridViewTextBoxColumn47.Name = "VR_GROUP"
        GridViewTextBoxColumn47.ReadOnly = True
        GridViewTextBoxColumn47.Width = 100
        GridViewTextBoxColumn48.FieldName = "VR_PRODUCTCODE"
        GridViewTextBoxColumn48.HeaderText = "Alias Code"
        GridViewTextBoxColumn48.Name = "VR_PRODUCTCODE"
        GridViewTextBoxColumn48.ReadOnly = True
        GridViewTextBoxColumn48.Width = 120
        GridViewTextBoxColumn49.FieldName = "VR_PL_QTYONHAND"
        GridViewTextBoxColumn49.HeaderText = "SOH Qty"
        GridViewTextBoxColumn49.Name = "VR_PL_QTYONHAND"
        GridViewTextBoxColumn49.ReadOnly = True
        GridViewTextBoxColumn49.Width = 80
        GridViewTextBoxColumn50.FieldName = "VR_FN_QTYONHAND"
        GridViewTextBoxColumn50.HeaderText = "Counted Qty"
        GridViewTextBoxColumn50.Name = "VR_FN_QTYONHAND"
        GridViewTextBoxColumn50.ReadOnly = True
        GridViewTextBoxColumn50.Width = 80
        GridViewTextBoxColumn51.FieldName = "VR_QTYVAR"
        GridViewTextBoxColumn51.HeaderText = "Qty Variance"
        GridViewTextBoxColumn51.Name = "VR_QTYVAR"
        GridViewTextBoxColumn51.ReadOnly = True
        GridViewTextBoxColumn51.Width = 80
        GridViewDecimalColumn1.DecimalPlaces = 2
        GridViewDecimalColumn1.FieldName = "VR_PM_CURRENTCOSTPRICE"
        GridViewDecimalColumn1.HeaderText = "Cost Price"
        GridViewDecimalColumn1.Name = "VR_PM_CURRENTCOSTPRICE"
        GridViewDecimalColumn1.ReadOnly = True
        GridViewDecimalColumn1.Width = 90
        GridViewDecimalColumn2.DecimalPlaces = 2
        GridViewDecimalColumn2.FieldName = "VR_COSTVAR"
        GridViewDecimalColumn2.HeaderText = "Cost Variance"
        GridViewDecimalColumn2.Name = "VR_COSTVAR"
        GridViewDecimalColumn2.ReadOnly = True
        GridViewDecimalColumn2.Width = 100
        GridViewTextBoxColumn52.FieldName = "VR_ID"
        GridViewTextBoxColumn52.HeaderText = "ID"
        GridViewTextBoxColumn52.IsVisible = False
        GridViewTextBoxColumn52.Name = "VR_ID"
        GridViewTextBoxColumn52.ReadOnly = True
        GridViewTextBoxColumn52.Width = 100
        Me.grdVariance.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn47, GridViewTextBoxColumn48, GridViewTextBoxColumn49, GridViewTextBoxColumn50, GridViewTextBoxColumn51, GridViewDecimalColumn1, GridViewDecimalColumn2, GridViewTextBoxColumn52})
        Me.grdVariance.DataSource = Me.VARIANCEBindingSource
        Me.grdVariance.Name = "grdVariance"
        Me.grdVariance.ReadOnly = True
        Me.grdVariance.Size = New System.Drawing.Size(888, 612)
        Me.grdVariance.TabIndex = 0
        '
        'SplitPanel9
        '
        Me.SplitPanel9.Controls.Add(Me.btnVarLoad)
        Me.SplitPanel9.Controls.Add(Me.btnVarClear)
        Me.SplitPanel9.Controls.Add(Me.btnVarExport)
        Me.SplitPanel9.Controls.Add(Me.btnGroup)
        Me.SplitPanel9.Controls.Add(Me.btnExpand)
        Me.SplitPanel9.Controls.Add(Me.RadLabel13)
        Me.SplitPanel9.Controls.Add(Me.txtUnitTot)
        Me.SplitPanel9.Controls.Add(Me.RadLabel17)
        Me.SplitPanel9.Controls.Add(Me.txtCostTot)
        Me.SplitPanel9.Location = New System.Drawing.Point(0, 616)
        Me.SplitPanel9.Name = "SplitPanel9"
        Me.SplitPanel9.Size = New System.Drawing.Size(888, 40)
        Me.SplitPanel9.SizeInfo.AbsoluteSize = New System.Drawing.Size(888, 40)
        Me.SplitPanel9.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Absolute
        Me.SplitPanel9.TabIndex = 1
        '
        'btnVarLoad
        '
        Me.btnVarLoad.Location = New System.Drawing.Point(8, 8)
        Me.btnVarLoad.Name = "btnVarLoad"
        Me.btnVarLoad.Size = New System.Drawing.Size(80, 24)
        Me.btnVarLoad.TabIndex = 1
        Me.btnVarLoad.Text = "Load"
        '
        'btnVarClear
        '
        Me.btnVarClear.Location = New System.Drawing.Point(94, 8)
        Me.btnVarClear.Name = "btnVarClear"
        Me.btnVarClear.Size = New System.Drawing.Size(80, 24)
        Me.btnVarClear.TabIndex = 2
        Me.btnVarClear.Text = "Clear"
        '
        'btnVarExport
        '
        Me.btnVarExport.Location = New System.Drawing.Point(180, 8)
        Me.btnVarExport.Name = "btnVarExport"
        Me.btnVarExport.Size = New System.Drawing.Size(80, 24)
        Me.btnVarExport.TabIndex = 3
        Me.btnVarExport.Text = "Export"
        '
        'btnGroup
        '
        Me.btnGroup.Location = New System.Drawing.Point(266, 8)
        Me.btnGroup.Name = "btnGroup"
        Me.btnGroup.Size = New System.Drawing.Size(80, 24)
        Me.btnGroup.TabIndex = 4
        Me.btnGroup.Text = "Group"
        '
        'btnExpand
        '
        Me.btnExpand.Location = New System.Drawing.Point(352, 8)
        Me.btnExpand.Name = "btnExpand"
        Me.btnExpand.Size = New System.Drawing.Size(80, 24)
        Me.btnExpand.TabIndex = 5
        Me.btnExpand.Text = "Expand"
        '
        'RadLabel13
        '
        Me.RadLabel13.Location = New System.Drawing.Point(450, 11)
        Me.RadLabel13.Name = "RadLabel13"
        Me.RadLabel13.Size = New System.Drawing.Size(65, 18)
        Me.RadLabel13.Text = "Unit total:"
        '
        'txtUnitTot
        '
        Me.txtUnitTot.Location = New System.Drawing.Point(520, 8)
        Me.txtUnitTot.Multiline = False
        Me.txtUnitTot.Name = "txtUnitTot"
        Me.txtUnitTot.ReadOnly = True
        Me.txtUnitTot.Size = New System.Drawing.Size(110, 24)
        Me.txtUnitTot.TabIndex = 6
        Me.txtUnitTot.Text = ""
        '
        'RadLabel17
        '
        Me.RadLabel17.Location = New System.Drawing.Point(645, 11)
        Me.RadLabel17.Name = "RadLabel17"
        Me.RadLabel17.Size = New System.Drawing.Size(65, 18)
        Me.RadLabel17.Text = "Cost total:"
        '
        'txtCostTot
        '
        Me.txtCostTot.Location = New System.Drawing.Point(715, 8)
        Me.txtCostTot.Multiline = False
        Me.txtCostTot.Name = "txtCostTot"
        Me.txtCostTot.ReadOnly = True
        Me.txtCostTot.Size = New System.Drawing.Size(150, 24)
        Me.txtCostTot.TabIndex = 7
        Me.txtCostTot.Text = ""
        '
        'ObdeRaMainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1200, 760)
        Me.Controls.Add(Me.dockMain)
        Me.Controls.Add(Me.RadStatusStrip1)
        Me.Controls.Add(Me.RadMenu1)
        Me.Controls.Add(Me.RadTitleBar1)
        Me.Name = "ObdeRaMainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ObdeRa"
        CType(Me.DSObdeRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHOPDETAILSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STAFFTIMEBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SAVESTATEBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOHBEFOREBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOHAFTERBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.STCODEBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BINSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZONESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FINALBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SALESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VARIANCEBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitPanel9.ResumeLayout(False)
        Me.SplitPanel7.ResumeLayout(False)
        Me.RadSplitContainer5.ResumeLayout(False)
        Me.docVar.ResumeLayout(False)
        Me.pgeVariance.ResumeLayout(False)
        Me.pgeApproval.ResumeLayout(False)
        Me.pgevwReports.ResumeLayout(False)
        Me.docReports.ResumeLayout(False)
        Me.docFinal.ResumeLayout(False)
        Me.SplitPanel13.ResumeLayout(False)
        Me.SplitPanel14.ResumeLayout(False)
        Me.RadSplitContainer9.ResumeLayout(False)
        Me.SplitPanel12.ResumeLayout(False)
        Me.SplitPanel11.ResumeLayout(False)
        Me.RadSplitContainer7.ResumeLayout(False)
        Me.docSOH.ResumeLayout(False)
        Me.docShopDetails.ResumeLayout(False)
        Me.SplitPanel10.ResumeLayout(False)
        Me.SplitPanel8.ResumeLayout(False)
        Me.RadSplitContainer8.ResumeLayout(False)
        Me.docPreCount.ResumeLayout(False)
        Me.DocumentTabStrip1.ResumeLayout(False)
        Me.docconMain.ResumeLayout(False)
        Me.SplitPanel6.ResumeLayout(False)
        Me.SplitPanel2.ResumeLayout(False)
        Me.SplitPanel5.ResumeLayout(False)
        Me.RadSplitContainer4.ResumeLayout(False)
        Me.toolSummary.ResumeLayout(False)
        Me.ToolTabStrip2.ResumeLayout(False)
        Me.SplitPanel4.ResumeLayout(False)
        Me.SplitPanel1.ResumeLayout(False)
        Me.SplitPanel3.ResumeLayout(False)
        Me.RadSplitContainer3.ResumeLayout(False)
        Me.toolShopDetails.ResumeLayout(False)
        Me.ToolTabStrip3.ResumeLayout(False)
        Me.RadSplitContainer2.ResumeLayout(False)
        Me.RadSplitContainer1.ResumeLayout(False)
        Me.dockMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
