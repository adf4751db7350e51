' Declares the main window's menu bar, context menus, timer, tooltip and image list, and the
' form-level state behind them: list view sorting, mouse tracking, a worker thread, an external
' process, the current panel and a child form. It also declares two entry points imported from a
' native DLL. Every field here belongs to the form instance, so all methods of the class share the
' same values. Numeric and Boolean fields start at zero or False, and object fields start at
' Nothing until code assigns them.
Imports System.Threading
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports BackupKingX.LogFile
Imports BackupKingX.LanguageResource
Imports BackupKingX.ControlSkinEx
Imports BackupKingX.ProjectCommon
Imports BackupKingX.ProgramInfo
Imports Raccoom.Win32.Sound
Imports Raccoom.Win32.FileSystem
Imports DranoMex.MototoWin32API
Imports BackupKingX.cBackupItem
Imports BackupKingX.cXmlOperate

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' These menu fields are declared WithEvents so that methods can bind to their Click events
    ''' with Handles clauses. Each one holds Nothing until the form's initialization assigns an
    ''' instance, so touching a menu item before then raises NullReferenceException.
    ''' </summary>
    Friend WithEvents mnuStopAllAction As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMinimize As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStartAllAction As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Context menus are plain ContextMenu objects. They take effect only once they are assigned to
    ''' a control's ContextMenu property or shown explicitly.
    ''' </summary>
    Friend WithEvents cmnuRtbLog As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem37 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuClearLog As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem38 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRegistry As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuSaveLog As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuListView As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem39 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuActionTypeAutoAdjust As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLvMainStyle As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem40 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuActionTypeSynchronize As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteDestination As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem41 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSpecial As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveAllData As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuActionTypeRestore As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNTI As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSaveDataInTime As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem42 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuItemContent As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread through the message loop, so its
    ''' handler can update controls directly, but a long-running handler freezes the window while it
    ''' runs.
    ''' </summary>
    Friend WithEvents tmrRegItem As System.Windows.Forms.Timer
    Friend WithEvents MenuItem43 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRegItemStart As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDefaultRegItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteAllRegItem As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackupAllRegItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteRegItem As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuActionTypeBackup As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewRegItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRegistryBackup As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuActionType As System.Windows.Forms.MenuItem
    Friend WithEvents mnuResetProgramSettings As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRestoreProgramSettings As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackupProgramSettings As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenRegedit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem44 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuImportSomeFolderRegistry As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRestoreUserFolderPath As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSysIcon As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMotoHome As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackupUserFolderPath As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem51 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuCloneItem As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem35 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuDeleteItem As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNewItem As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' One ToolTip instance can hold texts for many controls, each set through SetToolTip on this
    ''' same object.
    ''' </summary>
    Friend WithEvents ttMain As System.Windows.Forms.ToolTip
    Friend WithEvents mnuHelpContent As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem50 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItemContent As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuStopAction As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem49 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem45 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuPauseAction As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MainMenu appears only after it is assigned to the form's Menu property, and it owns the
    ''' top-level items declared beside it.
    ''' </summary>
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuStopAction As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuShowMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHomepage As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPauseAction As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLanguage As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Language items are ordinary MenuItems. Any checked or radio state between them has to be set
    ''' by code, because nothing in these declarations links them.
    ''' </summary>
    Friend WithEvents mnuTraditionalChinese As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuStartAction As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSimpleChinese As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnglish As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem48 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAboutDranoMex As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCloneItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSetting As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteItem As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuLvMain As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem46 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuHideMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLvMainBackColor As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' An ImageList shares its images by index or key with the controls attached to it, so
    ''' reordering images changes which icon each item shows.
    ''' </summary>
    Friend WithEvents ilMain As System.Windows.Forms.ImageList
    Friend WithEvents mnuTest As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLvMainForeColor As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAction As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLvMainFont As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem47 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAboutBackupKingX As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLsvDetail As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLsvLarge As System.Windows.Forms.MenuItem
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuLsvLarge As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuLsvDetail As System.Windows.Forms.MenuItem
#End Region

    ''' <summary>
    ''' The manager is declared without New, so it stays Nothing until assigned, and any call
    ''' through it before that raises NullReferenceException.
    ''' </summary>
    Dim m_sortMgr As cListViewSortManager     '实现点击列标题排序功能的类的实例
    ''' <summary>
    ''' A single Dim declares both variables as ListViewItem. Both start as Nothing, and they keep
    ''' whatever items were last stored until they are reassigned.
    ''' </summary>
    Dim MouseDownItem, MouseUpItem As ListViewItem  '单击listview，用于单击自动执行
    ''' <summary>
    ''' Public and without an initializer, so it is Nothing until set, and code outside the form can
    ''' read or replace it.
    ''' </summary>
    Public g_SysIcon As Drawing.Icon
    ''' <summary>
    ''' Counters kept between calls: a for tmrProtectRun_Tick, i and g for frmMain_VisibleChanged.
    ''' </summary>
    Dim a, i, g As Integer
    ''' <summary>
    ''' A Thread object can be started only once. Running the work again needs a new Thread assigned
    ''' to this field, and the field keeps the old reference until then.
    ''' </summary>
    Dim CheckUSBDeviceExistThread As Thread
    ''' <summary>
    ''' Holds a Process reference, which is Nothing until assigned. A Process object stays valid
    ''' after the process exits, so this field does not by itself show whether the process is still
    ''' running.
    ''' </summary>
    Dim MotoButtonProcess As Process
    ''' <summary>
    ''' Defaults to False and, as a form field, keeps its value for the lifetime of this form
    ''' instance.
    ''' </summary>
    Dim HasShowed As Boolean

    ''' <summary>
    ''' Holds a reference to an existing Panel, not a copy, so changes made through it affect that
    ''' panel directly.
    ''' </summary>
    Dim NowPage As Panel
    ''' <summary>
    ''' Starts at zero. As an Integer it holds values from -2147483648 to 2147483647.
    ''' </summary>
    Dim _pValue As Integer
    ''' <summary>
    ''' Holds Nothing until a form is assigned. After that form is closed and disposed the field
    ''' still refers to it, so reuse needs a new instance.
    ''' </summary>
    Dim ChildWindow As Form

    ''' <summary>
    ''' Integers default to 0, so until a mouse-down stores coordinates both values read as 0, 0.
    ''' </summary>
    Dim MouseDownX, MouseDownY As Integer
    ''' <summary>
    ''' Defaults to False and stays set until code clears it, which is why it can carry state from
    ''' one mouse event to the next.
    ''' </summary>
    Dim MouseIsDown As Boolean


    '0.3.2030 以下部分是存需要保存的全局变量


    Public g_RightMenu As Boolean

    ''' <summary>
    ''' Container that disposes the components added to it when it is disposed. It is Nothing until
    ''' an instance is created and assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


#Region "主窗体窗体函数和事件"

    ''' <summary>
    ''' A Declare statement resolves the DLL by name on the first call, not when the form loads, so
    ''' a missing DLL raises DllNotFoundException at that first call. The Boolean result is
    ''' marshaled from a 4-byte native BOOL by default.
    ''' </summary>
    Public Declare Function SetAPIHook Lib "MyHookApi.Dll" (ByVal hwnd As Integer, ByVal dwThreadId As Integer) As Boolean

    ''' <summary>
    ''' Takes no arguments and returns the native Integer result unchanged. As with SetAPIHook, the
    ''' DLL is loaded only when the function is first called.
    ''' </summary>
    Public Declare Function UnHookAPIHook Lib "MyHookApi.Dll" () As Integer

#End Region

End Class
