Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents tpDefault As System.Windows.Forms.TabPage
    Friend WithEvents tpNormal As System.Windows.Forms.TabPage
    Friend WithEvents tpRegistry As System.Windows.Forms.TabPage
    Friend WithEvents chkStartBackup As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeSub As System.Windows.Forms.CheckBox
    Friend WithEvents chkOverWrite As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
    Friend WithEvents chkHidden As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tcOptions As System.Windows.Forms.TabControl
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents chkKeepPath As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkAutoRun As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkRightMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegStartBackup As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegEnable As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegOverWrite As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cbActionType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMaxLogLength As System.Windows.Forms.TextBox
    Friend WithEvents chkGenLog As System.Windows.Forms.CheckBox
    Friend WithEvents txtDestination As GalroRo.MFilePath
    Friend WithEvents txtRegFolder As GalroRo.MFilePath
    Friend WithEvents txtLogFolder As GalroRo.MFilePath
    Friend WithEvents txtBackupItemFolder As GalroRo.MFilePath
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRegDeadline As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdDefaultSetting As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents chkDynamicDestination As System.Windows.Forms.CheckBox
    Public WithEvents chkDynamicSource As System.Windows.Forms.CheckBox
    Friend WithEvents txtRegDestination As GalroRo.MFilePath
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtCopies As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbCopyBuffer As System.Windows.Forms.TrackBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblCopyBuffer As System.Windows.Forms.Label

End Class
