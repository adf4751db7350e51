' Menu, toolbar, timer and form-event handlers for the main window: they export and import
' registry keys by launching regedit, reset stored program settings, and manage scheduled registry
' backup items. Each registry backup item lives in three places kept in step: the shared
' RegBackupCollecion, a menu entry captioned "N.Name" under mnuRegistryBackup, and an XML file in
' g_RegFolder named after the item. Handlers find an item again by cutting the name out of its
' caption after the first ".", so names must stay unique and captions must keep the "N." prefix.
' tmrRegItem_Tick walks the collection to fire schedules, and tmrProtectRun_Tick compares
' snapshots of the two Run keys saved beside the executable.
#Region "Imports"

Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.IO
Imports System.Xml.Serialization
Imports System.Drawing.Drawing2D
Imports System.Security
Imports System.Management

Imports System.Windows.Forms.Design

Imports Raccoom.Windows.Forms

#End Region

Partial Public Class frmMain
    Inherits Form

#Region "菜单 备份，还原用户目录"


    Private Sub mnuBackupUserFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackupUserFolderPath.Click
        Dim sfdUserFolder As New SaveFileDialog()
        sfdUserFolder.Filter = MyResources.GetString("frmMainResStr014")
        sfdUserFolder.Title = MyResources.GetString("frmMainResStr015")
        ' Cancelling the dialog leaves before anything is exported or reported.
        If sfdUserFolder.ShowDialog = DialogResult.Cancel Then Return
        ' "regedit /e" writes the named key to the chosen file; with Wait set to False the export
        ' runs in the background, so the message below can appear before the file is complete.
        Shell("regedit /e """ & sfdUserFolder.FileName & """ ""HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders""", AppWinStyle.MinimizedFocus, False)

        ShowInformation(MyResources.GetString("frmMainResStr016") & sfdUserFolder.FileName & MyResources.GetString("frmMainResStr027"), "")
    End Sub

    Private Sub mnuRestoreUserFolderPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRestoreUserFolderPath.Click
        ' The handler ends whenever ShowQuestion returns True, before any file is asked for.
        If ShowQuestion(MyResources.GetString("frmMainResStr017"), "") Then Return
        Dim ofdUserFolder As New SaveFileDialog()
        ofdUserFolder.Filter = MyResources.GetString("frmMainResStr014")
        ofdUserFolder.Title = MyResources.GetString("frmMainResStr019")
        If ofdUserFolder.ShowDialog = DialogResult.Cancel Then Return
        ' "regedit /s" imports the file silently, with no confirmation from regedit itself; the
        ' call does not wait for it to finish.
        Shell("regedit /s """ & ofdUserFolder.FileName & """", AppWinStyle.MinimizedFocus, False)

        ShowInformation(MyResources.GetString("frmMainResStr020"), "")
    End Sub

    Private Sub mnuImportSomeFolderRegistry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportSomeFolderRegistry.Click
        Dim strFolder As String, strF As String

        ' SelectFolder's result is checked with Directory.Exists, so an empty or cancelled choice
        ' ends the handler.
        strFolder = SelectFolder(MyResources.GetString("frmMainResStr021"), Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "", False, True, clsFBD.eRootFolder.Desktop, clsFBD.eBrowseType.Folders)
        If Not Directory.Exists(strFolder) Then Return
        If ShowQuestion(MyResources.GetString("frmMainResStr022") & strFolder & "」?", "") Then Return

        ' Only .reg files directly in the chosen folder are taken, since GetFiles is called
        ' without a recursive option. Each import is started without waiting, so several regedit
        ' processes can run at once.
        For Each strF In Directory.GetFiles(strFolder, "*.reg")
            Shell("regedit /s """ & strF & """", AppWinStyle.MinimizedFocus, False)
        Next
        ShowInformation(MyResources.GetString("frmMainResStr023"), "")
    End Sub

#End Region

#Region "菜单 registry"

    Private Sub mnuOpenRegedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenRegedit.Click
        Process.Start("regedit.exe")
    End Sub

#End Region

#Region "菜单 备份，还原，重置 程序设置 "

    Private Sub mnuBackupProgramSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackupProgramSettings.Click
        Dim sfdUserFolder As New SaveFileDialog()
        sfdUserFolder.Filter = MyResources.GetString("frmMainResStr014")
        sfdUserFolder.Title = MyResources.GetString("frmMainResStr025")
        If sfdUserFolder.ShowDialog = DialogResult.Cancel Then Return
        ' The exported key is the program's own folder under "VB and VBA Program Settings", which
        ' is named by Application.ProductName.
        Shell("regedit /e """ & sfdUserFolder.FileName & """ ""HKEY_CURRENT_USER\Software\VB and VBA Program Settings\" & Application.ProductName & """", AppWinStyle.MinimizedFocus, False)

        ShowInformation(MyResources.GetString("frmMainResStr026") & sfdUserFolder.FileName & MyResources.GetString("frmMainResStr027"), "")
    End Sub

    Private Sub mnuRestoreProgramSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRestoreProgramSettings.Click
        If ShowQuestion(MyResources.GetString("frmMainResStr028"), "") Then Return

        Dim ofdUserFolder As New SaveFileDialog()
        ofdUserFolder.Filter = MyResources.GetString("frmMainResStr014")
        ofdUserFolder.Title = MyResources.GetString("frmMainResStr030")
        If ofdUserFolder.ShowDialog = DialogResult.Cancel Then Return
        Shell("regedit /s """ & ofdUserFolder.FileName & """", AppWinStyle.MinimizedFocus, False)

        ShowInformation(MyResources.GetString("frmMainResStr031"), "")
        ' Settings are reloaded from the registry after the import is started; the import itself
        ' is not awaited.
        Record.LoadRecord()
    End Sub

    Private Sub mnuInitialProgramSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetProgramSettings.Click
        If ShowQuestion(MyResources.GetString("frmMainResStr032"), "") Then Return
        ' Errors are skipped from here on, so a missing subtree lets the handler still reach the
        ' reload.
        On Error Resume Next
        ' CreateSubKey opens the parent key, creating it if absent, so DeleteSubKeyTree always has
        ' a key to call on; the whole program subtree is removed.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\VB and VBA Program Settings").DeleteSubKeyTree(Application.ProductName)
        Record.LoadRecord()
    End Sub

#End Region

#Region "菜单 备份注册表"

    Friend Sub AddRegItemFromKey(ByVal key As String)
        Dim r As cRegBackupItem
        ' The item name is the text after the last backslash: "HKEY_CURRENT_USER\Software\Foo"
        ' gives "Foo", and a key with no backslash gives itself whole, since LastIndexOf returns
        ' -1.
        Dim strName As String = key.Substring(key.LastIndexOf("\") + 1)
        ' An existing item with the same name is reused and updated, not duplicated.
        For Each itm As cRegBackupItem In cRegBackupItem.RegBackupCollecion
            If itm.Name = strName Then r = itm : Exit For
        Next
        If r Is Nothing Then r = NewRegItem()
        ' No dialog is shown, so the item is not left marked new (tmrRegItem_Tick stops at one).
        r.Name = strName : r.Key = key : r.IsRegNewItem = False
        ' An item already listed keeps its entry.
        If r.mnuMe Is Nothing Then Me.AddRegItemToMenu(r)
    End Sub

    ''' <summary>
    ''' A new registry item takes the registry values set in Options.
    ''' </summary>
    Private Function NewRegItem() As cRegBackupItem
        ' Assigning to the function name sets the value the function returns.
        NewRegItem = New cRegBackupItem
        NewRegItem.StartBackup = g_RegStartBackup
        NewRegItem.Enable = g_RegEnable
        NewRegItem.OverWrite = g_RegOverWrite
        NewRegItem.Deadline = g_RegDeadline
    End Function

    Private Sub mnuNewRegItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewRegItem.Click
        Dim r As cRegBackupItem = NewRegItem()
        ' One dialog instance is kept in g_frmNewRegItem and reused: later calls pass it the new
        ' item through SetNewRBI.
        If g_frmNewRegItem Is Nothing Then
            g_frmNewRegItem = New frmNewRegItem(r)
        Else
            g_frmNewRegItem.SetNewRBI(r)
        End If
        If g_frmNewRegItem.ShowDialog(Me) = DialogResult.Cancel Then Return '返回进行其他操作，比如继续添加注册表key
        ' The item is listed, added to the collection and maybe saved only when the dialog closes
        ' without Cancel.
        Me.AddRegItemToMenu(r)
    End Sub

    Friend Sub AddRegItemToMenu(ByVal rbi As cRegBackupItem)
        Dim mnu As MenuItem
        ' The number is the count of entries below mnuRegItemStart before this one is added. For
        ' example, with mnuRegItemStart at index 5 and 7 entries in the menu, the caption is
        ' "2.Name" and the entry lands at index 7 = 5 + 2.
        mnu = New MenuItem(mnuRegistryBackup.MenuItems.Count - mnuRegItemStart.Index & "." & rbi.Name)
        AddHandler mnu.Click, AddressOf mnuRegItemStart_Click
        mnuRegistryBackup.MenuItems.Add(mnu)
        rbi.mnuMe = mnu
        cRegBackupItem.RegBackupCollecion.Add(rbi)
        ' The item is written to "<Name>.xml" at once only when mnuSaveDataInTime is checked.
        If mnuSaveDataInTime.Checked Then rbi.SerializeMe(Path.Combine(g_RegFolder, rbi.Name & ".xml"))
    End Sub

    ''' <summary>
    ''' Shared by the header entry and every item entry added by AddRegItemToMenu; sender tells them
    ''' apart.
    ''' </summary>
    Private Sub mnuRegItemStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegItemStart.Click
        Dim mnu As MenuItem = sender, key As String
        Dim result As DialogResult
        Dim r As cRegBackupItem
        For Each r In cRegBackupItem.RegBackupCollecion
            ' The name is everything after the first ".", so "3.My.Key" gives "My.Key".
            If r.Name = mnu.Text.Substring(mnu.Text.IndexOf(".") + 1) Then Exit For
        Next
        ' After a loop without a match r is the last item, or Nothing: such a caption, like the
        ' header's, names no item.
        If r Is Nothing OrElse r.Name <> mnu.Text.Substring(mnu.Text.IndexOf(".") + 1) Then Return
        ' The masked high bits of the Shift key's state are tested; a nonzero result backs up at
        ' once with no prompt.
        If (GetKeyState(Keys.ShiftKey) And &HF0000000) <> 0 Then
            r.BackupNow()
        Else
            result = MsgBox(MyResources.GetString("frmMainResStr033") & Environment.NewLine & MyResources.GetString("frmMainResStr034") & Environment.NewLine & _
                            MyResources.GetString("frmMainResStr035"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, MyResources.GetString("frmMainResStr036"))
            ' MsgBox returns a MsgBoxResult, whose Yes, No and Cancel values equal those of
            ' DialogResult, so these comparisons match.
            If result = DialogResult.Cancel Then
                Return
            ElseIf result = DialogResult.No Then
                r.BackupNow()
            ElseIf result = DialogResult.Yes Then

                ' The old name is kept here so a rename in the dialog can be detected afterwards.
                key = r.Name
                r.HasChanged = False

                If g_frmNewRegItem Is Nothing Then
                    g_frmNewRegItem = New frmNewRegItem(r)
                Else
                    g_frmNewRegItem.SetNewRBI(r)
                End If

                result = g_frmNewRegItem.ShowDialog(Me)

                If result = DialogResult.Cancel Then Return '返回进行其他操作，比如继续添加注册表key

                ' The file is keyed by name: a rename deletes the old one.
                If r.Name <> key AndAlso File.Exists(Path.Combine(g_RegFolder, key & ".xml")) Then File.Delete(Path.Combine(g_RegFolder, key & ".xml"))
                If mnuSaveDataInTime.Checked Then r.SerializeMe(Path.Combine(g_RegFolder, r.Name & ".xml"))
            End If
        End If
    End Sub

    Private Sub mnuDeleteRegItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteRegItem.Click
        Dim i As Integer
        ' The count of item entries below mnuRegItemStart; valid numbers run from 1 to this value.
        Dim imax As Integer = mnuRegistryBackup.MenuItems.Count - mnuRegItemStart.Index - 1
        Dim strIDX As String = InputBox(MyResources.GetString("frmMainResStr037") & vbNewLine _
                                        & "from 1 to " & imax, MyResources.GetString("frmMainResStr039"), "0")

        If strIDX.Length = 0 Then Return
        ' An empty, non-numeric, zero, negative or too large entry ends the handler with no
        ' change.
        If Not IsNumeric(strIDX) Then Return
        If Val(strIDX) <= 0 Then Return
        If Val(strIDX) > imax Then Return
        ' Number N maps to the menu entry at mnuRegItemStart.Index + N, the same numbering
        ' AddRegItemToMenu gives.
        Dim mnu2del As MenuItem = mnuRegistryBackup.MenuItems.Item(CInt(mnuRegItemStart.Index + CDbl(strIDX)))
        If mnu2del Is Nothing Then Return

        Dim r As cRegBackupItem
        For Each r In cRegBackupItem.RegBackupCollecion
            If r.Name = mnu2del.Text.Substring(mnu2del.Text.IndexOf(".") + 1) Then Exit For
        Next

        If ShowQuestion(MyResources.GetString("frmMainResStr040") & r.Name & "」?", "") Then Return
        Dim iidx As Integer = mnu2del.Index
        mnuRegistryBackup.MenuItems.Remove(mnu2del)
        ' Entries after the removed one move up and are renumbered: the entry now at index i gets
        ' the number i - mnuRegItemStart.Index, so captions stay 1, 2, 3 with no gap.
        For i = iidx To mnuRegistryBackup.MenuItems.Count - 1
            mnu2del = mnuRegistryBackup.MenuItems(i)
            mnu2del.Text = i - mnuRegItemStart.Index & "." & mnu2del.Text.Substring(mnu2del.Text.IndexOf(".") + 1)
        Next
        ' The menu entry, the XML file and the collection entry are all removed, keeping the three
        ' views of the item in step.
        If File.Exists(r.GetSerializePath(g_RegFolder)) Then File.Delete(r.GetSerializePath(g_RegFolder))
        cRegBackupItem.RegBackupCollecion.Remove(r)

        ShowInformation(MyResources.GetString("frmMainResStr041"), "")
    End Sub

    Private Sub mnuDeleteAllRegItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteAllRegItem.Click
        If ShowQuestion(MyResources.GetString("frmMainResStr042"), "") Then Return
        ' Entries are removed from the end down to just after mnuRegItemStart, so mnuRegItemStart
        ' and everything above it stay.
        For i As Integer = mnuRegistryBackup.MenuItems.Count - 1 To mnuRegItemStart.Index + 1 Step -1
            mnuRegistryBackup.MenuItems.RemoveAt(i)
        Next
        Dim r As cRegBackupItem
        For Each r In cRegBackupItem.RegBackupCollecion
            If File.Exists(r.GetSerializePath(g_RegFolder)) Then File.Delete(r.GetSerializePath(g_RegFolder))
        Next
        ' Files are deleted before Clear, while the collection can still give each item's path.
        cRegBackupItem.RegBackupCollecion.Clear()
    End Sub

    Private Sub mnuBackupAllRegItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackupAllRegItem.Click
        If ShowQuestion(MyResources.GetString("frmMainResStr043"), "") Then Return

        Dim r As cRegBackupItem
        For Each r In cRegBackupItem.RegBackupCollecion
            r.BackupNow()
        Next

        ShowInformation(MyResources.GetString("frmMainResStr044"), "")
    End Sub

    Private Sub tmrRegItem_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRegItem.Tick
        Dim backup As Boolean, sub_backup As Boolean, r As cRegBackupItem
        If cRegBackupItem.RegBackupCollecion Is Nothing Then Return
        ' The tray icon is refreshed on every tick, even when no item is due.
        SysIcon.UpdateIcon(Icon)
        For Each r In cRegBackupItem.RegBackupCollecion
            backup = False : sub_backup = False
            ' A new item ends the whole tick, so items after it in the collection are not checked
            ' until the next tick.
            If r.IsRegNewItem Then Return

            ' Schedule is split on "|". For daily items the odd positions hold "HH:mm" times. For
            ' the other type, positions come in pairs: day at even positions, time at the next
            ' one.
            Dim fields() As String = r.Schedule.Split("|"c)
            ' For daily items, fields(0) holds the schedule type and the times follow.
            If fields(0) = eScheduleType.STDaily Then
                Dim i As Byte
                For i = 1 To fields.Length - 1 Step 2
                    ' A time matches in the current minute or one minute ahead, so a tick that
                    ' lands a little early still fires.
                    If fields(i) = Now.ToString("HH:mm") OrElse fields(i) = Now.AddMinutes(1).ToString("HH:mm") Then
                        sub_backup = True
                        Exit For
                    End If
                Next
                If sub_backup Then
                    ' FreqWeekCount grows only on ticks that match a daily time.
                    r.FreqWeekCount += 1
                    If r.FreqWeek = eFreqWeek.FQOnce Then
                        backup = True
                    Else
                        ' Daily cycle length is (fields / 2 * 7) matching ticks. For example 3
                        ' fields give 10.5, and CInt rounds it to 10.
                        Dim daysPerCircle As Int16, circleCount As Integer
                        daysPerCircle = CInt(fields.Length / 2 * 7)
                        circleCount = r.FreqWeekCount \ daysPerCircle
                        ' A backup fires when the count of whole cycles is a multiple of FreqWeek
                        ' + 1. For example, with FreqWeek 1 and 7 ticks per cycle, counts 1 to 6
                        ' give cycle 0 and back up, counts 7 to 13 give cycle 1 and do not, and
                        ' count 14 gives cycle 2 and backs up again.
                        If circleCount Mod (r.FreqWeek + 1) = 0 Then backup = True
                    End If
                End If
            Else
                Dim i As Byte
                For i = 0 To fields.Length - 1 Step 2
                    ' Weekday counts Sunday as 1 by default, so a stored day value of 0 matches
                    ' Sunday.
                    If fields(i) + 1 = Weekday(Now()) Then
                        If fields(i + 1) = Now.ToString("HH:mm") OrElse fields(i + 1) = Now.AddMinutes(1).ToString("HH:mm") Then
                            sub_backup = True
                            Exit For
                        End If
                    End If
                Next
                ' Here the count grows on every tick, whether or not a day and time matched.
                r.FreqWeekCount += 1
                If r.FreqWeek = eFreqWeek.FQOnce Then
                    If sub_backup Then backup = True
                Else
                    Dim daysPerCircle As Int16, circleCount As Integer
                    daysPerCircle = CInt(fields.Length / 2)
                    circleCount = r.FreqWeekCount \ daysPerCircle
                    ' Both the cycle test and a day and time match are needed for a backup here.
                    If circleCount Mod (r.FreqWeek + 1) = 0 AndAlso sub_backup Then backup = True
                End If
            End If

            If backup Then r.BackupNow()
        Next r
    End Sub

    Private Sub mnuMonitorAutoExecuteProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMonitorAutoExecuteProgram.Click
        mnuMonitorAutoExecuteProgram.Checked = Not mnuMonitorAutoExecuteProgram.Checked
        ' The monitoring timer runs exactly while the menu check is on.
        tmrProtectRun.Enabled = mnuMonitorAutoExecuteProgram.Checked
    End Sub

    Private Sub mnuExecuteRestoreCommandTemporarily_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExecuteRestoreCommandTemporarily.Click
        Dim lvi As System.Windows.Forms.ListViewItem, bi As cBackupItem
        ' The chosen items are the checked ones in checkbox mode and the selected ones otherwise.
        ' Both are passed as IList so one loop handles either.
        Dim items As IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), _
                                    IList)
        If items.Count = 0 Then Return
        For Each lvi In items
            bi = CType(lvi.Tag, cBackupItem)
            If bi IsNot Nothing Then
                ' The current action type is saved before it is replaced with Restore, so it can
                ' be set back after the temporary restore.
                bi.ExecuteRestoreCommandTemporarilyOldActionType = bi.ActionType
                bi.ExecuteRestoreCommandTemporarily = True
                bi.ActionType = cBackupItem.eActionType.Restore
                ' Items are only marked here; no restore is started by this handler.
                bi.IWantToBackup = True
            End If
        Next
    End Sub

    Private Sub mnuBugReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBugReport.Click
        MailToMe(MyResources.GetString("frmMainResStr045"), MyResources.GetString("frmMainResStr046"))
    End Sub

    Private Sub mnuSetUserFolderPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetUserFolderPath.Click
        Dim dlg As New frmUserFolder
        dlg.ShowDialog(Me)
    End Sub

    Private Sub tmrProtectRun_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProtectRun.Tick
        ' Any failing step, such as a missing file or a failed move, is skipped, and the handler
        ' goes on to the next statement.
        On Error Resume Next
        ' The rest of the handler runs only on ticks where the wrapped counter comes back to 0;
        ' from 4 it becomes 5 Mod 5 = 0.
        a += 1 : a = a Mod 5
        If a <> 0 Then Return
        Dim bakNew As String, bakOld As String
        Dim strCmd As String
        bakNew = Path.Combine(Application.StartupPath, "ProtectRunMachineNew.reg")
        If File.Exists(bakNew) Then File.Delete(bakNew)
        strCmd = "regedit /e """ & bakNew & """ HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        ' Wait is True, so the export is finished before the file is measured below.
        Shell(strCmd, AppWinStyle.Hide, True)
        bakOld = Path.Combine(Application.StartupPath, "ProtectRunMachineOld.reg")
        ' On the first run the snapshot is kept as the baseline and nothing is compared.
        If Not File.Exists(bakOld) Then
            File.Move(bakNew, bakOld) '第一次监控
        ElseIf FileLen(bakNew) <> FileLen(bakOld) Then
            ' The new snapshot becomes the baseline before the question is asked, so each change
            ' is reported only once.
            File.Delete(bakOld) '删除旧的
            File.Move(bakNew, bakOld) '更换文件名
            If Not ShowQuestion(MyResources.GetString("frmMainResStr047"), "") Then
                ' When ShowQuestion returns False, regedit and the new snapshot in Notepad are
                ' opened so the user can inspect the entries.
                Shell("RegEdit.exe", AppWinStyle.MaximizedFocus, False)
                Shell("Notepad.exe " & bakOld, AppWinStyle.NormalFocus, False)
                ShowInformation(MyResources.GetString("frmMainResStr048"), "")
            End If
        End If
        ' The same steps run for the current user's Run key, with its own pair of snapshot files.
        bakNew = Path.Combine(Application.StartupPath, "ProtectRunUserNew.reg")
        If File.Exists(bakNew) Then File.Delete(bakNew)
        strCmd = "regedit /e """ & bakNew & """ HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        Shell(strCmd, AppWinStyle.Hide, True)
        bakOld = Path.Combine(Application.StartupPath, "ProtectRunUserOld.reg")
        If Not File.Exists(bakOld) Then
            File.Move(bakNew, bakOld) '第一次监控
        ElseIf FileLen(bakNew) <> FileLen(bakOld) Then
            File.Delete(bakOld) '删除旧的
            File.Move(bakNew, bakOld) '更换文件名
            If Not ShowQuestion(MyResources.GetString("frmMainResStr047"), "") Then
                Shell("RegEdit.exe", AppWinStyle.MaximizedFocus, False)
                Shell("Notepad.exe " & bakOld, AppWinStyle.NormalFocus, False)
                ShowInformation(MyResources.GetString("frmMainResStr050"), "")
            End If
        End If
    End Sub
#End Region

#Region "工具栏事件"

    Private Sub tbMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbMain.ButtonClick
        ' Buttons are told apart by tooltip text, so each button needs a distinct tooltip; the
        ' first match in this chain wins.
        Dim s As String = e.Button.ToolTipText
        If s = tbbQuickNewItem.ToolTipText Then
            ' Most buttons reuse the menu handlers through PerformClick, so the toolbar and the
            ' menus share one code path.
            mnuQuickNewItemWizard.PerformClick()
        ElseIf s = tbbNewItem.ToolTipText Then
            mnuNewItem.PerformClick()
        ElseIf s = tbbDeleteItem.ToolTipText Then
            mnuDeleteItem.PerformClick()
        ElseIf s = tbbCloneItem.ToolTipText Then
            mnuCloneItem.PerformClick()
        ElseIf s = tbbNewRegItem.ToolTipText Then
            mnuNewRegItem.PerformClick()
        ElseIf s = tbbDeleteRegItem.ToolTipText Then
            mnuDeleteRegItem.PerformClick()
        ElseIf s = tbbOptions.ToolTipText Then
            mnuOptions.PerformClick()
        ElseIf s = tbbMailToMe.ToolTipText Then
            MailToMe(MyResources.GetString("frmMainResStr051"), "About BackupKingX")
        ElseIf s = tbbHelp.ToolTipText Then
            mnuHelpContent.PerformClick()
        End If
    End Sub

#End Region


#Region "mnuEnableHotKey_Click处理菜单的 启用/停用 热键功能 "
    Private Sub mnuEnableHotKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnableHotKey.Click
        mnuEnableHotKey.Checked = Not mnuEnableHotKey.Checked
        ' The window handle and the new check state are passed together, so the hotkey follows the
        ' menu check.
        RegistryMyHotKey(Handle.ToInt32, mnuEnableHotKey.Checked)
    End Sub

#End Region

    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' When minimized with mnuSysIcon checked, the window leaves the taskbar.
        If WindowState = FormWindowState.Minimized AndAlso mnuSysIcon.Checked Then
            Hide()
        End If
    End Sub

    Private Sub mnuUseCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUseCheckBox.Click
        mnuUseCheckBox.Checked = Not mnuUseCheckBox.Checked
        lvMain.CheckBoxes = mnuUseCheckBox.Checked
        Dim lvi As ListViewItem
        ' When the mode changes, checks are copied from selection or selection from checks, so the
        ' same items stay chosen for handlers that read lvMain.CheckedItems or SelectedItems.
        If lvMain.CheckBoxes Then
            For Each lvi In lvMain.Items
                lvi.Checked = lvi.Selected
            Next
        Else
            For Each lvi In lvMain.Items
                lvi.Selected = lvi.Checked
            Next
        End If
    End Sub

    Private Sub mnuShowProgressWhenBackuping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowProgressWhenBackuping.Click
        mnuShowProgressWhenBackuping.Checked = Not mnuShowProgressWhenBackuping.Checked
        ' The progress window's visibility follows this menu's check; the context-menu toggle
        ' below sets the same window.
        g_frmProgress.Visible = mnuShowProgressWhenBackuping.Checked
    End Sub

    Private Sub cmnuShowProgressBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuShowProgressBar.Click
        cmnuShowProgressBar.Checked = Not cmnuShowProgressBar.Checked
        g_frmProgress.Visible = cmnuShowProgressBar.Checked
    End Sub

    Private Sub mnuVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVersion.Click
        ShowInformation(Application.ProductVersion, "")
    End Sub

    Private Sub frmMain_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' With the "/AutoRun" command line the form hides itself on its first five visibility
        ' changes, counting with i.
        If Command() = "/AutoRun" AndAlso i < 5 Then
            Me.Visible = False
            i += 1
            Exit Sub
        End If
        ' The USB check is skipped on machines whose name contains "DEVPC01", when BINDUSB is off,
        ' or when g is odd.
        If Me.Visible AndAlso _
            Environment.MachineName.IndexOf("DEVPC01") = -1 AndAlso _
            BINDUSB AndAlso g Mod 2 = 0 AndAlso Not CheckUSBDeviceExist() Then
            ' Incrementing g makes it odd, so the next showing takes the branch below instead of
            ' checking again.
            g += 1
            ' The prompt repeats while the user picks Retry and no device is found. A found device
            ' jumps to cont1 and leaves the form shown. Cancel hides the form, then execution
            ' reaches cont1 as well.
            Do While MsgBox(MyResources.GetString("frmMainResStr053"), MsgBoxStyle.RetryCancel, "BackupKingX") = DialogResult.Retry
                If CheckUSBDeviceExist() Then
                    GoTo cont1
                End If
            Loop
            Me.Visible = False
cont1:      HasShowed = True
        ElseIf Me.Visible AndAlso _
            Environment.MachineName.IndexOf("DEVPC01") = -1 AndAlso _
            BINDUSB AndAlso g Mod 2 = 1 Then
            ' On an odd count the form is hidden with no check, and g becomes even again, so the
            ' check runs on the next showing.
            g += 1
            Me.Visible = False
        End If

    End Sub

    Private Sub mnuSoftwareRegistryInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSoftwareRegistryInfo.Click
        Dim frmReg As New frmRegSoftware
        frmReg.ShowDialog(Me)
    End Sub

End Class
