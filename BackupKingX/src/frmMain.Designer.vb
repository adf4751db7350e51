Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents mnuExecuteRestoreCommandTemporarily As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBugReport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSetUserFolderPath As System.Windows.Forms.MenuItem
    Friend WithEvents tmrProtectRun As System.Windows.Forms.Timer
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMonitorAutoExecuteProgram As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuLanguage As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnuEnglish As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuSimpleChinese As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuTraditionalChinese As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteAllItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnableHotKey As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUseCheckBox As System.Windows.Forms.MenuItem
    Friend WithEvents mnuShowProgressWhenBackuping As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuShowProgressBar As System.Windows.Forms.MenuItem
    Friend WithEvents tmrUsbDisk As System.Windows.Forms.Timer
    Friend WithEvents mnuQuickNewItemWizard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVersion As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSoftwareRegistryInfo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents lvMain As GalroRo.MListViewEx
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSource As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDestination As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLastTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNextTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents chActionType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chProgressBar As System.Windows.Forms.ColumnHeader
    Friend WithEvents ilLvMain As System.Windows.Forms.ImageList
    Friend WithEvents mnuJapanese As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuJapanese As System.Windows.Forms.MenuItem
    Friend WithEvents tmrUninstall As System.Windows.Forms.Timer
    Friend WithEvents mnuEnableToolTip As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConfigOneButtonBackup As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuInCommonUseProjectOutlook As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddInCommonUseProject As System.Windows.Forms.MenuItem
    Friend WithEvents mnuInCommonUseProjectOutlookExpress As System.Windows.Forms.MenuItem
    Friend WithEvents pDefault As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pLanguage As System.Windows.Forms.Panel
    Friend WithEvents cmdSetLanguage As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdOneButtonBackup As System.Windows.Forms.Button
    Friend WithEvents cmdLanguage As System.Windows.Forms.Button
    Friend WithEvents cmdMyFavoriteBackup As System.Windows.Forms.Button
    Friend WithEvents cmdMailBackup As System.Windows.Forms.Button

#End Region


End Class
