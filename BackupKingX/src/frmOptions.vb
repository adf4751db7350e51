' Edits program settings that are held as fields on g_frmMain. Load copies those fields into the
' controls, and OK checks the folder and number boxes, creates the folders, writes every value
' back and then calls InstallAutoRun. Cancel closes without writing anything, so changes,
' including the Default Setting values, are stored only through OK. Small handlers keep two boxes
' to digits, keep the copy count at 2 or more, and show the copy-buffer size.
Imports System.IO
Partial Public Class frmOptions
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing here leaves the g_frmMain fields untouched, so any edits on the form are dropped.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Under this error mode a failing statement is skipped instead of raising an error, which
        ' is why folder creation is followed by explicit Exists checks.
        On Error Resume Next
        ' All four folder boxes must hold text. The destination box is not checked here.
        If txtBackupItemFolder.Text.Length = 0 OrElse txtRegDestination.Text.Length = 0 OrElse txtRegFolder.Text.Length = 0 OrElse txtLogFolder.Text.Length = 0 Then
            ShowCritical(MyResources.GetString("frmOptionsResStr001"), "")
            Exit Sub
        End If
        ' Values that would not convert below are refused here, so none is skipped in silence.
        If CDbl(txtCopies.Text) > 255 OrElse Not IsNumeric(txtMaxLogLength.Text) OrElse Not IsNumeric(txtRegDeadline.Text) Then
            ShowCritical(MyResources.GetString("frmOptionsResStr006"), "")
            Exit Sub
        End If
        ' CreateDirectory leaves an existing folder as it is. A path that cannot be created is
        ' skipped by the error mode above and then caught by the Exists checks below.
        Directory.CreateDirectory(txtBackupItemFolder.Text)
        Directory.CreateDirectory(txtRegFolder.Text)
        Directory.CreateDirectory(txtRegDestination.Text)
        Directory.CreateDirectory(txtLogFolder.Text)

        ' The checks run in the same order as creation. The first missing folder stops the save
        ' with its own message, so nothing is written unless all four folders exist.
        If Not Directory.Exists(txtBackupItemFolder.Text) Then
            ShowCritical(MyResources.GetString("frmOptionsResStr002"), "")
            Exit Sub
        End If
        If Not Directory.Exists(txtRegFolder.Text) Then
            ShowCritical(MyResources.GetString("frmOptionsResStr003"), "")
            Exit Sub
        End If
        If Not Directory.Exists(txtRegDestination.Text) Then
            ShowCritical(MyResources.GetString("frmOptionsResStr004"), "")
            Exit Sub
        End If
        If Not Directory.Exists(txtLogFolder.Text) Then
            ShowCritical(MyResources.GetString("frmOptionsResStr005"), "")
            Exit Sub
        End If

        ' Reached only after every check has passed, so either all fields are written or none are.
        With g_frmMain
            .g_Destination = txtDestination.Text
            ' CByte accepts only 0 to 255, which the check above keeps to.
            .g_Copies = CByte(txtCopies.Text)
            .g_OverWrite = chkOverWrite.Checked
            .g_Enable = chkEnable.Checked
            .g_StartBackup = chkStartBackup.Checked
            .g_Hidden = chkHidden.Checked
            .g_KeepPath = chkKeepPath.Checked
            .g_IncludeSub = chkIncludeSub.Checked

            ' SelectedIndex is -1 when nothing is chosen, and that value is stored unchanged.
            .g_ActionType = cbActionType.SelectedIndex
            .g_DynamicDestination = chkDynamicDestination.Checked
            .g_DynamicSource = chkDynamicSource.Checked

            .g_BackupItemFolder = txtBackupItemFolder.Text
            .g_RegFolder = txtRegFolder.Text
            .g_RegDestination = txtRegDestination.Text
            .g_LogFolder = txtLogFolder.Text
            ' The digits-only key filter and the IsNumeric check above keep this text convertible.
            .g_LogMaxLength = CLng(txtMaxLogLength.Text)

            .g_RightMenu = chkRightMenu.Checked
            .g_AutoRun = chkAutoRun.Checked
            .g_GenLog = chkGenLog.Checked
            .g_CopyBufferSize = tbCopyBuffer.Value

            .g_RegStartBackup = chkRegStartBackup.Checked
            .g_RegEnable = chkRegEnable.Checked
            .g_RegOverWrite = chkRegOverWrite.Checked
            .g_RegDeadline = CInt(txtRegDeadline.Text)
        End With

        ' Runs on every successful OK, whether or not the box changed. It passes the check state,
        ' the current-user location and the "/AutoRun" argument.
        InstallAutoRun(chkAutoRun.Checked, "", "", basMoto.eAutoRunLocation.Current_User, "/AutoRun")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Text that is not numeric, including an empty box, or that is below 2 becomes "2". For
    ''' example, typing "1" gives "2", and the change event this raises sees "2" and leaves it
    ''' alone.
    ''' </summary>
    Private Sub txtCopies_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCopies.TextChanged
        If Not IsNumeric(txtCopies.Text) Then
            txtCopies.Text = "2"
        Else
            If CDbl(txtCopies.Text) < 2 Then txtCopies.Text = "2"
        End If
    End Sub
    ''' <summary>
    ''' A key press whose character is not a digit is marked handled, so the box does not receive
    ''' it.
    ''' </summary>
    Private Sub txtMaxLogLength_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaxLogLength.KeyPress
        e.Handled = Not Char.IsDigit(e.KeyChar)
    End Sub
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With g_frmMain
            txtDestination.Text = .g_Destination
            ' Setting the text raises txtCopies_TextChanged, so a stored count below 2 shows as
            ' "2" and is saved as 2 on OK.
            txtCopies.Text = .g_Copies
            chkOverWrite.Checked = .g_OverWrite
            chkEnable.Checked = .g_Enable
            chkStartBackup.Checked = .g_StartBackup
            chkHidden.Checked = .g_Hidden
            chkKeepPath.Checked = .g_KeepPath
            chkIncludeSub.Checked = .g_IncludeSub

            cbActionType.SelectedIndex = .g_ActionType
            chkDynamicDestination.Checked = .g_DynamicDestination
            chkDynamicSource.Checked = .g_DynamicSource
            txtBackupItemFolder.Text = .g_BackupItemFolder
            txtRegFolder.Text = .g_RegFolder
            txtRegDestination.Text = .g_RegDestination
            txtLogFolder.Text = .g_LogFolder
            txtMaxLogLength.Text = .g_LogMaxLength
            chkRightMenu.Checked = .g_RightMenu
            chkAutoRun.Checked = .g_AutoRun
            chkGenLog.Checked = .g_GenLog
            ' Setting Value raises ValueChanged when the value differs, which refreshes
            ' lblCopyBuffer.
            tbCopyBuffer.Value = .g_CopyBufferSize
            chkRegStartBackup.Checked = .g_RegStartBackup
            chkRegEnable.Checked = .g_RegEnable
            chkRegOverWrite.Checked = .g_RegOverWrite
            txtRegDeadline.Text = .g_RegDeadline
        End With
    End Sub
    Private Sub txtRegDeadline_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRegDeadline.KeyPress
        e.Handled = Not Char.IsDigit(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Moves focus to a control on the chosen page, matched by the page caption.
    ''' </summary>
    Private Sub tcOptions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcOptions.SelectedIndexChanged
        Select Case tcOptions.SelectedTab.Text
            Case tpDefault.Text
                chkEnable.Focus()
            Case tpNormal.Text
                txtBackupItemFolder.Focus()
            Case tpRegistry.Text
                chkRegStartBackup.Focus()
        End Select
    End Sub
    ''' <summary>
    ''' Selecting all the text on focus lets a typed number replace the old one.
    ''' </summary>
    Private Sub txtRegDeadline_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRegDeadline.GotFocus
        txtRegDeadline.SelectAll()
    End Sub
    Private Sub txtMaxLogLength_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxLogLength.GotFocus
        txtMaxLogLength.SelectAll()
    End Sub
    ''' <summary>
    ''' Sets only the four folders under the startup folder, plus the autorun, log, menu and
    ''' log-length controls. The values are stored only if OK is then pressed.
    ''' </summary>
    Private Sub cmdDefaultSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefaultSetting.Click
        txtBackupItemFolder.Text = Path.Combine(Application.StartupPath, "BackupItem")
        txtRegFolder.Text = Path.Combine(Application.StartupPath, "RegItem")
        txtRegDestination.Text = Path.Combine(Application.StartupPath, "RegDestination")
        txtLogFolder.Text = Path.Combine(Application.StartupPath, "LogItem")

        chkAutoRun.Checked = True
        chkGenLog.Checked = False
        chkRightMenu.Checked = False
        txtMaxLogLength.Text = "65535"
    End Sub
    Private Sub chkAutoRun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoRun.CheckedChanged
    End Sub
    Private Sub tbCopyBuffer_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCopyBuffer.Scroll
    End Sub
    Private Sub tbCopyBuffer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCopyBuffer.ValueChanged
        ' The track bar value is shown in kilobytes. For example, 64 shows "64KB".
        lblCopyBuffer.Text = tbCopyBuffer.Value & "KB"
    End Sub
    Private Sub tpNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpNormal.Click

    End Sub
End Class
