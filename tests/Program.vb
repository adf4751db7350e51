Imports System.IO
Imports Microsoft.Win32
Imports BackupKingX

''' <summary>
''' Starts the program the way Sub Main does once the USB check has passed: a test's own call sets
''' BINDUSB = False, and the program's folders are set to a fresh folder of the test's, as a user
''' sets them in Options.
''' </summary>
Friend Module Program
    Public WorkDir As String

    Public Sub FreshSettings()
        Registry.CurrentUser.CreateSubKey("Software\VB and VBA Program Settings").DeleteSubKeyTree("BackupKingX", False)
        WorkDir = Path.Combine(Path.GetTempPath(), "bkx-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(WorkDir)
        For Each folder As String In New String() {"BackupItem", "RegItem", "RegDestination", "LogItem"}
            SaveSetting("BackupKingX", "MotoVarRecord-frmMain", "g_" & IIf(folder = "BackupItem", "BackupItemFolder", IIf(folder = "RegItem", "RegFolder", IIf(folder = "LogItem", "LogFolder", folder))), Path.Combine(WorkDir, folder))
        Next
    End Sub

    Public Function StartMain(Optional ByVal fresh As Boolean = True) As frmMain
        If fresh Then FreshSettings()
        BINDUSB = False
        ProgramExit = False
        cBackupItem.AllHaveLoadedOver = False
        cBackupItem.BackupCollecion.Clear()
        cRegBackupItem.RegBackupCollecion.Clear()
        MyResources = New Resources.ResourceManager("BackupKingX.ResStr", GetType(frmMain).Assembly)
        g_frmBegin = New frmBegin
        g_frmBegin.Show()
        Application.DoEvents()
        g_frmProgress = New frmProgress
        g_frmProgress.Visible = False
        g_frmMain = New frmMain
        g_frmMain.Show()
        Pump()
        Return g_frmMain
    End Function

    Public Sub ExitMain()
        g_frmMain.mnuExit.PerformClick()
        Pump()
        g_frmMain = Nothing
    End Sub

    Public Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub
End Module
