' Runs the main window's startup and shutdown and its option menus. On load, LoadConfig restores
' menu checks, list view state and g_ variables through Record, and fills empty folder paths with
' defaults. Only then do the two item loaders read every XML file from those folders into the
' shared collections, the list view and the registry menu. Closing either minimizes the window or
' does a full shutdown: it saves items, then config, then waits for the backup manage thread.
' Language clicks store a culture name, and the UI of every open form is refreshed from it.
#Region "Imports"

Imports System.IO
Imports System.Threading
Imports Microsoft.Win32
Imports BackupKingX.basBackupKingX
Imports GalroRo.basMoto
Imports BackupKingX.clsSysTrayIcon
Imports System.Drawing
Imports System.Windows.Forms


#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Context Menu"

    ''' <summary>
    ''' Serves both the main and context language menus. Both menus are unchecked first, then the
    ''' pair whose Text matches the sender is checked, so the two menus always show one shared
    ''' selection.
    ''' </summary>
    Private Sub mnuLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnglish.Click, cmnuEnglish.Click, mnuTraditionalChinese.Click, cmnuTraditionalChinese.Click, mnuSimpleChinese.Click, cmnuSimpleChinese.Click, mnuJapanese.Click, cmnuJapanese.Click
        Dim tmi As MenuItem
        Dim mnu As MenuItem = sender
        For Each tmi In Me.mnuLanguage.MenuItems
            tmi.Checked = False
        Next

        For Each tmi In Me.cmnuLanguage.MenuItems
            tmi.Checked = False
        Next

        Select Case mnu.Text
            Case mnuEnglish.Text
                SaveSetting(Application.ProductName, "Config", "Culture", "en-US")
                mnuEnglish.Checked = True
                cmnuEnglish.Checked = True
            Case mnuTraditionalChinese.Text
                SaveSetting(Application.ProductName, "Config", "Culture", "zh-CHT")
                mnuTraditionalChinese.Checked = True
                cmnuTraditionalChinese.Checked = True
            Case mnuSimpleChinese.Text
                SaveSetting(Application.ProductName, "Config", "Culture", "zh-CHS")
                mnuSimpleChinese.Checked = True
                cmnuSimpleChinese.Checked = True
            Case mnuJapanese.Text
                SaveSetting(Application.ProductName, "Config", "Culture", "ja-JP")
                mnuJapanese.Checked = True
                cmnuJapanese.Checked = True
        End Select


        ' Reads the stored culture back, defaulting to en-US, and applies it. The current thread
        ' and the backup manage thread both get it, because strings resolved on either thread
        ' follow its own UI culture.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(GetSetting(Application.ProductName, "Config", "Culture", "en-US"))
        If Not cBackupItem.BackupManageThread Is Nothing Then
            cBackupItem.BackupManageThread.CurrentUICulture = New System.Globalization.CultureInfo(GetSetting(Application.ProductName, "Config", "Culture", "en-US"))
        End If

        ' Recreates the resource manager so later GetString calls resolve against the newly
        ' selected culture.
        MyResources = New Resources.ResourceManager("BackupKingX.ResStr", System.Reflection.Assembly.GetExecutingAssembly())

        UpdateUI()
        ' Secondary forms that are already open would otherwise keep text in the old language
        ' until they are reopened.
        If g_frmNewItem IsNot Nothing Then
            g_frmNewItem.UpdateUI()
        End If

        If Not g_frmNewRegItem Is Nothing Then
            g_frmNewRegItem.UpdateUI()
        End If

        If Not g_frmWizard Is Nothing Then
            g_frmWizard.UpdateUI()
        End If
    End Sub


    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click, cmnuExit.Click
        ' Without this flag, frmMain_Closing only minimizes the window and cancels the close.
        ProgramExit = True
        Me.Close()
    End Sub

#End Region

#Region "Load Form"

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not UsbButtonRegisterNotify(Me.Handle) Then
            End If
            sbpAction.Text += " "
            LoadConfig()
            LoadBackupItem()
            LoadRegBackupItem()
            ' Seven columns, all sorted as text, starting on column 0 in ascending order.
            m_sortMgr = New cListViewSortManager(lvMain, New Type() {GetType(cListViewTextSort), GetType(cListViewTextSort), GetType(cListViewTextSort), GetType(cListViewTextSort), GetType(cListViewTextSort), GetType(cListViewTextSort), GetType(cListViewTextSort)}, 0, SortOrder.Ascending)
            lvMain.Focus()
            ' Count is used as a Boolean, so any nonzero count focuses the first row.
            If lvMain.Items.Count Then
                lvMain.Items(0).Focused = True
            End If

            ' The tray icon object is always created so that tooltip updates work; the icon itself
            ' is only shown when mnuSysIcon is checked.
            SysIcon = New clsSysTrayIcon(Me.Handle.ToInt32, cmnuNTI)

            If mnuSysIcon.Checked Then
                SysIcon.CreateIcon(Me.Icon, "")
            End If
            SysIcon.UpdateTooltip(MyResources.GetString("frmMainResStr001"))

            ' When DataStorVer is False, ChangeSysMenu customizes the window menu. Otherwise one
            ' entry is removed from the system menu and an item with command id 1002 is appended.
            If Not DataStorVer Then
                ChangeSysMenu(Me.Handle.ToInt32)
            Else
                Dim sysMenuHandle As Integer = GetSystemMenu(Me.Handle.ToInt32, False)
                RemoveMenu(sysMenuHandle, &H7, &H1000)
                AppendMenu(sysMenuHandle, 0, 1002, "&Email To Me!")


            End If
            UpdateMainText(Nothing)
            ' Stores the character code of "B" (66) as the key used by the hotkey registration on
            ' the next line.
            HotFx(0) = Asc("B")
            RegistryMyHotKey(Me.Handle.ToInt32, mnuEnableHotKey.Checked)

            ' Attaches the language handler to every item in both language menus, including items
            ' added without a Handles clause.
            For Each mni As MenuItem In mnuLanguage.MenuItems
                AddHandler mni.Click, AddressOf mnuLanguage_Click
            Next
            For Each mni As MenuItem In cmnuLanguage.MenuItems
                AddHandler mni.Click, AddressOf mnuLanguage_Click
            Next
            g_SysIcon = New Icon(GetEmbeddedResource("BackupKingX.SysIcon1.ico"))
            SetMsg(CStr(Now))

            tbMain.Visible = Not DataStorVer
            lvMain.Visible = True
            lvMain.Enabled = True
        Catch ex As Exception
            ShowCritical(ex.Message, "")
        Finally
            If Not g_frmBegin Is Nothing Then
                g_frmBegin.Close()
            End If

            AnimateWindow(Me.Handle.ToInt32, 1000, &H20005)
            cBackupItem.AllHaveLoadedOver = True
        End Try


        ' File items flagged StartBackup are only marked here; registry items below are backed up
        ' at once, and only when the registry menu is visible.
        For Each RBI As cBackupItem In cBackupItem.BackupCollecion
            If RBI.StartBackup Then
                RBI.IWantToBackup = True
            End If
        Next

        If mnuRegistry.Visible Then
            For Each RBI As cRegBackupItem In cRegBackupItem.RegBackupCollecion
                If RBI.StartBackup Then
                    RBI.BackupNow()
                End If
            Next
            tmrRegItem.Enabled = True
            tmrProtectRun.Enabled = mnuMonitorAutoExecuteProgram.Checked
        End If


        lvMain.Refresh()

    End Sub
#End Region

    ''' <summary>
    ''' Kills any running MotoButton processes, retrying every 100 ms while the elapsed-time check
    ''' passes, then starts a fresh copy from the startup folder.
    ''' </summary>
    Private Sub ButtonDetectT()
        Try
            Dim sT As Date = Now
            While Process.GetProcessesByName("MotoButton").Length
                If Now.Subtract(sT).Seconds <= 3 Then
                    Process.GetProcessesByName("MotoButton")(0).Kill()

                    Thread.Sleep(100)
                Else
                    Exit While
                End If
            End While
        Catch ex As Exception

        End Try
        If File.Exists(Path.Combine(Application.StartupPath, "MotoButton.exe")) Then
            Try
                MotoButtonProcess = Process.Start(Path.Combine(Application.StartupPath, "MotoButton.exe"))
                Dim i As Integer
                ' Polls about every 100 ms, giving up after 31 polls, until the new process has a
                ' main window; that window is retitled and hidden.
                Do
                    Thread.Sleep(100)
                    MotoButtonProcess.Refresh()
                    If i > 30 Then Exit Do

                    i += 1
                Loop Until MotoButtonProcess.MainWindowHandle.ToInt32 <> 0
                SetWindowText(MotoButtonProcess.MainWindowHandle.ToInt32, "Moto ButtonDetectP")
                ShowWindow(MotoButtonProcess.MainWindowHandle.ToInt32, SW_HIDE)

                i = 0
                ' Waits in the same way for a window titled "Moto ButtonDetect" and hides it
                ' before hooking the process's first thread.
                Do
                    Thread.Sleep(100)
                    MotoButtonProcess.Refresh()
                    If i > 30 Then Exit Do

                    i += 1
                Loop Until FindWindow(Nothing, "Moto ButtonDetect") <> 0
                ShowWindow(FindWindow(Nothing, "Moto ButtonDetect"), SW_HIDE)
                ' Returns only on a successful hook or an exception. A failed hook falls through
                ' to the same message shown when the executable is absent.
                If SetAPIHook(Me.Handle.ToInt32, MotoButtonProcess.Threads(0).Id) Then
                    Return
                End If
            Catch ex As Exception
                Return
            End Try
        End If
        ShowCritical("Button Detect Program doesn't exist.", "")


    End Sub

#Region "Form Close"

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' On a machine whose name contains BUILDPC, closing always exits instead of minimizing.
        If Environment.MachineName.IndexOf("BUILDPC") <> -1 Then
            ProgramExit = True
        End If

        ' An ordinary close without ProgramExit is turned into a minimize, which keeps the program
        ' running in the background.
        If Not ProgramExit AndAlso Environment.MachineName.IndexOf("BUILDPC") = -1 Then
            Me.WindowState = FormWindowState.Minimized
            e.Cancel = True
            Return
        End If

        ' Items are written before config; SaveConfig does not touch the folder variables that the
        ' item saves use.
        SaveBackupItem()
        SaveRegBackupItem()
        SaveConfig()

        If SysIcon IsNot Nothing Then
            SysIcon.DeleteIcon()
        End If

        AnimateWindow(Me.Handle.ToInt32, 1000, &H10005)
        If g_frmNewItem IsNot Nothing Then
            g_frmNewItem.Close()
        End If
        If g_frmNewRegItem IsNot Nothing Then
            g_frmNewRegItem.Close()
        End If


        If cBackupItem.BackupManageThread IsNot Nothing Then

            ' Join blocks until the backup thread ends. The loop then keeps pumping messages until
            ' its state reports Aborted or Stopped.
            cBackupItem.BackupManageThread.Join()
            While cBackupItem.BackupManageThread.ThreadState <> ThreadState.Aborted AndAlso cBackupItem.BackupManageThread.ThreadState <> ThreadState.Stopped
                Application.DoEvents()
            End While
        End If

        ' From here on, a failing step is skipped and the next one runs; for example, a missing
        ' Run key or value does not stop the MsiExec launch.
        On Error Resume Next
        ' The WantUninstall flag is reset before the whole settings section is deleted. The
        ' program's Run entry is then removed, and MsiExec is started to uninstall the product
        ' code given below.
        If CBool(GetSetting(Application.ProductName, "Config", "WantUninstall", "False")) Then

            SaveSetting(Application.ProductName, "Config", "WantUninstall", "False")
            DeleteSetting(Application.ProductName)
            Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            key.DeleteValue(Application.ProductName)
            Dim Uninstaller As String = "{25A30CA5-FCA6-4589-B7A4-FB2495B8C6EC}"
            Process.Start("MsiExec.exe", "/passive /uninstall " & Uninstaller)
        End If

        ' The helper process started by ButtonDetectT is only killed if it is still running.
        If MotoButtonProcess IsNot Nothing AndAlso MotoButtonProcess.HasExited = False Then
            MotoButtonProcess.Kill()
        End If
    End Sub

#End Region

    Private Sub mnuTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTest.Click
        MsgBox(lvMain.Enabled)
        lvMain.Enabled = True
    End Sub

#Region "Load Reg Items"

    ''' <summary>
    ''' Deserializes each XML file in g_RegFolder and builds a numbered menu entry for it. Nothing
    ''' here catches errors, so an exception ends loading in frmMain_Load's Catch.
    ''' </summary>
    Private Sub LoadRegBackupItem()
        If Not Directory.Exists(g_RegFolder) Then
            Directory.CreateDirectory(g_RegFolder)
        End If

        Dim fn As String, i As Integer
        Dim mniTemp As MenuItem
        Dim thisRBI As cRegBackupItem
        For Each fn In Directory.GetFiles(g_RegFolder, "*.xml")
            thisRBI = cRegBackupItem.DeSerializeItem(fn)

            If Not thisRBI Is Nothing Then
                ' Numbering counts only files that deserialized, so with files A, B, C where B
                ' returns Nothing, the entries read "1.A" and "2.C".
                i += 1

                cRegBackupItem.RegBackupCollecion.Add(thisRBI)
                mniTemp = New MenuItem(CStr(i) & "." & thisRBI.Name)
                AddHandler mniTemp.Click, AddressOf mnuRegItemStart_Click
                ' The item keeps its menu entry, and the shared mnuRegItemStart_Click handler
                ' serves every entry.
                thisRBI.mnuMe = mniTemp
                Me.mnuRegistryBackup.MenuItems.Add(mniTemp)
            End If

        Next
    End Sub

#End Region

#Region "Load Backup Items"

    ''' <summary>
    ''' Each file is loaded in its own Try, so one unreadable file shows an error and the remaining
    ''' files still load.
    ''' </summary>
    Private Sub LoadBackupItem()
        If Not Directory.Exists(g_BackupItemFolder) Then
            Directory.CreateDirectory(g_BackupItemFolder)
        End If

        Dim fn As String
        Dim thisBI As cBackupItem
        For Each fn In Directory.GetFiles(g_BackupItemFolder, "*.xml")
            thisBI = Nothing
            Try
                thisBI = cBackupItem.DeSerializeItem(fn)

            Catch ex As Exception
                ShowCritical("Load Item Error:" & ex.Message, "")
            Finally
                ' Finally adds the item only when deserialization returned an object, so a failed
                ' file adds nothing.
                If Not thisBI Is Nothing Then
                    cBackupItem.BackupCollecion.Add(thisBI)
                    AddBackupItemToLvMain(thisBI)
                End If
            End Try
        Next
    End Sub

#End Region

#Region "Save BackupItems"

    ''' <summary>
    ''' Each item is written to Name &amp; ".xml", so two items with the same Name end up in one
    ''' file, and the last one written wins.
    ''' </summary>
    Private Sub SaveRegBackupItem()
        ' An empty folder setting skips saving entirely instead of writing relative to the working
        ' directory.
        If g_RegFolder.Length = 0 Then Return
        If Not Directory.Exists(g_RegFolder) Then
            Directory.CreateDirectory(g_RegFolder)
        End If

        For Each tRBI As cRegBackupItem In cRegBackupItem.RegBackupCollecion
            tRBI.SerializeMe(Path.Combine(g_RegFolder, tRBI.Name & ".xml"))
        Next
    End Sub

    Private Sub SaveBackupItem()
        If g_BackupItemFolder.Length = 0 Then Return
        If Not Directory.Exists(g_BackupItemFolder) Then
            Directory.CreateDirectory(g_BackupItemFolder)
        End If

        For Each tBI As cBackupItem In cBackupItem.BackupCollecion
            tBI.SerializeMe(Path.Combine(g_BackupItemFolder, tBI.Name & ".xml"))
        Next
    End Sub

#End Region

#Region "Option Handle"

    ''' <summary>
    ''' Menus, the list view and g_ variables are registered with Record by name, and LoadRecord
    ''' then restores all of them together. Registration must come before LoadRecord.
    ''' </summary>
    Public Sub LoadConfig()
        Record.AddMnu(mnuSysIcon, "mnuSysIcon")
        Record.AddMnu(mnuSaveDataInTime, "mnuSaveDataInTime")
        Record.AddMnu(mnuEnableToolTip, "mnuEnableToolTip")

        ' Both language menus read the same index keys, so item i in either menu gets the same
        ' saved check state.
        For Each tLang As MenuItem In Me.mnuLanguage.MenuItems
            tLang.Checked = CBool(GetSetting(Application.ProductName, "Language", CStr(tLang.Index), "False"))
        Next


        For Each tLang As MenuItem In Me.cmnuLanguage.MenuItems
            tLang.Checked = CBool(GetSetting(Application.ProductName, "Language", CStr(tLang.Index), "False"))
        Next


        Record.AddMnu(mnuOptions, "mnuOptions")
        Record.AddMnu(mnuLsvDetail, "mnuLsvDetail")
        Record.AddMnu(mnuLsvLarge, "mnuLsvLarge")
        Record.AddMnu(cmnuLsvDetail, "cmnuLsvDetail")
        Record.AddMnu(cmnuLsvLarge, "cmnuLsvLarge")

        Record.AddMnu(mnuMonitorAutoExecuteProgram, "mnuMonitorAutoExecuteProgram")
        Record.AddMnu(mnuEnableHotKey, "mnuEnableHotKey")
        Record.AddMnu(mnuUseCheckBox, "mnuUseCheckBox")
        Record.AddMnu(mnuShowProgressWhenBackuping, "mnuShowProgressWhenBackuping")
        Record.AddOcx(Me.lvMain)

        Record.AddVar("g_ActionType")
        Record.AddVar("g_Copies")
        Record.AddVar("g_Destination")
        Record.AddVar("g_Enable")
        Record.AddVar("g_Hidden")
        Record.AddVar("g_IfSameNotBackup")
        Record.AddVar("g_IncludeSub")
        Record.AddVar("g_KeepPath")
        Record.AddVar("g_MaxFileLen")
        Record.AddVar("g_OverWrite")
        Record.AddVar("g_StartBackup")
        Record.AddVar("g_System")
        Record.AddVar("g_DynamicSource")
        Record.AddVar("g_DynamicDestination")
        Record.AddVar("g_BackupItemFolder")
        Record.AddVar("g_RegFolder")
        Record.AddVar("g_RegDestination")
        Record.AddVar("g_LogFolder")
        Record.AddVar("g_LogMaxLength")
        Record.AddVar("g_RightMenu")
        Record.AddVar("g_AutoRun")
        Record.AddVar("g_GenLog")
        Record.AddVar("g_CopyBufferSize")
        Record.AddVar("g_RegStartBackup")
        Record.AddVar("g_RegEnable")
        Record.AddVar("g_RegOverWrite")
        Record.AddVar("g_RegDeadline")
        Record.LoadRecord()

        tmrProtectRun.Enabled = mnuMonitorAutoExecuteProgram.Checked
        lvMain.CheckBoxes = mnuUseCheckBox.Checked
        lvMain.View = IIf(mnuLsvLarge.Checked, View.LargeIcon, View.Details)
        SetLsvViewToMenu()

        If FirstRun Then
        End If

        ' Default folders under the startup path are only applied after LoadRecord, so they
        ' replace only values that are still empty after the restore.
        If g_BackupItemFolder.Length = 0 Then
            g_BackupItemFolder = Path.Combine(Application.StartupPath, "BackupItem")
        End If

        If g_RegFolder.Length = 0 Then
            g_RegFolder = Path.Combine(Application.StartupPath, "RegItem")
        End If

        If g_RegDestination.Length = 0 Then
            g_RegDestination = Path.Combine(Application.StartupPath, "RegDestination")
        End If

        If g_LogFolder.Length = 0 Then
            g_LogFolder = Path.Combine(Application.StartupPath, "LogItem")
        End If

        ' The default "Clicked" leaves each filter on when nothing is stored yet. SaveConfig
        ' stores "" for an off filter, and the zero length maps that back to a Nothing Tag.
        cmdViewBackup.Tag = IIf(GetSetting(Application.ProductName, "ViewFilter", "ViewBackup", "Clicked").Length = 0, Nothing, "Clicked")
        cmdViewRestore.Tag = IIf(GetSetting(Application.ProductName, "ViewFilter", "ViewRestore", "Clicked").Length = 0, Nothing, "Clicked")
        cmdViewSynchronize.Tag = IIf(GetSetting(Application.ProductName, "ViewFilter", "ViewSynchronize", "Clicked").Length = 0, Nothing, "Clicked")

        ' The resource name drops the three-letter "cmd" prefix and adds "D" when the filter is
        ' on; for example, a tagged cmdViewBackup loads "<ProductName>.ViewBackupD.gif".
        cmdViewBackup.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(Application.ProductName & "." & cmdViewBackup.Name.Substring(3) & IIf(cmdViewBackup.Tag Is Nothing, "", "D") & ".gif"))
        cmdViewRestore.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(Application.ProductName & "." & cmdViewRestore.Name.Substring(3) & IIf(cmdViewRestore.Tag Is Nothing, "", "D") & ".gif"))
        cmdViewSynchronize.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(Application.ProductName & "." & cmdViewSynchronize.Name.Substring(3) & IIf(cmdViewSynchronize.Tag Is Nothing, "", "D") & ".gif"))
    End Sub


    ''' <summary>
    ''' Saves the Record state, the language checks and the filter tags. Only the main language menu
    ''' is written, and LoadConfig uses those same keys for both menus.
    ''' </summary>
    Public Sub SaveConfig()
        Record.SaveRecord()
        For Each tLang As MenuItem In Me.mnuLanguage.MenuItems
            SaveSetting(Application.ProductName, "Language", CStr(tLang.Index), CStr(tLang.Checked))
        Next

        SaveSetting(Application.ProductName, "ViewFilter", "ViewBackup", CStr(IIf(cmdViewBackup.Tag Is Nothing, "", "Clicked")))
        SaveSetting(Application.ProductName, "ViewFilter", "ViewRestore", CStr(IIf(cmdViewRestore.Tag Is Nothing, "", "Clicked")))
        SaveSetting(Application.ProductName, "ViewFilter", "ViewSynchronize", CStr(IIf(cmdViewSynchronize.Tag Is Nothing, "", "Clicked")))
    End Sub

    ''' <summary>
    ''' Checks the main menu entry that matches the list view's current view. The last two lines
    ''' copy that state to the context menu, so an unmatched view leaves all four entries unchecked.
    ''' </summary>
    Private Sub SetLsvViewToMenu()
        mnuLsvDetail.Checked = False
        mnuLsvLarge.Checked = False
        Select Case lvMain.View
            Case View.Details
                mnuLsvDetail.Checked = True
                cmnuLsvDetail.Checked = True
            Case View.LargeIcon
                mnuLsvLarge.Checked = True
                cmnuLsvLarge.Checked = True
        End Select
        cmnuLsvDetail.Checked = mnuLsvDetail.Checked
        cmnuLsvLarge.Checked = mnuLsvLarge.Checked
    End Sub

#Region "Menu Click"
    ''' <summary>
    ''' Keeps the main and context view menus in step with each other and with lvMain.View.
    ''' </summary>
    Private Sub mnuLsvLarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLsvLarge.Click, cmnuLsvLarge.Click
        mnuLsvLarge.Checked = True
        cmnuLsvLarge.Checked = True
        mnuLsvDetail.Checked = False
        cmnuLsvDetail.Checked = False
        lvMain.View = View.LargeIcon
    End Sub

    Private Sub mnuLsvDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLsvDetail.Click, cmnuLsvDetail.Click
        mnuLsvLarge.Checked = False
        cmnuLsvLarge.Checked = False
        mnuLsvDetail.Checked = True
        cmnuLsvDetail.Checked = True
        lvMain.View = View.Details
    End Sub

