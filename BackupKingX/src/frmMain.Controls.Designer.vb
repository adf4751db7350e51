Option Strict Off
Option Explicit On 

Partial Class frmMain
    Inherits System.Windows.Forms.Form
    Friend WithEvents mnuInCommonUseProjectMyFavorite As System.Windows.Forms.MenuItem
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents lblNowPage As System.Windows.Forms.Label
    Friend WithEvents ilTbMain As System.Windows.Forms.ImageList
    Friend WithEvents tbMain As System.Windows.Forms.ToolBar
    Friend WithEvents tbbQuickNewItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNewItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDeleteItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbCloneItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNewRegItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDeleteRegItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbLanguage As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbOptions As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMailToMe As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbHelp As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents sbMain As System.Windows.Forms.StatusBar
    Friend WithEvents sbpAction As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpMsg As System.Windows.Forms.StatusBarPanel
    Friend WithEvents picProgress As System.Windows.Forms.PictureBox
    Friend WithEvents cmdCreate As System.Windows.Forms.Button
    Friend WithEvents pMailBackup As System.Windows.Forms.Panel
    Friend WithEvents lvMailBackup As System.Windows.Forms.ListView
    Friend WithEvents cmdSetMailBackup As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pbProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdViewRestore As System.Windows.Forms.Button
    Friend WithEvents cmdViewBackup As System.Windows.Forms.Button
    Friend WithEvents cmdViewSynchronize As System.Windows.Forms.Button
    Friend WithEvents cmdPause As System.Windows.Forms.Button
    Friend WithEvents cmdStop As System.Windows.Forms.Button
    Friend WithEvents mnuStartAction As System.Windows.Forms.MenuItem
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents tmrBackupManage As System.Windows.Forms.Timer
    Friend WithEvents cmdDefault As System.Windows.Forms.Button
    Friend WithEvents lvLanguage As System.Windows.Forms.ListView
End Class
