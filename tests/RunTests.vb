Imports System.IO
Imports BackupKingX

Public Class RunTests
    ''' <summary>
    ''' FormatAllow "*.*" lets every file name through, and IsNewItem False marks the item as one
    ''' already set up. The VB function name doubles as its return variable.
    ''' </summary>
    Private Function NewItem(ByVal source As String, ByVal destination As String) As cBackupItem
        NewItem = New cBackupItem
        NewItem.Name = "Rules"
        NewItem.Source = source
        NewItem.Destination = destination
        NewItem.FormatAllow = "*.*"
        NewItem.IsNewItem = False
    End Function

    ''' <summary>
    ''' Starts the program with one saved item, its path not kept, and returns the item it lists.
    ''' </summary>
    Private Function StartWithItem(ByVal source As String, ByVal destination As String) As cBackupItem
        ' The item is saved and the program started from the saved settings. The returned item is
        ' the one the program lists in its first row, not bi.
        Dim bi As cBackupItem = NewItem(source, destination)
        bi.KeepPath = False
        SaveItem(bi)
        Return CType(StartMain(False).lvMain.Items(0).Tag, cBackupItem)
    End Function

    ''' <summary>
    ''' The write time is set after writing, because WriteAllText itself sets it to now.
    ''' </summary>
    Private Sub Write(ByVal file As String, ByVal text As String, ByVal time As Date)
        IO.File.WriteAllText(file, text)
        IO.File.SetLastWriteTime(file, time)
    End Sub

    <Fact>
    Public Sub BackupCopiesWhatTheItemsOptionsSay()
        StartMain()
        Try
            Dim source As String = DriveFolder("s"), destination As String = DriveFolder("b")
            Dim old As Date = Now.AddHours(-2)
            Directory.CreateDirectory(Path.Combine(source, "sub"))
            Write(Path.Combine(source, "new.txt"), "new", old)
            Write(Path.Combine(source, "skip.tmp"), "tmp", old)
            ' 100 characters is over MaxFileLenToDeny of 50, so this file must be skipped.
            Write(Path.Combine(source, "big.txt"), New String("x"c, 100), old)
            Write(Path.Combine(source, "sub", "s.txt"), "sub", old)
            ' The source, one hour old, is newer than its two-hour-old backup, so it is copied.
            Write(Path.Combine(source, "newer.txt"), "source", Now.AddHours(-1))
            Write(Path.Combine(destination, "newer.txt"), "backup", old)
            ' With equal times, the backup is left as it is.
            Write(Path.Combine(source, "same.txt"), "source", old)
            Write(Path.Combine(destination, "same.txt"), "backup", old)
            ' Older than its backup, by a whole minute: OverWrite puts the source back.
            Write(Path.Combine(source, "older.txt"), "source", old)
            Write(Path.Combine(destination, "older.txt"), "backup", old.AddMinutes(1))
            Dim bi As cBackupItem = NewItem(source, destination)
            bi.KeepPath = False
            bi.IncludeSub = False
            bi.FormatDeny = "*.tmp"
            bi.MaxFileLenToDeny = 50
            bi.BackupNow()
            Assert.Equal("new", File.ReadAllText(Path.Combine(destination, "new.txt")))
            Assert.False(File.Exists(Path.Combine(destination, "skip.tmp")))
            Assert.False(File.Exists(Path.Combine(destination, "big.txt")))
            Assert.False(File.Exists(Path.Combine(destination, "sub", "s.txt")))
            Assert.Equal("source", File.ReadAllText(Path.Combine(destination, "newer.txt")))
            Assert.Equal("backup", File.ReadAllText(Path.Combine(destination, "same.txt")))
            Assert.Equal("source", File.ReadAllText(Path.Combine(destination, "older.txt")))

            ' With sub-folders and the path kept, the source lands under the destination without its root.
            bi.IncludeSub = True
            bi.KeepPath = True
            bi.BackupNow()
            ' Substring(3) takes a three-character root off the source path before it is joined
            ' under the destination.
            Assert.Equal("sub", File.ReadAllText(Path.Combine(destination, source.Substring(3), "sub", "s.txt")))

            ' A destination that has no drive is reported, and the run ends there.
            bi.Destination = ""
            bi.KeepPath = False
            ' OK answers the message about the missing drive.
            Click(AddressOf bi.BackupNow, DialogResult.OK)
            ' No file is copied into the working directory by the run that ended early.
            Assert.False(File.Exists("new.txt"))
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub RunOnItsOwnThreadEndsAndHidesTheProgressWindow()
        FreshSettings()
        Dim source As String = DriveFolder("s"), destination As String = DriveFolder("b")
        For i As Integer = 1 To 200
            File.WriteAllText(Path.Combine(source, i & ".txt"), CStr(i))
        Next
        Dim bi As cBackupItem = StartWithItem(source, destination)
        Dim frm As frmMain = g_frmMain
        Try
            ' The progress window shows while the main window is in the tray.
            frm.cmnuHideMain.PerformClick()
            frm.cmnuShowProgressBar.PerformClick()
            Assert.True(g_frmProgress.Visible)
            ' A hang, of the run or of the windows' thread, ends the test process instead of stalling CI.
            Using watchdog As New Threading.Timer(Sub(state) Environment.FailFast("The run on its own thread hangs."), Nothing, 60000, Threading.Timeout.Infinite)
                frm.StartBackupWithItem(bi)
                ' The loop ends when the run has set LastTime, stopped and hidden the progress
                ' window, or after 30 seconds. The asserts then show which of these failed.
                Dim until As Date = Now.AddSeconds(30)
                Do
                    Pump(100)
                Loop Until (bi.LastTime <> "" AndAlso Not bi.IsBackuping AndAlso Not g_frmProgress.Visible) OrElse Now > until
            End Using
            Assert.False(bi.IsBackuping)
            Assert.False(g_frmProgress.Visible)
            Assert.Equal(200, Directory.GetFiles(destination).Length)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub SchedulesFlagTheItemOnlyOnTheirDayAndTime()
        StartMain()
        Try
            If Now.Second > 57 Then Threading.Thread.Sleep(3000)
            Dim time As String = Now.ToString("HH:mm")
            Dim today As Integer = Weekday(Now) - 1
            Dim bi As cBackupItem = NewItem(DriveFolder("s"), DriveFolder("b"))
            ' Each pair is a schedule and the expected flag. Day 7 matches any day, tomorrow does
            ' not match, today five minutes ago does not match, and today now does match.
            For Each c In New Object() {New Object() {"7|" & time, True}, New Object() {((today + 1) Mod 7) & "|" & time, False}, New Object() {today & "|" & Now.AddMinutes(-5).ToString("HH:mm"), False}, New Object() {today & "|" & time, True}}
                bi.Schedule = c(0)
                ' The flag is reset before each call so that the assert sees only that call's
                ' result.
                bi.IWantToBackup = False
                bi.TimerItem(Nothing)
                Assert.Equal(CBool(c(1)), bi.IWantToBackup)
            Next
            ' Every other week, 300 cycles on: the 301st is skipped, the 302nd runs.
            bi.Schedule = today & "|" & time
            bi.FreqWeek = 1
            bi.FreqWeekCount = 300
            For Each runs As Boolean In New Boolean() {False, True}
                bi.IWantToBackup = False
                bi.TimerItem(Nothing)
                Assert.Equal(runs, bi.IWantToBackup)
            Next
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub RestoreOnceCopiesBackAndKeepsTheItemsSettings()
        FreshSettings()
        Dim source As String = DriveFolder("s"), destination As String = DriveFolder("b")
        File.WriteAllText(Path.Combine(destination, "a.txt"), "saved")
        Dim bi As cBackupItem = StartWithItem(source, destination)
        Dim frm As frmMain = g_frmMain
        Try
            ' The restore-once command works on the selected row.
            frm.lvMain.Items(0).Selected = True
            frm.mnuExecuteRestoreCommandTemporarily.PerformClick()
            Dim until As Date = Now.AddSeconds(20)
            ' The wait is for both the file copied back and the action type returned to Backup.
            Do Until (File.Exists(Path.Combine(source, "a.txt")) AndAlso bi.ActionType = cBackupItem.eActionType.Backup) OrElse Now > until
                Pump(100)
            Loop
            Assert.Equal("saved", File.ReadAllText(Path.Combine(source, "a.txt")))
            Assert.Equal(cBackupItem.eActionType.Backup, bi.ActionType)
            ' KeepPath stays as StartWithItem saved it.
            Assert.False(bi.KeepPath)
            ' An item set to Restore afterwards stays a Restore after its run.
            frm.cmnuActionTypeRestore.PerformClick()
            Assert.Equal(cBackupItem.eActionType.Restore, bi.ActionType)
            bi.BackupNow()
            Assert.Equal(cBackupItem.eActionType.Restore, bi.ActionType)
        Finally
            ExitMain()
        End Try
    End Sub
    <Fact>
    Public Sub SynchronizeCopiesWhatEachSideLacks()
        StartMain()
        Try
            Dim source As String = DriveFolder("s"), destination As String = DriveFolder("b")
            ' Each side has a file the other lacks, at the top and two folders down.
            File.WriteAllText(Path.Combine(source, "here.txt"), "here")
            File.WriteAllText(Path.Combine(destination, "there.txt"), "there")
            Directory.CreateDirectory(Path.Combine(source, "a", "deep"))
            Directory.CreateDirectory(Path.Combine(destination, "b", "deep"))
            File.WriteAllText(Path.Combine(source, "a", "deep", "a.txt"), "a")
            File.WriteAllText(Path.Combine(destination, "b", "deep", "b.txt"), "b")
            Dim bi As cBackupItem = NewItem(source, destination)
            bi.KeepPath = False
            bi.ActionType = cBackupItem.eActionType.Synchronize
            bi.BackupNow()
            Assert.Equal("here", File.ReadAllText(Path.Combine(destination, "here.txt")))
            Assert.Equal("there", File.ReadAllText(Path.Combine(source, "there.txt")))
            ' Sub-folders keep their place on the other side, so a second run has nothing to copy.
            Assert.Equal("a", File.ReadAllText(Path.Combine(destination, "a", "deep", "a.txt")))
            Assert.Equal("b", File.ReadAllText(Path.Combine(source, "b", "deep", "b.txt")))
            bi.BackupNow()
            ' After the first run both sides match, so the second run collects no files to copy.
            Assert.Equal(0, bi.FileCollection.Count)
            ' The destination holds four files in all: here.txt, there.txt, a\deep\a.txt and
            ' b\deep\b.txt.
            Assert.Equal(4, Directory.GetFiles(destination, "*", SearchOption.AllDirectories).Length)
            ' A destination that ends in its separator, as a drive's root does, keeps it.
            bi.Destination = destination & Path.DirectorySeparatorChar
            bi.BackupNow()
            Assert.Equal(destination & Path.DirectorySeparatorChar, bi.Destination)
        Finally
            ExitMain()
        End Try
    End Sub
End Class