#End Region

#End Region

#Region "New BI"

    ''' <summary>
    ''' Takes the item built by the wizard and adds it to the list view and the collection. An empty
    ''' Name means no item, and it is ignored.
    ''' </summary>
    Friend Sub QuickFormAddBackupItem(ByVal frm As frmWizard)
        Dim tBI As cBackupItem = frm.BackupItem
        If tBI.Name = "" Then
            Return
        End If
        AddBackupItemToLvMain(tBI)
        cBackupItem.BackupCollecion.Add(tBI)
        ' Writes the item at once only when mnuSaveDataInTime is checked; otherwise the file is
        ' written by SaveBackupItem at shutdown.
        If mnuSaveDataInTime.Checked Then
            tBI.SerializeMe(Path.Combine(g_BackupItemFolder, tBI.Name & ".xml"))
        End If
    End Sub

#End Region

    Private Sub mnuQuickNewItemWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuickNewItemWizard.Click
        ' Each click opens a new modeless wizard around a fresh item, so this handler returns
        ' without waiting for it.
        Dim frmWizard As frmWizard = New frmWizard(New cBackupItem)
        frmWizard.Show()
    End Sub

    Private Sub mnuNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewItem.Click, cmnuNewItem.Click
        ' With DataStorUI set, the create button's handler is used instead of the dialog.
        If DataStorUI Then
            cmdCreate_Click(Nothing, Nothing)
        Else

            Dim newItem As cBackupItem = New cBackupItem
            ' A single frmNewItem instance is reused; later calls swap in the new item through
            ' SetNewBI rather than building a new form.
            If g_frmNewItem Is Nothing Then
                g_frmNewItem = New frmNewItem(newItem)
            Else
                g_frmNewItem.SetNewBI(newItem)
            End If
            ' ShowDialog blocks until the dialog closes, and the dialog fills in newItem. If the
            ' Name is still empty afterwards, nothing is added.
            g_frmNewItem.ShowDialog(Me)

            If newItem.Name = "" Then
                Return
            End If

            AddBackupItemToLvMain(newItem)
            cBackupItem.BackupCollecion.Add(newItem)
            If mnuSaveDataInTime.Checked Then
                newItem.SerializeMe(Path.Combine(g_BackupItemFolder, newItem.Name & ".xml"))
            End If
        End If
    End Sub
End Class
