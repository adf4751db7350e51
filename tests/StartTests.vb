Imports System.IO
Imports BackupKingX

Public Class StartTests
    <Fact>
    Public Sub MainWindowLoadsAndListsTheSavedItems()
        FreshSettings()
        Dim item As New cBackupItem
        item.Name = "Saved"
        item.Source = WorkDir
        item.Destination = Path.Combine(WorkDir, "Out")
        SaveItem(item)

        Dim frm As frmMain = StartMain(False)
        Try
            Assert.True(cBackupItem.AllHaveLoadedOver)
            Assert.True(frm.Visible)
            Assert.Same(frm.mnuMain, frm.Menu)
            Assert.Equal(1, frm.lvMain.Items.Count)
            Assert.Equal("Saved", CType(frm.lvMain.Items(0).Tag, cBackupItem).Name)
            ' The side buttons switch the pages.
            frm.cmdLanguage.PerformClick()
            Assert.True(frm.pLanguage.Visible)
            Assert.False(frm.pDefault.Visible)
            frm.cmdDefault.PerformClick()
            Assert.True(frm.pDefault.Visible)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub SecondStartEndsWhileTheFirstHoldsTheMailslot()
        ' This process takes the mailslot name, as a running first instance does.
        Assert.NotEqual(-1, CreateMailslot("\\.\mailslot\BackupKingX", 0, 0, IntPtr.Zero))
        Dim info As New ProcessStartInfo("mono", """" & GetType(frmMain).Assembly.Location & """")
        info.UseShellExecute = False
        Using second As Process = Process.Start(info)
            ' Without the name taken it would go on to the USB check and wait for the user.
            Assert.True(second.WaitForExit(30000))
            Assert.Equal(0, second.ExitCode)
        End Using
    End Sub
    <Fact>
    Public Sub TrayMenuHidesAndShowsTheWindowAndClosingKeepsItRunning()
        Dim frm As frmMain = StartMain()
        Try
            ' The tray icon is on by default; the menu item turns it off and on.
            Assert.True(frm.mnuSysIcon.Checked)
            frm.mnuSysIcon.PerformClick()
            Assert.False(frm.mnuSysIcon.Checked)
            frm.mnuSysIcon.PerformClick()
            ' Closing only minimizes the window (a window manager then hides it to the tray).
            frm.Close()
            Pump()
            Assert.False(frm.IsDisposed)
            frm.cmnuHideMain.PerformClick()
            Assert.False(frm.Visible)
            frm.cmnuShowMain.PerformClick()
            Assert.True(frm.Visible)
        Finally
            ExitMain()
        End Try
    End Sub
End Class
