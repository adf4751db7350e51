''' <summary>
''' Shows the registration dialog: loads the stored user name and the machine's registry ID, lets
''' the user copy that ID, paste or enter a key, and opens the registration web page. ShowControl
''' sets the form's state from the shared IsRegister flag. Registering runs the key through
''' CheckRegister, and on success stores the key, the name and today's date as settings, sets
''' IsRegister, and calls UpdateMainText to refresh the main window. The paste button reuses the
''' register button's handler through PerformClick.
''' </summary>
Public Class frmRegistry
    Inherits System.Windows.Forms.Form

#Region " Windows 窗體設計工具產生的程式碼 "

    Public Sub New()
        MyBase.New()

        '此為 Windows Form 設計工具所需的呼叫。
        InitializeComponent()

    End Sub

#End Region

    Private Sub frmHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ShowControl()

    End Sub

    ''' <summary>
    ''' If no name has been saved yet, GetSetting falls back to whatever the designer put in
    ''' txtName.
    ''' </summary>
    Private Sub ShowControl()

        ' 讀取使用者資料
        txtName.Text = GetSetting(Application.ProductName, "UserInfo", "UserName", txtName.Text)
        txtRegistryID.Text = GetRegistryID()

        ' Once registered, the ID and key groups are locked, so the user can no longer re-enter or
        ' change a key.
        GBSecond.Enabled = Not IsRegister
        GBThird.Enabled = Not IsRegister

        ' 顯示註冊按鈕內容
        If IsRegister Then
            cmdReg.Text = MyResources.GetString("BackupKingX.frmRegistryResStr001")
        Else
            cmdReg.Text = MyResources.GetString("BackupKingX.frmRegistryResStr002")
        End If

    End Sub

    Private Sub txtRegistryKey_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Only the name and date are saved here; the key itself is not stored.
        IsRegister = CheckRegister(txtRegistryKey.Text)

        If IsRegister Then
            ShowInformation(MyResources.GetString("BackupKingX.frmRegistryResStr003") + Application.ProductName + MyResources.GetString("BackupKingX.frmRegistryResStr004"), Application.ProductName + "...")

            UserName = txtName.Text

            SaveSetting(Application.ProductName, "UserInfo", "UserName", UserName)
            SaveSetting(Application.ProductName, "UserInfo", "RegisterYear", Today.Year)
            SaveSetting(Application.ProductName, "UserInfo", "RegisterMonth", Today.Month)
            SaveSetting(Application.ProductName, "UserInfo", "RegisterDay", Today.Day)

            UpdateMainText(Nothing)
        End If

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Me.Close()


    End Sub

    Private Sub lblRegistryHTML_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblRegistryHTML.LinkClicked

        ' The page address is built from the product name, so each product opens its own
        ' registration page in the default browser.
        System.Diagnostics.Process.Start("http://registration.example/" & Application.ProductName & "/Registry.htm")

    End Sub

    Private Sub lblRegistryMAIL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblRegistryMAIL.LinkClicked

        ShowInformation(MyResources.GetString("BackupKingX.frmRegistryResStr005"), "")

    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click

        ' The ID is copied so it can be pasted into the registration request.
        Clipboard.SetDataObject(txtRegistryID.Text)
        ShowInformation(MyResources.GetString("BackupKingX.frmRegistryResStr006"), "")

    End Sub

    Private Sub cmdReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReg.Click

        ' The button caption picks the action: the resource 007 caption only saves the name, and
        ' any other caption validates the key.
        If (cmdReg.Text = MyResources.GetString("BackupKingX.frmRegistryResStr007")) Then
            UserName = txtName.Text

            SaveSetting(Application.ProductName, "UserInfo", "UserName", UserName)

            ShowInformation(MyResources.GetString("BackupKingX.frmRegistryResStr008") + UserName + MyResources.GetString("BackupKingX.frmRegistryResStr009"), "")
        Else
            IsRegister = CheckRegister(txtRegistryKey.Text)
            If (IsRegister) Then

                ShowInformation(MyResources.GetString("BackupKingX.frmRegistryResStr010") + Application.ProductName + MyResources.GetString("BackupKingX.frmRegistryResStr009"), Application.ProductName + "...")

                UserName = txtName.Text

                ' The year, month and day are stored as three separate settings under the same
                ' UserInfo section as the key.
                SaveSetting(Application.ProductName, "UserInfo", "RegistryKey", txtRegistryKey.Text)
                SaveSetting(Application.ProductName, "UserInfo", "UserName", UserName)
                SaveSetting(Application.ProductName, "UserInfo", "RegisterYear", Today.Year)
                SaveSetting(Application.ProductName, "UserInfo", "RegisterMonth", Today.Month)
                SaveSetting(Application.ProductName, "UserInfo", "RegisterDay", Today.Day)

                ' UpdateMainText is called before Close, so the main window already shows the
                ' registered state when this dialog goes away.
                UpdateMainText(Nothing)

                Me.Close()
            Else
                ' A rejected key leaves the form open, so the user can correct it.
                ShowCritical(MyResources.GetString("BackupKingX.frmRegistryResStr011"), MyResources.GetString("BackupKingX.frmRegistryResStr012"))
            End If
        End If

    End Sub

    Private Sub cmdRegistry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegistry.Click

        System.Diagnostics.Process.Start("http://registration.example/" & Application.ProductName & "/Registry.htm")

    End Sub

    Private Sub cmdPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPaste.Click

        Dim objIData As IDataObject

        objIData = Clipboard.GetDataObject()

        ' If the clipboard holds no text, GetData returns Nothing and the text box ends up empty.
        txtRegistryKey.Text = objIData.GetData(DataFormats.Text)

        ' Empty paste stops here, so an empty key is never checked.
        If txtRegistryKey.Text.Length = 0 Then Exit Sub

        ' This runs cmdReg_Click with the pasted key, so pasting a valid key registers in one
        ' step.
        cmdReg.PerformClick()

    End Sub

End Class
