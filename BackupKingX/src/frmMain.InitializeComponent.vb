Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MainMenu()
        Me.mnuAction = New System.Windows.Forms.MenuItem()
        Me.mnuQuickNewItemWizard = New System.Windows.Forms.MenuItem()
        Me.mnuConfigOneButtonBackup = New System.Windows.Forms.MenuItem()
        Me.mnuAddInCommonUseProject = New System.Windows.Forms.MenuItem()
        Me.mnuInCommonUseProjectOutlook = New System.Windows.Forms.MenuItem()
        Me.mnuInCommonUseProjectOutlookExpress = New System.Windows.Forms.MenuItem()
        Me.mnuInCommonUseProjectMyFavorite = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.mnuNewItem = New System.Windows.Forms.MenuItem()
        Me.mnuDeleteItem = New System.Windows.Forms.MenuItem()
        Me.mnuCloneItem = New System.Windows.Forms.MenuItem()
        Me.mnuDeleteAllItem = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.mnuStartAction = New System.Windows.Forms.MenuItem()
        Me.mnuPauseAction = New System.Windows.Forms.MenuItem()
        Me.mnuStopAction = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.mnuStartAllAction = New System.Windows.Forms.MenuItem()
        Me.mnuStopAllAction = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.mnuDeleteDestination = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.mnuSaveAllData = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.mnuMinimize = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.mnuEdit = New System.Windows.Forms.MenuItem()
        Me.mnuItemContent = New System.Windows.Forms.MenuItem()
        Me.mnuView = New System.Windows.Forms.MenuItem()
        Me.mnuLsvLarge = New System.Windows.Forms.MenuItem()
        Me.mnuLsvDetail = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.mnuLvMainStyle = New System.Windows.Forms.MenuItem()
        Me.mnuLvMainFont = New System.Windows.Forms.MenuItem()
        Me.mnuLvMainForeColor = New System.Windows.Forms.MenuItem()
        Me.mnuLvMainBackColor = New System.Windows.Forms.MenuItem()
        Me.mnuSpecial = New System.Windows.Forms.MenuItem()
        Me.mnuExecuteRestoreCommandTemporarily = New System.Windows.Forms.MenuItem()
        Me.mnuSetting = New System.Windows.Forms.MenuItem()
        Me.mnuLanguage = New System.Windows.Forms.MenuItem()
        Me.mnuEnglish = New System.Windows.Forms.MenuItem()
        Me.mnuTraditionalChinese = New System.Windows.Forms.MenuItem()
        Me.mnuSimpleChinese = New System.Windows.Forms.MenuItem()
        Me.mnuJapanese = New System.Windows.Forms.MenuItem()
        Me.mnuSaveDataInTime = New System.Windows.Forms.MenuItem()
        Me.mnuSysIcon = New System.Windows.Forms.MenuItem()
        Me.mnuEnableHotKey = New System.Windows.Forms.MenuItem()
        Me.mnuUseCheckBox = New System.Windows.Forms.MenuItem()
        Me.mnuShowProgressWhenBackuping = New System.Windows.Forms.MenuItem()
        Me.mnuEnableToolTip = New System.Windows.Forms.MenuItem()
        Me.mnuOptions = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuResetProgramSettings = New System.Windows.Forms.MenuItem()
        Me.mnuRegistry = New System.Windows.Forms.MenuItem()
        Me.mnuBackupUserFolderPath = New System.Windows.Forms.MenuItem()
        Me.mnuRestoreUserFolderPath = New System.Windows.Forms.MenuItem()
        Me.mnuSetUserFolderPath = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.mnuImportSomeFolderRegistry = New System.Windows.Forms.MenuItem()
        Me.mnuOpenRegedit = New System.Windows.Forms.MenuItem()
        Me.mnuSoftwareRegistryInfo = New System.Windows.Forms.MenuItem()
        Me.MenuItem21 = New System.Windows.Forms.MenuItem()
        Me.mnuBackupProgramSettings = New System.Windows.Forms.MenuItem()
        Me.mnuRestoreProgramSettings = New System.Windows.Forms.MenuItem()
        Me.MenuItem25 = New System.Windows.Forms.MenuItem()
        Me.mnuRegistryBackup = New System.Windows.Forms.MenuItem()
        Me.mnuNewRegItem = New System.Windows.Forms.MenuItem()
        Me.mnuDeleteRegItem = New System.Windows.Forms.MenuItem()
        Me.MenuItem29 = New System.Windows.Forms.MenuItem()
        Me.mnuBackupAllRegItem = New System.Windows.Forms.MenuItem()
        Me.mnuDeleteAllRegItem = New System.Windows.Forms.MenuItem()
        Me.MenuItem32 = New System.Windows.Forms.MenuItem()
        Me.mnuRegItemStart = New System.Windows.Forms.MenuItem()
        Me.mnuDefaultRegItem = New System.Windows.Forms.MenuItem()
        Me.MenuItem35 = New System.Windows.Forms.MenuItem()
        Me.MenuItem36 = New System.Windows.Forms.MenuItem()
        Me.MenuItem37 = New System.Windows.Forms.MenuItem()
        Me.MenuItem38 = New System.Windows.Forms.MenuItem()
        Me.MenuItem39 = New System.Windows.Forms.MenuItem()
        Me.MenuItem40 = New System.Windows.Forms.MenuItem()
        Me.MenuItem41 = New System.Windows.Forms.MenuItem()
        Me.MenuItem42 = New System.Windows.Forms.MenuItem()
        Me.MenuItem43 = New System.Windows.Forms.MenuItem()
        Me.MenuItem44 = New System.Windows.Forms.MenuItem()
        Me.MenuItem45 = New System.Windows.Forms.MenuItem()
        Me.MenuItem46 = New System.Windows.Forms.MenuItem()
        Me.MenuItem47 = New System.Windows.Forms.MenuItem()
        Me.MenuItem48 = New System.Windows.Forms.MenuItem()
        Me.MenuItem49 = New System.Windows.Forms.MenuItem()
        Me.MenuItem50 = New System.Windows.Forms.MenuItem()
        Me.MenuItem51 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.mnuMonitorAutoExecuteProgram = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.mnuHelpContent = New System.Windows.Forms.MenuItem()
        Me.mnuVersion = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.mnuBugReport = New System.Windows.Forms.MenuItem()
        Me.mnuHomepage = New System.Windows.Forms.MenuItem()
        Me.mnuMotoHome = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.mnuAboutBackupKingX = New System.Windows.Forms.MenuItem()
        Me.mnuAboutDranoMex = New System.Windows.Forms.MenuItem()
        Me.mnuTest = New System.Windows.Forms.MenuItem()
        Me.cmnuLanguage = New System.Windows.Forms.ContextMenu()
        Me.cmnuEnglish = New System.Windows.Forms.MenuItem()
        Me.cmnuTraditionalChinese = New System.Windows.Forms.MenuItem()
        Me.cmnuSimpleChinese = New System.Windows.Forms.MenuItem()
        Me.cmnuJapanese = New System.Windows.Forms.MenuItem()
        Me.cmnuLvMain = New System.Windows.Forms.ContextMenu()
        Me.cmnuListView = New System.Windows.Forms.MenuItem()
        Me.cmnuLsvLarge = New System.Windows.Forms.MenuItem()
        Me.cmnuLsvDetail = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.cmnuNewItem = New System.Windows.Forms.MenuItem()
        Me.cmnuDeleteItem = New System.Windows.Forms.MenuItem()
        Me.cmnuCloneItem = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.cmnuStartAction = New System.Windows.Forms.MenuItem()
        Me.cmnuPauseAction = New System.Windows.Forms.MenuItem()
        Me.cmnuStopAction = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.cmnuItemContent = New System.Windows.Forms.MenuItem()
        Me.cmnuActionType = New System.Windows.Forms.MenuItem()
        Me.cmnuActionTypeBackup = New System.Windows.Forms.MenuItem()
        Me.cmnuActionTypeRestore = New System.Windows.Forms.MenuItem()
        Me.cmnuActionTypeSynchronize = New System.Windows.Forms.MenuItem()
        Me.cmnuActionTypeAutoAdjust = New System.Windows.Forms.MenuItem()
        Me.cmnuClearLog = New System.Windows.Forms.MenuItem()
        Me.cmnuSaveLog = New System.Windows.Forms.MenuItem()
        Me.cmnuShowMain = New System.Windows.Forms.MenuItem()
        Me.cmnuHideMain = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.cmnuExit = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.cmnuShowProgressBar = New System.Windows.Forms.MenuItem()
        Me.cmnuRtbLog = New System.Windows.Forms.ContextMenu()
        Me.ilMain = New System.Windows.Forms.ImageList(Me.components)
        Me.ttMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.lvMain = New GalroRo.MListViewEx(Me.components)
        Me.chName = New System.Windows.Forms.ColumnHeader()
        Me.chSource = New System.Windows.Forms.ColumnHeader()
        Me.chDestination = New System.Windows.Forms.ColumnHeader()
        Me.chProgressBar = New System.Windows.Forms.ColumnHeader()
        Me.chActionType = New System.Windows.Forms.ColumnHeader()
        Me.chLastTime = New System.Windows.Forms.ColumnHeader()
        Me.chNextTime = New System.Windows.Forms.ColumnHeader()
        Me.ilLvMain = New System.Windows.Forms.ImageList(Me.components)
        Me.pDefault = New System.Windows.Forms.Panel()
        Me.pbProgress = New System.Windows.Forms.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pLanguage = New System.Windows.Forms.Panel()
        Me.lvLanguage = New System.Windows.Forms.ListView()
        Me.cmdSetLanguage = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdOneButtonBackup = New System.Windows.Forms.Button()
        Me.cmdViewRestore = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdViewBackup = New System.Windows.Forms.Button()
        Me.cmdViewSynchronize = New System.Windows.Forms.Button()
        Me.cmdLanguage = New System.Windows.Forms.Button()
        Me.cmdMyFavoriteBackup = New System.Windows.Forms.Button()
        Me.cmdMailBackup = New System.Windows.Forms.Button()
        Me.cmdCreate = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.lblNowPage = New System.Windows.Forms.Label()
        Me.tbMain = New System.Windows.Forms.ToolBar()
        Me.tbbQuickNewItem = New System.Windows.Forms.ToolBarButton()
        Me.tbbNewItem = New System.Windows.Forms.ToolBarButton()
        Me.tbbDeleteItem = New System.Windows.Forms.ToolBarButton()
        Me.tbbCloneItem = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.tbbNewRegItem = New System.Windows.Forms.ToolBarButton()
        Me.tbbDeleteRegItem = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.tbbLanguage = New System.Windows.Forms.ToolBarButton()
        Me.tbbOptions = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.tbbMailToMe = New System.Windows.Forms.ToolBarButton()
        Me.tbbHelp = New System.Windows.Forms.ToolBarButton()
        Me.ilTbMain = New System.Windows.Forms.ImageList(Me.components)
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.sbMain = New System.Windows.Forms.StatusBar()
        Me.sbpAction = New System.Windows.Forms.StatusBarPanel()
        Me.sbpMsg = New System.Windows.Forms.StatusBarPanel()
        Me.picProgress = New System.Windows.Forms.PictureBox()
        Me.pMailBackup = New System.Windows.Forms.Panel()
        Me.lvMailBackup = New System.Windows.Forms.ListView()
        Me.cmdSetMailBackup = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdDefault = New System.Windows.Forms.Button()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdPause = New System.Windows.Forms.Button()
        Me.cmdStop = New System.Windows.Forms.Button()
        Me.cmnuNTI = New System.Windows.Forms.ContextMenu()
        Me.tmrRegItem = New System.Windows.Forms.Timer(Me.components)
        Me.tmrProtectRun = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUsbDisk = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUninstall = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBackupManage = New System.Windows.Forms.Timer(Me.components)
        Me.pDefault.SuspendLayout()
        Me.pLanguage.SuspendLayout()
        CType(Me.sbpAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pMailBackup.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAction, Me.mnuEdit, Me.mnuView, Me.mnuSpecial, Me.mnuSetting, Me.mnuRegistry, Me.mnuHelp})
        Me.mnuMain.RightToLeft = CType(resources.GetObject("mnuMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'mnuAction
        '
        Me.mnuAction.Enabled = CType(resources.GetObject("mnuAction.Enabled"), Boolean)
        Me.mnuAction.Index = 0
        Me.mnuAction.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuQuickNewItemWizard, Me.mnuConfigOneButtonBackup, Me.mnuAddInCommonUseProject, Me.MenuItem16, Me.mnuNewItem, Me.mnuDeleteItem, Me.mnuCloneItem, Me.mnuDeleteAllItem, Me.MenuItem9, Me.mnuStartAction, Me.mnuPauseAction, Me.mnuStopAction, Me.MenuItem5, Me.mnuStartAllAction, Me.mnuStopAllAction, Me.MenuItem11, Me.mnuDeleteDestination, Me.MenuItem6, Me.mnuSaveAllData, Me.MenuItem7, Me.mnuMinimize, Me.mnuExit})
        Me.mnuAction.Shortcut = CType(resources.GetObject("mnuAction.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuAction.ShowShortcut = CType(resources.GetObject("mnuAction.ShowShortcut"), Boolean)
        Me.mnuAction.Text = resources.GetString("mnuAction.Text")
        Me.mnuAction.Visible = CType(resources.GetObject("mnuAction.Visible"), Boolean)
        '
        'mnuQuickNewItemWizard
        '
        Me.mnuQuickNewItemWizard.DefaultItem = True
        Me.mnuQuickNewItemWizard.Enabled = CType(resources.GetObject("mnuQuickNewItemWizard.Enabled"), Boolean)
        Me.mnuQuickNewItemWizard.Index = 0
        Me.mnuQuickNewItemWizard.Shortcut = CType(resources.GetObject("mnuQuickNewItemWizard.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuQuickNewItemWizard.ShowShortcut = CType(resources.GetObject("mnuQuickNewItemWizard.ShowShortcut"), Boolean)
        Me.mnuQuickNewItemWizard.Text = resources.GetString("mnuQuickNewItemWizard.Text")
        Me.mnuQuickNewItemWizard.Visible = CType(resources.GetObject("mnuQuickNewItemWizard.Visible"), Boolean)
        '
        'mnuConfigOneButtonBackup
        '
        Me.mnuConfigOneButtonBackup.Enabled = CType(resources.GetObject("mnuConfigOneButtonBackup.Enabled"), Boolean)
        Me.mnuConfigOneButtonBackup.Index = 1
        Me.mnuConfigOneButtonBackup.Shortcut = CType(resources.GetObject("mnuConfigOneButtonBackup.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuConfigOneButtonBackup.ShowShortcut = CType(resources.GetObject("mnuConfigOneButtonBackup.ShowShortcut"), Boolean)
        Me.mnuConfigOneButtonBackup.Text = resources.GetString("mnuConfigOneButtonBackup.Text")
        Me.mnuConfigOneButtonBackup.Visible = CType(resources.GetObject("mnuConfigOneButtonBackup.Visible"), Boolean)
        '
        'mnuAddInCommonUseProject
        '
        Me.mnuAddInCommonUseProject.Enabled = CType(resources.GetObject("mnuAddInCommonUseProject.Enabled"), Boolean)
        Me.mnuAddInCommonUseProject.Index = 2
        Me.mnuAddInCommonUseProject.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuInCommonUseProjectOutlook, Me.mnuInCommonUseProjectOutlookExpress, Me.mnuInCommonUseProjectMyFavorite})
        Me.mnuAddInCommonUseProject.Shortcut = CType(resources.GetObject("mnuAddInCommonUseProject.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuAddInCommonUseProject.ShowShortcut = CType(resources.GetObject("mnuAddInCommonUseProject.ShowShortcut"), Boolean)
        Me.mnuAddInCommonUseProject.Text = resources.GetString("mnuAddInCommonUseProject.Text")
        Me.mnuAddInCommonUseProject.Visible = CType(resources.GetObject("mnuAddInCommonUseProject.Visible"), Boolean)
        '
        'mnuInCommonUseProjectOutlook
        '
        Me.mnuInCommonUseProjectOutlook.Enabled = CType(resources.GetObject("mnuInCommonUseProjectOutlook.Enabled"), Boolean)
        Me.mnuInCommonUseProjectOutlook.Index = 0
        Me.mnuInCommonUseProjectOutlook.Shortcut = CType(resources.GetObject("mnuInCommonUseProjectOutlook.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuInCommonUseProjectOutlook.ShowShortcut = CType(resources.GetObject("mnuInCommonUseProjectOutlook.ShowShortcut"), Boolean)
        Me.mnuInCommonUseProjectOutlook.Text = resources.GetString("mnuInCommonUseProjectOutlook.Text")
        Me.mnuInCommonUseProjectOutlook.Visible = CType(resources.GetObject("mnuInCommonUseProjectOutlook.Visible"), Boolean)
        '
        'mnuInCommonUseProjectOutlookExpress
        '
        Me.mnuInCommonUseProjectOutlookExpress.Enabled = CType(resources.GetObject("mnuInCommonUseProjectOutlookExpress.Enabled"), Boolean)
        Me.mnuInCommonUseProjectOutlookExpress.Index = 1
        Me.mnuInCommonUseProjectOutlookExpress.Shortcut = CType(resources.GetObject("mnuInCommonUseProjectOutlookExpress.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuInCommonUseProjectOutlookExpress.ShowShortcut = CType(resources.GetObject("mnuInCommonUseProjectOutlookExpress.ShowShortcut"), Boolean)
        Me.mnuInCommonUseProjectOutlookExpress.Text = resources.GetString("mnuInCommonUseProjectOutlookExpress.Text")
        Me.mnuInCommonUseProjectOutlookExpress.Visible = CType(resources.GetObject("mnuInCommonUseProjectOutlookExpress.Visible"), Boolean)
        '
        'mnuInCommonUseProjectMyFavorite
        '
        Me.mnuInCommonUseProjectMyFavorite.Enabled = CType(resources.GetObject("mnuInCommonUseProjectMyFavorite.Enabled"), Boolean)
        Me.mnuInCommonUseProjectMyFavorite.Index = 2
        Me.mnuInCommonUseProjectMyFavorite.Shortcut = CType(resources.GetObject("mnuInCommonUseProjectMyFavorite.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuInCommonUseProjectMyFavorite.ShowShortcut = CType(resources.GetObject("mnuInCommonUseProjectMyFavorite.ShowShortcut"), Boolean)
        Me.mnuInCommonUseProjectMyFavorite.Text = resources.GetString("mnuInCommonUseProjectMyFavorite.Text")
        Me.mnuInCommonUseProjectMyFavorite.Visible = CType(resources.GetObject("mnuInCommonUseProjectMyFavorite.Visible"), Boolean)
        '
        'MenuItem16
        '
        Me.MenuItem16.Enabled = CType(resources.GetObject("MenuItem16.Enabled"), Boolean)
        Me.MenuItem16.Index = 3
        Me.MenuItem16.Shortcut = CType(resources.GetObject("MenuItem16.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem16.ShowShortcut = CType(resources.GetObject("MenuItem16.ShowShortcut"), Boolean)
        Me.MenuItem16.Text = resources.GetString("MenuItem16.Text")
        Me.MenuItem16.Visible = CType(resources.GetObject("MenuItem16.Visible"), Boolean)
        '
        'mnuNewItem
        '
        Me.mnuNewItem.Enabled = CType(resources.GetObject("mnuNewItem.Enabled"), Boolean)
        Me.mnuNewItem.Index = 4
        Me.mnuNewItem.Shortcut = CType(resources.GetObject("mnuNewItem.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuNewItem.ShowShortcut = CType(resources.GetObject("mnuNewItem.ShowShortcut"), Boolean)
        Me.mnuNewItem.Text = resources.GetString("mnuNewItem.Text")
        Me.mnuNewItem.Visible = CType(resources.GetObject("mnuNewItem.Visible"), Boolean)
        '
        'mnuDeleteItem
        '
        Me.mnuDeleteItem.Enabled = CType(resources.GetObject("mnuDeleteItem.Enabled"), Boolean)
        Me.mnuDeleteItem.Index = 5
        Me.mnuDeleteItem.Shortcut = CType(resources.GetObject("mnuDeleteItem.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuDeleteItem.ShowShortcut = CType(resources.GetObject("mnuDeleteItem.ShowShortcut"), Boolean)
        Me.mnuDeleteItem.Text = resources.GetString("mnuDeleteItem.Text")
        Me.mnuDeleteItem.Visible = CType(resources.GetObject("mnuDeleteItem.Visible"), Boolean)
        '
        'mnuCloneItem
        '
        Me.mnuCloneItem.Enabled = CType(resources.GetObject("mnuCloneItem.Enabled"), Boolean)
        Me.mnuCloneItem.Index = 6
        Me.mnuCloneItem.Shortcut = CType(resources.GetObject("mnuCloneItem.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuCloneItem.ShowShortcut = CType(resources.GetObject("mnuCloneItem.ShowShortcut"), Boolean)
        Me.mnuCloneItem.Text = resources.GetString("mnuCloneItem.Text")
        Me.mnuCloneItem.Visible = CType(resources.GetObject("mnuCloneItem.Visible"), Boolean)
        '
        'mnuDeleteAllItem
        '
        Me.mnuDeleteAllItem.Enabled = CType(resources.GetObject("mnuDeleteAllItem.Enabled"), Boolean)
        Me.mnuDeleteAllItem.Index = 7
        Me.mnuDeleteAllItem.Shortcut = CType(resources.GetObject("mnuDeleteAllItem.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuDeleteAllItem.ShowShortcut = CType(resources.GetObject("mnuDeleteAllItem.ShowShortcut"), Boolean)
        Me.mnuDeleteAllItem.Text = resources.GetString("mnuDeleteAllItem.Text")
        Me.mnuDeleteAllItem.Visible = CType(resources.GetObject("mnuDeleteAllItem.Visible"), Boolean)
        '
        'MenuItem9
        '
        Me.MenuItem9.Enabled = CType(resources.GetObject("MenuItem9.Enabled"), Boolean)
        Me.MenuItem9.Index = 8
        Me.MenuItem9.Shortcut = CType(resources.GetObject("MenuItem9.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem9.ShowShortcut = CType(resources.GetObject("MenuItem9.ShowShortcut"), Boolean)
        Me.MenuItem9.Text = resources.GetString("MenuItem9.Text")
        Me.MenuItem9.Visible = CType(resources.GetObject("MenuItem9.Visible"), Boolean)
        '
        'mnuStartAction
        '
        Me.mnuStartAction.Enabled = CType(resources.GetObject("mnuStartAction.Enabled"), Boolean)
        Me.mnuStartAction.Index = 9
        Me.mnuStartAction.Shortcut = CType(resources.GetObject("mnuStartAction.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuStartAction.ShowShortcut = CType(resources.GetObject("mnuStartAction.ShowShortcut"), Boolean)
        Me.mnuStartAction.Text = resources.GetString("mnuStartAction.Text")
        Me.mnuStartAction.Visible = CType(resources.GetObject("mnuStartAction.Visible"), Boolean)
        '
        'mnuPauseAction
        '
        Me.mnuPauseAction.Enabled = CType(resources.GetObject("mnuPauseAction.Enabled"), Boolean)
        Me.mnuPauseAction.Index = 10
        Me.mnuPauseAction.Shortcut = CType(resources.GetObject("mnuPauseAction.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPauseAction.ShowShortcut = CType(resources.GetObject("mnuPauseAction.ShowShortcut"), Boolean)
        Me.mnuPauseAction.Text = resources.GetString("mnuPauseAction.Text")
        Me.mnuPauseAction.Visible = CType(resources.GetObject("mnuPauseAction.Visible"), Boolean)
        '
        'mnuStopAction
        '
        Me.mnuStopAction.Enabled = CType(resources.GetObject("mnuStopAction.Enabled"), Boolean)
        Me.mnuStopAction.Index = 11
        Me.mnuStopAction.Shortcut = CType(resources.GetObject("mnuStopAction.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuStopAction.ShowShortcut = CType(resources.GetObject("mnuStopAction.ShowShortcut"), Boolean)
        Me.mnuStopAction.Text = resources.GetString("mnuStopAction.Text")
        Me.mnuStopAction.Visible = CType(resources.GetObject("mnuStopAction.Visible"), Boolean)
        '
        'MenuItem5
        '
        Me.MenuItem5.Enabled = CType(resources.GetObject("MenuItem5.Enabled"), Boolean)
        Me.MenuItem5.Index = 12
        Me.MenuItem5.Shortcut = CType(resources.GetObject("MenuItem5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem5.ShowShortcut = CType(resources.GetObject("MenuItem5.ShowShortcut"), Boolean)
        Me.MenuItem5.Text = resources.GetString("MenuItem5.Text")
        Me.MenuItem5.Visible = CType(resources.GetObject("MenuItem5.Visible"), Boolean)
        '
        'mnuStartAllAction
        '
        Me.mnuStartAllAction.Enabled = CType(resources.GetObject("mnuStartAllAction.Enabled"), Boolean)
        Me.mnuStartAllAction.Index = 13
        Me.mnuStartAllAction.Shortcut = CType(resources.GetObject("mnuStartAllAction.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuStartAllAction.ShowShortcut = CType(resources.GetObject("mnuStartAllAction.ShowShortcut"), Boolean)
        Me.mnuStartAllAction.Text = resources.GetString("mnuStartAllAction.Text")
        Me.mnuStartAllAction.Visible = CType(resources.GetObject("mnuStartAllAction.Visible"), Boolean)
        '
        'mnuStopAllAction
        '
        Me.mnuStopAllAction.Enabled = CType(resources.GetObject("mnuStopAllAction.Enabled"), Boolean)
        Me.mnuStopAllAction.Index = 14
        Me.mnuStopAllAction.Shortcut = CType(resources.GetObject("mnuStopAllAction.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuStopAllAction.ShowShortcut = CType(resources.GetObject("mnuStopAllAction.ShowShortcut"), Boolean)
        Me.mnuStopAllAction.Text = resources.GetString("mnuStopAllAction.Text")
        Me.mnuStopAllAction.Visible = CType(resources.GetObject("mnuStopAllAction.Visible"), Boolean)
        '
        'MenuItem11
        '
        Me.MenuItem11.Enabled = CType(resources.GetObject("MenuItem11.Enabled"), Boolean)
        Me.MenuItem11.Index = 15
        Me.MenuItem11.Shortcut = CType(resources.GetObject("MenuItem11.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem11.ShowShortcut = CType(resources.GetObject("MenuItem11.ShowShortcut"), Boolean)
        Me.MenuItem11.Text = resources.GetString("MenuItem11.Text")
        Me.MenuItem11.Visible = CType(resources.GetObject("MenuItem11.Visible"), Boolean)
        '
        'mnuDeleteDestination
        '
        Me.mnuDeleteDestination.Enabled = CType(resources.GetObject("mnuDeleteDestination.Enabled"), Boolean)
        Me.mnuDeleteDestination.Index = 16
        Me.mnuDeleteDestination.Shortcut = CType(resources.GetObject("mnuDeleteDestination.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuDeleteDestination.ShowShortcut = CType(resources.GetObject("mnuDeleteDestination.ShowShortcut"), Boolean)
        Me.mnuDeleteDestination.Text = resources.GetString("mnuDeleteDestination.Text")
        Me.mnuDeleteDestination.Visible = CType(resources.GetObject("mnuDeleteDestination.Visible"), Boolean)
        '
        'MenuItem6
        '
        Me.MenuItem6.Enabled = CType(resources.GetObject("MenuItem6.Enabled"), Boolean)
        Me.MenuItem6.Index = 17
        Me.MenuItem6.Shortcut = CType(resources.GetObject("MenuItem6.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem6.ShowShortcut = CType(resources.GetObject("MenuItem6.ShowShortcut"), Boolean)
        Me.MenuItem6.Text = resources.GetString("MenuItem6.Text")
        Me.MenuItem6.Visible = CType(resources.GetObject("MenuItem6.Visible"), Boolean)
        '
        'mnuSaveAllData
        '
        Me.mnuSaveAllData.Enabled = CType(resources.GetObject("mnuSaveAllData.Enabled"), Boolean)
        Me.mnuSaveAllData.Index = 18
        Me.mnuSaveAllData.Shortcut = CType(resources.GetObject("mnuSaveAllData.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSaveAllData.ShowShortcut = CType(resources.GetObject("mnuSaveAllData.ShowShortcut"), Boolean)
        Me.mnuSaveAllData.Text = resources.GetString("mnuSaveAllData.Text")
        Me.mnuSaveAllData.Visible = CType(resources.GetObject("mnuSaveAllData.Visible"), Boolean)
        '
        'MenuItem7
        '
        Me.MenuItem7.Enabled = CType(resources.GetObject("MenuItem7.Enabled"), Boolean)
        Me.MenuItem7.Index = 19
        Me.MenuItem7.Shortcut = CType(resources.GetObject("MenuItem7.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem7.ShowShortcut = CType(resources.GetObject("MenuItem7.ShowShortcut"), Boolean)
        Me.MenuItem7.Text = resources.GetString("MenuItem7.Text")
        Me.MenuItem7.Visible = CType(resources.GetObject("MenuItem7.Visible"), Boolean)
        '
        'mnuMinimize
        '
        Me.mnuMinimize.Enabled = CType(resources.GetObject("mnuMinimize.Enabled"), Boolean)
        Me.mnuMinimize.Index = 20
        Me.mnuMinimize.Shortcut = CType(resources.GetObject("mnuMinimize.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuMinimize.ShowShortcut = CType(resources.GetObject("mnuMinimize.ShowShortcut"), Boolean)
        Me.mnuMinimize.Text = resources.GetString("mnuMinimize.Text")
        Me.mnuMinimize.Visible = CType(resources.GetObject("mnuMinimize.Visible"), Boolean)
        '
        'mnuExit
        '
        Me.mnuExit.Enabled = CType(resources.GetObject("mnuExit.Enabled"), Boolean)
        Me.mnuExit.Index = 21
        Me.mnuExit.Shortcut = CType(resources.GetObject("mnuExit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuExit.ShowShortcut = CType(resources.GetObject("mnuExit.ShowShortcut"), Boolean)
        Me.mnuExit.Text = resources.GetString("mnuExit.Text")
        Me.mnuExit.Visible = CType(resources.GetObject("mnuExit.Visible"), Boolean)
        '
        'mnuEdit
        '
        Me.mnuEdit.Enabled = CType(resources.GetObject("mnuEdit.Enabled"), Boolean)
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuItemContent})
        Me.mnuEdit.Shortcut = CType(resources.GetObject("mnuEdit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEdit.ShowShortcut = CType(resources.GetObject("mnuEdit.ShowShortcut"), Boolean)
        Me.mnuEdit.Text = resources.GetString("mnuEdit.Text")
        Me.mnuEdit.Visible = CType(resources.GetObject("mnuEdit.Visible"), Boolean)
        '
        'mnuItemContent
        '
        Me.mnuItemContent.DefaultItem = True
        Me.mnuItemContent.Enabled = CType(resources.GetObject("mnuItemContent.Enabled"), Boolean)
        Me.mnuItemContent.Index = 0
        Me.mnuItemContent.Shortcut = CType(resources.GetObject("mnuItemContent.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuItemContent.ShowShortcut = CType(resources.GetObject("mnuItemContent.ShowShortcut"), Boolean)
        Me.mnuItemContent.Text = resources.GetString("mnuItemContent.Text")
        Me.mnuItemContent.Visible = CType(resources.GetObject("mnuItemContent.Visible"), Boolean)
        '
        'mnuView
        '
        Me.mnuView.Enabled = CType(resources.GetObject("mnuView.Enabled"), Boolean)
        Me.mnuView.Index = 2
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLsvLarge, Me.mnuLsvDetail, Me.MenuItem3, Me.mnuLvMainStyle})
        Me.mnuView.Shortcut = CType(resources.GetObject("mnuView.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuView.ShowShortcut = CType(resources.GetObject("mnuView.ShowShortcut"), Boolean)
        Me.mnuView.Text = resources.GetString("mnuView.Text")
        Me.mnuView.Visible = CType(resources.GetObject("mnuView.Visible"), Boolean)
        '
        'mnuLsvLarge
        '
        Me.mnuLsvLarge.Enabled = CType(resources.GetObject("mnuLsvLarge.Enabled"), Boolean)
        Me.mnuLsvLarge.Index = 0
        Me.mnuLsvLarge.Shortcut = CType(resources.GetObject("mnuLsvLarge.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLsvLarge.ShowShortcut = CType(resources.GetObject("mnuLsvLarge.ShowShortcut"), Boolean)
        Me.mnuLsvLarge.Text = resources.GetString("mnuLsvLarge.Text")
        Me.mnuLsvLarge.Visible = CType(resources.GetObject("mnuLsvLarge.Visible"), Boolean)
        '
        'mnuLsvDetail
        '
        Me.mnuLsvDetail.Checked = True
        Me.mnuLsvDetail.Enabled = CType(resources.GetObject("mnuLsvDetail.Enabled"), Boolean)
        Me.mnuLsvDetail.Index = 1
        Me.mnuLsvDetail.Shortcut = CType(resources.GetObject("mnuLsvDetail.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLsvDetail.ShowShortcut = CType(resources.GetObject("mnuLsvDetail.ShowShortcut"), Boolean)
        Me.mnuLsvDetail.Text = resources.GetString("mnuLsvDetail.Text")
        Me.mnuLsvDetail.Visible = CType(resources.GetObject("mnuLsvDetail.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'mnuLvMainStyle
        '
        Me.mnuLvMainStyle.Enabled = CType(resources.GetObject("mnuLvMainStyle.Enabled"), Boolean)
        Me.mnuLvMainStyle.Index = 3
        Me.mnuLvMainStyle.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLvMainFont, Me.mnuLvMainForeColor, Me.mnuLvMainBackColor})
        Me.mnuLvMainStyle.Shortcut = CType(resources.GetObject("mnuLvMainStyle.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLvMainStyle.ShowShortcut = CType(resources.GetObject("mnuLvMainStyle.ShowShortcut"), Boolean)
        Me.mnuLvMainStyle.Text = resources.GetString("mnuLvMainStyle.Text")
        Me.mnuLvMainStyle.Visible = CType(resources.GetObject("mnuLvMainStyle.Visible"), Boolean)
        '
        'mnuLvMainFont
        '
        Me.mnuLvMainFont.Enabled = CType(resources.GetObject("mnuLvMainFont.Enabled"), Boolean)
        Me.mnuLvMainFont.Index = 0
        Me.mnuLvMainFont.Shortcut = CType(resources.GetObject("mnuLvMainFont.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLvMainFont.ShowShortcut = CType(resources.GetObject("mnuLvMainFont.ShowShortcut"), Boolean)
        Me.mnuLvMainFont.Text = resources.GetString("mnuLvMainFont.Text")
        Me.mnuLvMainFont.Visible = CType(resources.GetObject("mnuLvMainFont.Visible"), Boolean)
        '
        'mnuLvMainForeColor
        '
        Me.mnuLvMainForeColor.Enabled = CType(resources.GetObject("mnuLvMainForeColor.Enabled"), Boolean)
        Me.mnuLvMainForeColor.Index = 1
        Me.mnuLvMainForeColor.Shortcut = CType(resources.GetObject("mnuLvMainForeColor.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLvMainForeColor.ShowShortcut = CType(resources.GetObject("mnuLvMainForeColor.ShowShortcut"), Boolean)
        Me.mnuLvMainForeColor.Text = resources.GetString("mnuLvMainForeColor.Text")
        Me.mnuLvMainForeColor.Visible = CType(resources.GetObject("mnuLvMainForeColor.Visible"), Boolean)
        '
        'mnuLvMainBackColor
        '
        Me.mnuLvMainBackColor.Enabled = CType(resources.GetObject("mnuLvMainBackColor.Enabled"), Boolean)
        Me.mnuLvMainBackColor.Index = 2
        Me.mnuLvMainBackColor.Shortcut = CType(resources.GetObject("mnuLvMainBackColor.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLvMainBackColor.ShowShortcut = CType(resources.GetObject("mnuLvMainBackColor.ShowShortcut"), Boolean)
        Me.mnuLvMainBackColor.Text = resources.GetString("mnuLvMainBackColor.Text")
        Me.mnuLvMainBackColor.Visible = CType(resources.GetObject("mnuLvMainBackColor.Visible"), Boolean)
        '
        'mnuSpecial
        '
        Me.mnuSpecial.Enabled = CType(resources.GetObject("mnuSpecial.Enabled"), Boolean)
        Me.mnuSpecial.Index = 3
        Me.mnuSpecial.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExecuteRestoreCommandTemporarily})
        Me.mnuSpecial.Shortcut = CType(resources.GetObject("mnuSpecial.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSpecial.ShowShortcut = CType(resources.GetObject("mnuSpecial.ShowShortcut"), Boolean)
        Me.mnuSpecial.Text = resources.GetString("mnuSpecial.Text")
        Me.mnuSpecial.Visible = CType(resources.GetObject("mnuSpecial.Visible"), Boolean)
        '
        'mnuExecuteRestoreCommandTemporarily
        '
        Me.mnuExecuteRestoreCommandTemporarily.DefaultItem = True
        Me.mnuExecuteRestoreCommandTemporarily.Enabled = CType(resources.GetObject("mnuExecuteRestoreCommandTemporarily.Enabled"), Boolean)
        Me.mnuExecuteRestoreCommandTemporarily.Index = 0
        Me.mnuExecuteRestoreCommandTemporarily.Shortcut = CType(resources.GetObject("mnuExecuteRestoreCommandTemporarily.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuExecuteRestoreCommandTemporarily.ShowShortcut = CType(resources.GetObject("mnuExecuteRestoreCommandTemporarily.ShowShortcut"), Boolean)
        Me.mnuExecuteRestoreCommandTemporarily.Text = resources.GetString("mnuExecuteRestoreCommandTemporarily.Text")
        Me.mnuExecuteRestoreCommandTemporarily.Visible = CType(resources.GetObject("mnuExecuteRestoreCommandTemporarily.Visible"), Boolean)
        '
        'mnuSetting
        '
        Me.mnuSetting.Enabled = CType(resources.GetObject("mnuSetting.Enabled"), Boolean)
        Me.mnuSetting.Index = 4
        Me.mnuSetting.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLanguage, Me.mnuSaveDataInTime, Me.mnuSysIcon, Me.mnuEnableHotKey, Me.mnuUseCheckBox, Me.mnuShowProgressWhenBackuping, Me.mnuEnableToolTip, Me.mnuOptions, Me.MenuItem1, Me.mnuResetProgramSettings})
        Me.mnuSetting.Shortcut = CType(resources.GetObject("mnuSetting.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSetting.ShowShortcut = CType(resources.GetObject("mnuSetting.ShowShortcut"), Boolean)
        Me.mnuSetting.Text = resources.GetString("mnuSetting.Text")
        Me.mnuSetting.Visible = CType(resources.GetObject("mnuSetting.Visible"), Boolean)
        '
        'mnuLanguage
        '
        Me.mnuLanguage.Enabled = CType(resources.GetObject("mnuLanguage.Enabled"), Boolean)
        Me.mnuLanguage.Index = 0
        Me.mnuLanguage.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEnglish, Me.mnuTraditionalChinese, Me.mnuSimpleChinese, Me.mnuJapanese})
        Me.mnuLanguage.Shortcut = CType(resources.GetObject("mnuLanguage.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuLanguage.ShowShortcut = CType(resources.GetObject("mnuLanguage.ShowShortcut"), Boolean)
        Me.mnuLanguage.Text = resources.GetString("mnuLanguage.Text")
        Me.mnuLanguage.Visible = CType(resources.GetObject("mnuLanguage.Visible"), Boolean)
        '
        'mnuEnglish
        '
        Me.mnuEnglish.Enabled = CType(resources.GetObject("mnuEnglish.Enabled"), Boolean)
        Me.mnuEnglish.Index = 0
        Me.mnuEnglish.Shortcut = CType(resources.GetObject("mnuEnglish.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEnglish.ShowShortcut = CType(resources.GetObject("mnuEnglish.ShowShortcut"), Boolean)
        Me.mnuEnglish.Text = resources.GetString("mnuEnglish.Text")
        Me.mnuEnglish.Visible = CType(resources.GetObject("mnuEnglish.Visible"), Boolean)
        '
        'mnuTraditionalChinese
        '
        Me.mnuTraditionalChinese.Enabled = CType(resources.GetObject("mnuTraditionalChinese.Enabled"), Boolean)
        Me.mnuTraditionalChinese.Index = 1
        Me.mnuTraditionalChinese.Shortcut = CType(resources.GetObject("mnuTraditionalChinese.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuTraditionalChinese.ShowShortcut = CType(resources.GetObject("mnuTraditionalChinese.ShowShortcut"), Boolean)
        Me.mnuTraditionalChinese.Text = resources.GetString("mnuTraditionalChinese.Text")
        Me.mnuTraditionalChinese.Visible = CType(resources.GetObject("mnuTraditionalChinese.Visible"), Boolean)
        '
        'mnuSimpleChinese
        '
        Me.mnuSimpleChinese.Enabled = CType(resources.GetObject("mnuSimpleChinese.Enabled"), Boolean)
        Me.mnuSimpleChinese.Index = 2
        Me.mnuSimpleChinese.Shortcut = CType(resources.GetObject("mnuSimpleChinese.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSimpleChinese.ShowShortcut = CType(resources.GetObject("mnuSimpleChinese.ShowShortcut"), Boolean)
        Me.mnuSimpleChinese.Text = resources.GetString("mnuSimpleChinese.Text")
        Me.mnuSimpleChinese.Visible = CType(resources.GetObject("mnuSimpleChinese.Visible"), Boolean)
        '
        'mnuJapanese
        '
        Me.mnuJapanese.Enabled = CType(resources.GetObject("mnuJapanese.Enabled"), Boolean)
        Me.mnuJapanese.Index = 3
        Me.mnuJapanese.Shortcut = CType(resources.GetObject("mnuJapanese.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuJapanese.ShowShortcut = CType(resources.GetObject("mnuJapanese.ShowShortcut"), Boolean)
        Me.mnuJapanese.Text = resources.GetString("mnuJapanese.Text")
        Me.mnuJapanese.Visible = CType(resources.GetObject("mnuJapanese.Visible"), Boolean)
        '
        'mnuSaveDataInTime
        '
        Me.mnuSaveDataInTime.Checked = True
        Me.mnuSaveDataInTime.Enabled = CType(resources.GetObject("mnuSaveDataInTime.Enabled"), Boolean)
        Me.mnuSaveDataInTime.Index = 1
        Me.mnuSaveDataInTime.Shortcut = CType(resources.GetObject("mnuSaveDataInTime.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSaveDataInTime.ShowShortcut = CType(resources.GetObject("mnuSaveDataInTime.ShowShortcut"), Boolean)
        Me.mnuSaveDataInTime.Text = resources.GetString("mnuSaveDataInTime.Text")
        Me.mnuSaveDataInTime.Visible = CType(resources.GetObject("mnuSaveDataInTime.Visible"), Boolean)
        '
        'mnuSysIcon
        '
        Me.mnuSysIcon.Checked = True
        Me.mnuSysIcon.Enabled = CType(resources.GetObject("mnuSysIcon.Enabled"), Boolean)
        Me.mnuSysIcon.Index = 2
        Me.mnuSysIcon.Shortcut = CType(resources.GetObject("mnuSysIcon.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSysIcon.ShowShortcut = CType(resources.GetObject("mnuSysIcon.ShowShortcut"), Boolean)
        Me.mnuSysIcon.Text = resources.GetString("mnuSysIcon.Text")
        Me.mnuSysIcon.Visible = CType(resources.GetObject("mnuSysIcon.Visible"), Boolean)
        '
        'mnuEnableHotKey
        '
        Me.mnuEnableHotKey.Checked = True
        Me.mnuEnableHotKey.Enabled = CType(resources.GetObject("mnuEnableHotKey.Enabled"), Boolean)
        Me.mnuEnableHotKey.Index = 3
        Me.mnuEnableHotKey.Shortcut = CType(resources.GetObject("mnuEnableHotKey.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEnableHotKey.ShowShortcut = CType(resources.GetObject("mnuEnableHotKey.ShowShortcut"), Boolean)
        Me.mnuEnableHotKey.Text = resources.GetString("mnuEnableHotKey.Text")
        Me.mnuEnableHotKey.Visible = CType(resources.GetObject("mnuEnableHotKey.Visible"), Boolean)
        '
        'mnuUseCheckBox
        '
        Me.mnuUseCheckBox.Enabled = CType(resources.GetObject("mnuUseCheckBox.Enabled"), Boolean)
        Me.mnuUseCheckBox.Index = 4
        Me.mnuUseCheckBox.Shortcut = CType(resources.GetObject("mnuUseCheckBox.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuUseCheckBox.ShowShortcut = CType(resources.GetObject("mnuUseCheckBox.ShowShortcut"), Boolean)
        Me.mnuUseCheckBox.Text = resources.GetString("mnuUseCheckBox.Text")
        Me.mnuUseCheckBox.Visible = CType(resources.GetObject("mnuUseCheckBox.Visible"), Boolean)
        '
        'mnuShowProgressWhenBackuping
        '
        Me.mnuShowProgressWhenBackuping.Checked = True
        Me.mnuShowProgressWhenBackuping.Enabled = CType(resources.GetObject("mnuShowProgressWhenBackuping.Enabled"), Boolean)
        Me.mnuShowProgressWhenBackuping.Index = 5
        Me.mnuShowProgressWhenBackuping.Shortcut = CType(resources.GetObject("mnuShowProgressWhenBackuping.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuShowProgressWhenBackuping.ShowShortcut = CType(resources.GetObject("mnuShowProgressWhenBackuping.ShowShortcut"), Boolean)
        Me.mnuShowProgressWhenBackuping.Text = resources.GetString("mnuShowProgressWhenBackuping.Text")
        Me.mnuShowProgressWhenBackuping.Visible = CType(resources.GetObject("mnuShowProgressWhenBackuping.Visible"), Boolean)
        '
        'mnuEnableToolTip
        '
        Me.mnuEnableToolTip.Enabled = CType(resources.GetObject("mnuEnableToolTip.Enabled"), Boolean)
        Me.mnuEnableToolTip.Index = 6
        Me.mnuEnableToolTip.Shortcut = CType(resources.GetObject("mnuEnableToolTip.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEnableToolTip.ShowShortcut = CType(resources.GetObject("mnuEnableToolTip.ShowShortcut"), Boolean)
        Me.mnuEnableToolTip.Text = resources.GetString("mnuEnableToolTip.Text")
        Me.mnuEnableToolTip.Visible = CType(resources.GetObject("mnuEnableToolTip.Visible"), Boolean)
        '
        'mnuOptions
        '
        Me.mnuOptions.DefaultItem = True
        Me.mnuOptions.Enabled = CType(resources.GetObject("mnuOptions.Enabled"), Boolean)
        Me.mnuOptions.Index = 7
        Me.mnuOptions.Shortcut = CType(resources.GetObject("mnuOptions.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOptions.ShowShortcut = CType(resources.GetObject("mnuOptions.ShowShortcut"), Boolean)
        Me.mnuOptions.Text = resources.GetString("mnuOptions.Text")
        Me.mnuOptions.Visible = CType(resources.GetObject("mnuOptions.Visible"), Boolean)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 8
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'mnuResetProgramSettings
        '
        Me.mnuResetProgramSettings.Enabled = CType(resources.GetObject("mnuResetProgramSettings.Enabled"), Boolean)
        Me.mnuResetProgramSettings.Index = 9
        Me.mnuResetProgramSettings.Shortcut = CType(resources.GetObject("mnuResetProgramSettings.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuResetProgramSettings.ShowShortcut = CType(resources.GetObject("mnuResetProgramSettings.ShowShortcut"), Boolean)
        Me.mnuResetProgramSettings.Text = resources.GetString("mnuResetProgramSettings.Text")
        Me.mnuResetProgramSettings.Visible = CType(resources.GetObject("mnuResetProgramSettings.Visible"), Boolean)
        '
        'mnuRegistry
        '
        Me.mnuRegistry.Enabled = CType(resources.GetObject("mnuRegistry.Enabled"), Boolean)
        Me.mnuRegistry.Index = 5
        Me.mnuRegistry.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBackupUserFolderPath, Me.mnuRestoreUserFolderPath, Me.mnuSetUserFolderPath, Me.MenuItem18, Me.mnuImportSomeFolderRegistry, Me.mnuOpenRegedit, Me.mnuSoftwareRegistryInfo, Me.MenuItem21, Me.mnuBackupProgramSettings, Me.mnuRestoreProgramSettings, Me.MenuItem25, Me.mnuRegistryBackup, Me.mnuDefaultRegItem, Me.MenuItem14, Me.mnuMonitorAutoExecuteProgram})
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
