Imports System.IO
Imports Microsoft.Win32
Imports BackupKingX

''' <summary>
''' The registry menu, with the stand-in for regedit (stubs/regedit) that the build puts beside the
''' program, where Mono finds it. Each test has keys of its own: Mono keeps an open key's values in
''' the process, while regedit works in a process of its own.
''' </summary>
Public Class RegistryTests
    Private Const UserShellFolders As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders"

    ''' <summary>
    ''' Waits for what a regedit started without waiting does.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' The deadline is 20 seconds, and the loop pumps messages in 100 ms steps so that the
        ' program's timers and its dialogs keep running while the outside regedit works. The final
        ' assert checks done once more, so a timeout fails the test instead of returning quietly.
        Dim until As Date = Now.AddSeconds(20)
        Do Until done() OrElse Now > until
            Pump(100)
        Loop
        Assert.True(done())
    End Sub

    ''' <summary>
    ''' OpenSubKey opens the key read-only and gives Nothing when it is missing, and GetValue gives
    ''' Nothing for a missing value. Callers therefore compare with "x".Equals(ReadValue(...)),
    ''' which is False on Nothing instead of throwing.
    ''' </summary>
    Private Shared Function ReadValue(ByVal keyName As String, ByVal name As String) As Object
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(keyName)
            Return If(key Is Nothing, Nothing, key.GetValue(name))
        End Using
    End Function

    ''' <summary>
    ''' CreateSubKey opens the key or creates it. A value of Nothing deletes the name, and False
    ''' means a name that is already gone is no error. Cleanup relies on this to put back a value
    ''' that did not exist before.
    ''' </summary>
    Private Shared Sub WriteValue(ByVal keyName As String, ByVal name As String, ByVal value As Object)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(keyName)
            If value Is Nothing Then key.DeleteValue(name, False) Else key.SetValue(name, value)
        End Using
    End Sub

    <Fact>
    Public Sub RegistryItemIsExportedOnItsSchedule()
        Const Key As String = "Software\BkxItemTest"
        WriteValue(Key, "Text", "a ""b"" \c")
        ' The value sits in a sub-key and is stored as a DWORD, so the export must include
        ' sub-keys: 42 is written as dword:0000002a.
        WriteValue(Key & "\Sub", "Count", 42)
        ' Due in the coming minute; in the afternoon this tells "HH:mm" from "hh:mm".
        Dim due As Date = Now.AddMinutes(1)
        ' This fills the new-item dialog. cmdTimeAdd puts the hour and minute into the schedule
        ' before OK closes the dialog.
        Dim fill As Action(Of Form) = Sub(f)
                                          Dim dlg As frmNewRegItem = CType(f, frmNewRegItem)
                                          dlg.txtName.Text = "Item"
                                          dlg.txtKey.Text = "HKEY_CURRENT_USER\" & Key
                                          ' For example, when due is 14:31, "HH" gives "14" where
                                          ' "hh" would give "02".
                                          dlg.txtHour.Text = due.ToString("HH")
                                          dlg.txtMinute.Text = due.ToString("mm")
                                          dlg.cmdTimeAdd.PerformClick()
                                          dlg.cmdOK.PerformClick()
                                      End Sub
        Dim frm As frmMain = StartMain()
        ' The export is expected in RegDestination under WorkDir, named after the item.
        Dim reg As String = Path.Combine(WorkDir, "RegDestination", "Item.reg")
        Try
            Click(AddressOf frm.mnuNewRegItem.PerformClick, fill)
            ' The first item is listed right after mnuRegItemStart and numbered "1.".
            Assert.Equal("1.Item", frm.mnuRegistryBackup.MenuItems(frm.mnuRegItemStart.Index + 1).Text)
            Assert.True(frm.tmrRegItem.Enabled)
            ' The interval is shortened to 100 ms so that ticks come often enough for the wait
            ' below.
            frm.tmrRegItem.Interval = 100
            ' The wait is on the sub-key's value because regedit writes it after the parent key's
            ' section. Once it is there, the whole file has been written.
            WaitFor(Function() File.Exists(reg) AndAlso File.ReadAllText(reg).Contains("""Count""=dword:0000002a"))
            ' The timer is stopped so that no later tick starts another export while the file is
            ' read.
            frm.tmrRegItem.Stop()
            Assert.Contains("[HKEY_CURRENT_USER\" & Key & "]" & vbCrLf & """Text""=""a \""b\"" \\c""", File.ReadAllText(reg))
            ' The sub-key's name is compared ignoring case, because the export need not keep its
            ' case.
            Assert.Contains("[HKEY_CURRENT_USER\" & Key & "\Sub]", File.ReadAllText(reg), StringComparison.OrdinalIgnoreCase)
        Finally
            ' ExitMain runs in Finally so that a failed assert still closes the program before the
            ' next StartMain.
            ExitMain()
        End Try
        ' Saved at exit, listed again at the next start; renamed there, only the new name comes back.
        frm = StartMain(False)
        Try
            Dim entry As MenuItem = frm.mnuRegistryBackup.MenuItems(frm.mnuRegItemStart.Index + 1)
            Assert.Equal("1.Item", entry.Text)
            ' The answers are given in turn: Yes to the question that clicking an existing entry
            ' raises, then the item dialog, where only the name is changed.
            Click(AddressOf entry.PerformClick, DialogResult.Yes, New Action(Of Form)(Sub(f)
                                                                                          CType(f, frmNewRegItem).txtName.Text = "Renamed"
                                                                                          CType(f, frmNewRegItem).cmdOK.PerformClick()
                                                                                      End Sub))
        Finally
            ExitMain()
        End Try
        frm = StartMain(False)
        Try
            ' One item, not two, shows that the rename replaced the saved item instead of adding a
            ' new one.
            Assert.Equal(1, cRegBackupItem.RegBackupCollecion.Count)
            Assert.Equal("1.Renamed", frm.mnuRegistryBackup.MenuItems(frm.mnuRegItemStart.Index + 1).Text)
        Finally
            ExitMain()
            ' False keeps DeleteSubKeyTree from throwing when the key is already gone.
            Registry.CurrentUser.DeleteSubKeyTree(Key, False)
        End Try
    End Sub

    <Fact>
    Public Sub NewRegistryItemsTakeTheOptionsValues()
        Dim frm As frmMain = StartMain()
        Try
            ' Each option is set to a value that can be told apart in the joined text, so all four
            ' are checked at once.
            frm.g_RegStartBackup = True
            frm.g_RegEnable = False
            frm.g_RegOverWrite = False
            frm.g_RegDeadline = 7
            ' The dialog's controls are read inside the callback, before Cancel closes the dialog.
            Dim shown As String = Nothing
            Click(AddressOf frm.mnuNewRegItem.PerformClick, New Action(Of Form)(Sub(f)
                                                                                    Dim dlg As frmNewRegItem = CType(f, frmNewRegItem)
                                                                                    shown = dlg.chkStartBackup.Checked & " " & dlg.chkEnable.Checked & " " & dlg.chkOverWrite.Checked & " " & dlg.txtDeadline.Text
                                                                                    dlg.cmdCancel.PerformClick()
                                                                                End Sub))
            Assert.Equal("True False False 7", shown)
            frm.AddRegItemFromKey("HKEY_CURRENT_USER\Software\BkxOptionsTest")
            Dim item As cRegBackupItem = CType(cRegBackupItem.RegBackupCollecion(0), cRegBackupItem)
            ' An item made from a key, without the dialog, takes the same four option values.
            Assert.Equal("True False False 7", item.StartBackup & " " & item.Enable & " " & item.OverWrite & " " & item.Deadline)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub EveryOtherCycleStillRunsPastTwoHundredFiftyFiveCycles()
        Dim frm As frmMain = StartMain()
        Try
            ' Past second 57, a three-second sleep keeps the minute from rolling over between
            ' building the "HH:mm" schedule and the ticks.
            If Now.Second > 57 Then Threading.Thread.Sleep(3000)
            Dim r As New cRegBackupItem(New RichTextBox)
            r.Name = "Cycles"
            r.Key = "HKEY_CURRENT_USER\Software\BkxCycleTest"
            r.IsRegNewItem = False
            ' The day is Weekday - 1, so Sunday is 0. For example, Monday at 09:05 gives
            ' "1|09:05".
            r.Schedule = (Weekday(Now) - 1) & "|" & Now.ToString("HH:mm")
            ' FreqWeek 1 with a count of 300 means the first tick below is skipped and the second
            ' runs, as the loop's False, True expects.
            r.FreqWeek = 1
            ' One day/time pair is one cycle a tick: 300 ticks are 300 cycles.
            r.FreqWeekCount = 300
            frm.AddRegItemToMenu(r)
            ' OnTick is the protected method of the Windows Forms Timer that raises Tick. Invoking
            ' it runs one tick at once, without waiting for the interval.
            Dim tick As Reflection.MethodInfo = GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            For Each runs As Boolean In New Boolean() {False, True}
                ' The log is cleared before each tick so that the assert sees only that tick's
                ' output.
                r.rtbLog.Clear()
                tick.Invoke(frm.tmrRegItem, New Object() {EventArgs.Empty})
                Assert.Equal(runs, r.rtbLog.Text.Contains("Start Backup Registry[Cycles]"))
            Next
            ' The header above the entries names no item: answering No to it backs up none.
            r.rtbLog.Clear()
            ' The menu click shows a modal dialog and does not return until it closes. This timer
            ' ticks inside that dialog's message loop, and setting DialogResult on the modal form
            ' closes it with No.
            Using answer As New Timer
                answer.Interval = 100
                AddHandler answer.Tick, Sub()
                                            ' OpenForms is copied first because closing a form
                                            ' changes the collection during the loop.
                                            For Each f As Form In New ArrayList(Application.OpenForms)
                                                If f.Modal Then f.DialogResult = DialogResult.No
                                            Next
                                        End Sub
                answer.Start()
                frm.mnuRegItemStart.PerformClick()
            End Using
            Assert.Equal("", r.rtbLog.Text)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub SoftwareKeysAreExportedRestoredAndAddedOnceAsItems()
        Const Vendor As String = "BkxSoftwareTest"
        WriteValue("Software\" & Vendor & "\Product", "Name", "before")
        Dim checkedKey As String = Nothing, folder As String = Nothing
        Dim work As Action(Of Form) = Sub(f)
                                          Dim dlg As frmRegSoftware = CType(f, frmRegSoftware)
                                          ' The first control of tvRegistry is its TreeView. Only
                                          ' the children of its first root are checked here, and
                                          ' only the vendor's node ends up checked.
                                          For Each n As TreeNode In CType(dlg.tvRegistry.Controls(0), TreeView).Nodes(0).Nodes
                                              n.Checked = String.Equals(n.Text, Vendor, StringComparison.OrdinalIgnoreCase)
                                          Next
                                          ' The checked path is the full key name. It is used for
                                          ' the expected file name and for the item's key.
                                          checkedKey = dlg.tvRegistry.GetCheckedPath()
                                          dlg.txtDestination.Text = folder
                                          dlg.cmdStartCreate.PerformClick()
                                          ' The file is named after the key as Mono lists it (lower-cased).
                                          Dim reg As String = Path.Combine(folder, checkedKey.Substring(checkedKey.LastIndexOf("\") + 1) & ".reg")
                                          WaitFor(Function() File.Exists(reg) AndAlso File.ReadAllText(reg).Contains("before"))
                                          ' The value is changed after the export, so finding
                                          ' "before" again proves that the restore imported the
                                          ' file.
                                          WriteValue("Software\" & Vendor & "\Product", "Name", "after")
                                          dlg.mnuRecover.PerformClick()
                                          WaitFor(Function() "before".Equals(ReadValue("Software\" & Vendor & "\Product", "Name")))
                                          dlg.mnuAddKeyToRegItem.PerformClick()
                                          dlg.mnuAddKeyToRegItem.PerformClick()
                                          dlg.Close()
                                      End Sub
        Dim frm As frmMain = StartMain()
        ' folder is set after the callback was built. The callback reads the variable when it
        ' runs, so it sees this path.
        folder = Path.Combine(WorkDir, "Software")
        Try
            ' No: the folder is not opened (Explorer is not here).
            Click(AddressOf frm.mnuSoftwareRegistryInfo.PerformClick, work, DialogResult.No, DialogResult.OK, DialogResult.OK, DialogResult.OK)
            Assert.Contains("regedit.exe /e """ & Path.GetFileName(checkedKey) & ".reg"" """ & checkedKey & """", File.ReadAllText(Path.Combine(folder, "SWBackup_Software_Info.bat")))
            Assert.True(File.Exists(Path.Combine(folder, "Restore_Software_Info.bat")))
            ' A key added again is the same item, and it takes part in the schedule.
            Assert.Equal(1, cRegBackupItem.RegBackupCollecion.Count)
            Dim item As cRegBackupItem = CType(cRegBackupItem.RegBackupCollecion(0), cRegBackupItem)
            Assert.Equal(checkedKey, item.Key)
            Assert.False(item.IsRegNewItem)

            ' The vendor in both hives: each key has a file of its own, and the restore script imports both.
            Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\" & Vendor & "\Product")
                key.SetValue("Name", "machine")
            End Using
            ' A fresh folder ensures that the restore script read below lists only this run's
            ' files.
            folder = Path.Combine(WorkDir, "BothHives")
            Click(AddressOf frm.mnuSoftwareRegistryInfo.PerformClick, New Action(Of Form)(Sub(f)
                                                                                              Dim dlg As frmRegSoftware = CType(f, frmRegSoftware)
                                                                                              For Each root As TreeNode In CType(dlg.tvRegistry.Controls(0), TreeView).Nodes
                                                                                                  For Each n As TreeNode In root.Nodes
                                                                                                      n.Checked = String.Equals(n.Text, Vendor, StringComparison.OrdinalIgnoreCase)
                                                                                                  Next
                                                                                              Next
                                                                                              dlg.txtDestination.Text = folder
                                                                                              dlg.cmdStartCreate.PerformClick()
                                                                                              dlg.Close()
                                                                                          End Sub), DialogResult.No)
            Dim restored As New List(Of String)
            For Each line As String In File.ReadAllLines(Path.Combine(folder, "Restore_Software_Info.bat"))
                ' The text between the first pair of quotes is the .reg file name. For example,
                ' regedit.exe "x.reg" splits to "x.reg" at index 1, which is then combined with
                ' the folder.
                If line.StartsWith("regedit.exe") Then restored.Add(Path.Combine(folder, line.Split(""""c)(1)))
            Next
            ' Both hives hold a key of the same name, yet each must get a file of its own.
            Assert.Equal(2, restored.Distinct().Count())
            WaitFor(Function() File.Exists(restored(0)) AndAlso File.ReadAllText(restored(0)).Contains("before"))
            WaitFor(Function() File.Exists(restored(1)) AndAlso File.ReadAllText(restored(1)).Contains("machine"))
        Finally
            ExitMain()
            ' Cleanup covers both hives, and False ignores a key that was never made.
            Registry.CurrentUser.DeleteSubKeyTree("Software\" & Vendor, False)
            Registry.LocalMachine.DeleteSubKeyTree("Software\" & Vendor, False)
        End Try
    End Sub

    <Fact>
    Public Sub UserFoldersAreBackedUpSetAndRestored()
        ' This records whether the key existed, so cleanup either puts the old values back or
        ' deletes the whole key.
        Dim existed As Boolean
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(UserShellFolders)
            existed = key IsNot Nothing
        End Using
        ' A missing value reads as Nothing, and writing Nothing back in cleanup deletes it again.
        Dim old As Object = ReadValue(UserShellFolders, "Personal"), oldDesktop As Object = ReadValue(UserShellFolders, "Desktop")
        ' The fixed paths make the two values easy to find in the export and after the restore.
        WriteValue(UserShellFolders, "Personal", "/b/Documents")
        WriteValue(UserShellFolders, "Desktop", "/b/Desktop")
        Dim frm As frmMain = StartMain()
        Dim saved As String = Path.Combine(WorkDir, "folders.reg")
        Dim setPersonal As Action(Of Form) = Sub(f)
                                                 Dim dlg As frmUserFolder = CType(f, frmUserFolder)
                                                 ' Default has no path for Desktop; the one it has stays.
                                                 dlg.cmdDefault.PerformClick()
                                                 ' The selected entry decides which value the path in
                                                 ' txtUserFolder is written to.
                                                 dlg.cbUserFolder.SelectedItem = "Personal"
                                                 dlg.txtUserFolder.FilePath = WorkDir
                                                 dlg.cmdOK.PerformClick()
                                             End Sub
        Try
            ' saved is given as the file to export to, then OK answers the message that follows.
            Click(AddressOf frm.mnuBackupUserFolderPath.PerformClick, saved, DialogResult.OK)
            WaitFor(Function() File.Exists(saved) AndAlso File.ReadAllText(saved).Contains("""Personal""=""/b/Documents"""))
            Click(AddressOf frm.mnuSetUserFolderPath.PerformClick, setPersonal)
            Assert.Equal(WorkDir, ReadValue(UserShellFolders, "Personal"))
            Assert.Equal("/b/Desktop", ReadValue(UserShellFolders, "Desktop"))
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(UserShellFolders)
                ' After Default, AppData is stored as REG_EXPAND_SZ, the kind whose %variable%
                ' references are expanded when read.
                Assert.Equal(RegistryValueKind.ExpandString, key.GetValueKind("AppData"))
            End Using
            ' The answers are given in turn: Yes to confirm the restore, then the file to import,
            ' then OK.
            Click(AddressOf frm.mnuRestoreUserFolderPath.PerformClick, DialogResult.Yes, saved, DialogResult.OK)
            WaitFor(Function() "/b/Documents".Equals(ReadValue(UserShellFolders, "Personal")))
        Finally
            ExitMain()
            If existed Then
                WriteValue(UserShellFolders, "Personal", old)
                WriteValue(UserShellFolders, "Desktop", oldDesktop)
            Else
                Registry.CurrentUser.DeleteSubKeyTree(UserShellFolders, False)
            End If
        End Try
    End Sub

    <Fact>
    Public Sub EveryRegFileOfAFolderIsImported()
        Const Key As String = "Software\BkxImportTest"
        Dim frm As frmMain = StartMain()
        Dim folder As String = Path.Combine(WorkDir, "Import")
        Directory.CreateDirectory(folder)
        ' Two REGEDIT4 files each set a different value in the same key, so each file's import is
        ' seen on its own.
        File.WriteAllText(Path.Combine(folder, "a.reg"), "REGEDIT4" & vbCrLf & vbCrLf & "[HKEY_CURRENT_USER\" & Key & "]" & vbCrLf & """A""=""1""" & vbCrLf)
        File.WriteAllText(Path.Combine(folder, "b.reg"), "REGEDIT4" & vbCrLf & vbCrLf & "[HKEY_CURRENT_USER\" & Key & "]" & vbCrLf & """B""=dword:00000002" & vbCrLf)
        ' The folder dialog opens on the desktop, and OK picks it.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", folder)
        Try
            ' The answers are given in turn: OK picks the folder, Yes confirms the import, and OK
            ' answers the last message.
            Click(AddressOf frm.mnuImportSomeFolderRegistry.PerformClick, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            ' Both imports run at once, into one key.
            WaitFor(Function() "1".Equals(ReadValue(Key, "A")) AndAlso 2.Equals(ReadValue(Key, "B")))
        Finally
            ' The variable is cleared so that later folder dialogs do not open on this folder.
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Nothing)
            ExitMain()
            Registry.CurrentUser.DeleteSubKeyTree(Key, False)
        End Try
    End Sub

    <Fact>
    Public Sub ProgramSettingsAreBackedUpResetAndRestored()
        Dim frm As frmMain = StartMain()
        Dim saved As String = Path.Combine(WorkDir, "settings.reg")
        ' The test expects the g_RegFolder setting to hold the RegItem folder under WorkDir.
        Dim regFolder As String = Path.Combine(WorkDir, "RegItem")
        Try
            Click(AddressOf frm.mnuBackupProgramSettings.PerformClick, saved, DialogResult.OK)
            WaitFor(Function() File.Exists(saved) AndAlso File.ReadAllText(saved).Contains("""g_RegFolder""=""" & regFolder & """"))
            Click(AddressOf frm.mnuResetProgramSettings.PerformClick, DialogResult.Yes)
            ' GetSetting returns "" when the setting is missing, so "" shows that the reset
            ' removed it.
            Assert.Equal("", GetSetting("BackupKingX", "MotoVarRecord-frmMain", "g_RegFolder"))
            Click(AddressOf frm.mnuRestoreProgramSettings.PerformClick, DialogResult.Yes, saved, DialogResult.OK)
            WaitFor(Function() GetSetting("BackupKingX", "MotoVarRecord-frmMain", "g_RegFolder") = regFolder)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub RunKeyMonitorAsksWhenTheRunKeyChanged()
        Const Run As String = "Software\Microsoft\Windows\CurrentVersion\Run"
        ' The monitor keeps its exports beside the program (here the test host).
        Dim baseline As String = Path.Combine(Application.StartupPath, "ProtectRunUserOld.reg")
        File.Delete(baseline)
        WriteValue(Run, "BkxTest", "a")
        Dim frm As frmMain = StartMain()
        Try
            frm.mnuMonitorAutoExecuteProgram.PerformClick()
            ' A 20 ms interval lets the monitor compare the key almost at once.
            frm.tmrProtectRun.Interval = 20
            WaitFor(Function() File.Exists(baseline))
            WriteValue(Run, "BkxTest", "a longer value")
            ' No: regedit's window and Notepad are not opened.
            Click(Sub() WaitFor(Function() File.ReadAllText(baseline).Contains("a longer value")), DialogResult.No)
            frm.mnuMonitorAutoExecuteProgram.PerformClick()
        Finally
            ExitMain()
            ' Writing Nothing deletes the test's value from Run.
            WriteValue(Run, "BkxTest", Nothing)
            ' Every ProtectRun*.reg export the monitor made beside the program is removed.
            For Each f As String In Directory.GetFiles(Application.StartupPath, "ProtectRun*.reg")
                File.Delete(f)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub OpenRegeditStartsTheStandIn()
        Dim frm As frmMain = StartMain()
        Try
            ' Process.Start throws when regedit.exe is not found; the stand-in has no window and ends.
            frm.mnuOpenRegedit.PerformClick()
        Finally
            ExitMain()
        End Try
    End Sub
End Class
