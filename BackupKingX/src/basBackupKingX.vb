' Starts the program and holds the shared state, Win32 and USB-library declarations and helpers
' that the forms use. Main reads the command line first. Uninstall switches and /RefreshSysIcon
' act and then exit, while a mailslot named after the product serves as a single-instance lock,
' and a second launch hands off to the running window with WM_PreInstance. A first run of a newer
' version wipes the saved settings; then the USB binding check must pass before the forms are
' built and the message loop runs on frmMain. The USB check reads vendor and product IDs from
' USB.ini, writes the USB root-hub names to HubName.txt and asks UsbButton.dll for matching
' devices. UpdateMainText saves the running window's caption to the settings so later launches can
' find it with FindWindow.
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Globalization
Imports Microsoft.Win32

Module basBackupKingX

    Public g_SelectedFolder As String = ""
    Public ResizeInterval As Integer = 500
    Public CheckPuttyProcessInterval As Integer = 500
    ''' <summary>
    ''' Standard ShowWindow show-state values; SW_MAXIMIZE and SW_SHOWMAXIMIZED share the value 3.
    ''' </summary>
    Public Const SW_MAXIMIZE = 3
    Public Const SW_MINIMIZE = 6
    Public Const SW_NORMAL = 1
    Public Const SW_RESTORE = 9
    Public Const SW_SHOWMAXIMIZED = 3
    Public Const SW_SHOWMINIMIZED = 2
    Public Const SW_HIDE = 0
    ''' <summary>
    ''' GetWindow command that steps to the next window in Z order; InstanceToWnd walks the
    ''' top-level list with it.
    ''' </summary>
    Public Const GW_HWNDNEXT As Short = 2
    Public preMenuWinProc As Integer 'pfc_Class 中RtMenu所需
    Public Const WM_DESTROY = 2
    ''' <summary>
    ''' Index values for GetWindowLong and SetWindowLong; GWL_WNDPROC (-4) selects a window's
    ''' procedure.
    ''' </summary>
    Public Const GWL_WNDPROC = (-4)
    Public Const GWL_EXSTYLE = (-20)
    Public Const GWL_HINSTANCE = (-6)
    Public Const GWL_HWNDPARENT = (-8)
    Public Const GWL_ID = (-12)
    Public Const GWL_STYLE = (-16)
    Public Const GWL_USERDATA = (-21)
    Public Const DWL_DLGPROC = 4
    Public Const DWL_MSGRESULT = 0
    Public Const DWL_USER = 8
    Private mWnd As Integer
    Public prefrmMainWinProc As Integer
    ''' <summary>
    ''' Shape of a window procedure (handle, message, wParam, lParam, returning the message result),
    ''' which SetWindowLong takes.
    ''' </summary>
    Public Delegate Function MySubDelegate(ByVal hwnd As Integer, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' Single shared form instances: Main creates frmBegin, frmProgress and frmMain, and OnUIThread
    ''' and UpdateMainText go through g_frmMain.
    ''' </summary>
    Public g_frmMain As frmMain
    Public g_frmBegin As frmBegin
    Public g_frmNewItem As frmNewItem
    Public g_frmWizard As frmWizard
    Public g_frmNewRegItem As frmNewRegItem
    Public g_frmProgress As frmProgress
    Public PuttyPath As String
    Public MyResources As System.Resources.ResourceManager

    Public HT As New Hashtable
    ''' <summary>
    ''' Number of large-copy chunks between DoEvents calls in MotoFileCopy; it must be at least 1,
    ''' since it is the right operand of Mod.
    ''' </summary>
    Public CopySpeed As Integer = 1
    ''' <summary>
    ''' When True, Main refuses to start unless CheckUSBDeviceExist finds the bound USB device.
    ''' </summary>
    Public BINDUSB As Boolean = True
    Public DataStorVer As Boolean = True
    Public ProgramExit As Boolean
    ''' <summary>
    ''' Set by Main when the build's version number is above the saved Config/NowVersion.
    ''' </summary>
    Public FirstRun As Boolean
    Public IsRegister As Boolean
    Public UserName As String = ""
    Public SoftName As String = "BackupKingX"
    Public SoftNameCht As String = "BackupKingX"
    Public AlraLixUI As Boolean = False
    Public AlraLixVer As Boolean = False
    ''' <summary>
    ''' Hot key id passed to RegisterHotKey and UnregisterHotKey; RegistryMyHotKey uses element 0.
    ''' </summary>
    Public HotKeyID() As Integer = {1}
    ''' <summary>
    ''' The hot key's virtual key; it is pressed with Ctrl+Alt.
    ''' </summary>
    Public HotFx() As Integer = {0}
    ''' <summary>
    ''' WM_USER (&amp;H400) plus an offset, so both values lie in the private message range: a
    ''' second launch sends WM_PreInstance to the running window, and /RefreshSysIcon sends
    ''' WM_RefreshSysIcon.
    ''' </summary>
    Public Const WM_PreInstance As Integer = &H400 + 101
    Public Const WM_RefreshSysIcon As Integer = &H400 + 102

    ''' <summary>
    ''' Reports information about a volume by its root path; GetDriveID reads only the serial number
    ''' it fills in.
    ''' </summary>
    <DllImport("kernel32", EntryPoint:="GetVolumeInformationA", ExactSpelling:=True, SetLastError:=True, CharSet:=CharSet.Ansi)> _
    Private Function GetVolumeInformation(ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Long, ByVal lpMaximumComponentLength As Integer, ByVal lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer
    End Function
#Region "Windows API"
    <DllImport("user32", EntryPoint:="GetParent", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function GetParent(ByVal hwnd As Integer) As Integer : End Function

    <DllImport("user32", EntryPoint:="SetParent", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function SetParent(ByVal hWndChild As Integer, ByVal hWndNewParent As Integer) As Integer
    End Function

    <DllImport("user32", EntryPoint:="GetWindowThreadProcessId", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function GetWindowThreadProcessId( _
    ByVal hwnd As Integer, _
    ByRef lpdwProcessId As Integer _
    ) As Integer
    End Function

    <DllImport("user32", EntryPoint:="GetWindow", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function GetWindow( _
    ByVal hwnd As Integer, _
      ByVal wCmd As Integer _
    ) As Integer
    End Function

    <DllImport("user32", EntryPoint:="LockWindowUpdate", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function LockWindowUpdate(ByVal hwndLock As Integer) As Integer
    End Function

    <DllImport("user32", EntryPoint:="GetDesktopWindow", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function GetDesktopWindow() As Integer
    End Function
    <DllImport("kernel32", EntryPoint:="TerminateProcess", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function TerminateProcess(ByVal hProcess As Integer, ByVal uExitCode As Integer) As Integer
    End Function
    <DllImport("kernel32", EntryPoint:="GetCurrentProcess", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function GetCurrentProcess() As Integer
    End Function
    ''' <summary>
    ''' Declared under the name Putfocus but bound to the SetFocus entry point.
    ''' </summary>
    <DllImport("user32", EntryPoint:="SetFocus", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function Putfocus(ByVal hwnd As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="ShowWindow", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function ShowWindow(ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="SetWindowTextA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function SetWindowText(ByVal hwnd As Integer, ByVal lpString As String) As Integer
    End Function
    <DllImport("user32", EntryPoint:="DestroyWindow", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function DestroyWindow(ByVal hwnd As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="IsWindowEnabled", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function IsWindowEnabled(ByVal hwnd As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="MoveWindow", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function MoveWindow(ByVal hwnd As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, _
    ByVal bRepaint As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="SetWindowLongA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function SetWindowLong(ByVal hwnd As Integer, ByVal nIndex As Integer, ByRef wNewWord As basBackupKingX.MySubDelegate) As Integer
    End Function
    <DllImport("user32", EntryPoint:="GetWindowLongA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function GetWindowLong(ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    End Function
    'VB function "CallWindowProcA" replaced with CallWindowProc
    <DllImport("user32", EntryPoint:="CallWindowProcA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function CallWindowProc(ByVal lpPrevWndFunc As Integer, ByVal hwnd As Integer, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="FindWindowA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    End Function
    <DllImport("user32", EntryPoint:="SendMessageA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function SendMessage(ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="SetForegroundWindow", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function SetForegroundWindow(ByVal hwnd As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="AnimateWindow", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function AnimateWindow(ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="GetSystemMenu", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function GetSystemMenu(ByVal hwnd As Integer, ByVal bRevert As Boolean) As Integer
    End Function
    <DllImport("user32", EntryPoint:="RemoveMenu", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function RemoveMenu(ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="AppendMenuA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function AppendMenu(ByVal hMenu As Integer, ByVal wFlags As Integer, ByVal wIDNewItem As Integer, ByVal lpNewItem As String) As Integer
    End Function
    <DllImport("user32", EntryPoint:="GetKeyState", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function GetKeyState(ByVal nVirtKey As Integer) As Short
    End Function
    <DllImport("user32", EntryPoint:="RegisterHotKey", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function RegisterHotKey(ByVal hwnd As Integer, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Integer
    End Function
    <DllImport("user32", EntryPoint:="UnregisterHotKey", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function UnregisterHotKey(ByVal hwnd As Integer, ByVal id As Integer) As Integer
    End Function
    ''' <summary>
    ''' Fails with -1 (INVALID_HANDLE_VALUE) when a mailslot of that name already exists, which Main
    ''' uses to detect a running instance.
    ''' </summary>
    <DllImport("kernel32", EntryPoint:="CreateMailslotA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function CreateMailslot(ByVal lpName As String, ByVal nMaxMessageSize As Integer, ByVal lReadTimeout As Integer, ByVal lpSecurityAttributes As IntPtr) As Integer
    End Function
    <DllImport("shell32", EntryPoint:="ShellExecuteA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function ShellExecute(ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    End Function
    '--API （其他）
    <DllImport("kernel32", EntryPoint:="GetPrivateProfileStringA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    End Function
    <DllImport("kernel32", EntryPoint:="WritePrivateProfileStringA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    End Function

#Region "來自DLL"
    ''' <summary>
    ''' Functions of the program's USB helper libraries, loaded when first called; a missing DLL
    ''' raises DllNotFoundException at that call.
    ''' </summary>
    <DllImport("UsbDllVC.dll", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function CheckDeviceExist(ByVal idVendor As UShort, ByVal idProduct As UShort) As Boolean
    End Function
    <DllImport("UsbDllVC.dll", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Sub GetVendorProductSerialNumber(ByVal strB As System.Text.StringBuilder)
    End Sub
    <DllImport("UsbDllVC.dll", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Sub GetVendorProduct(ByVal strB As System.Text.StringBuilder)
    End Sub
    <DllImport("UsbButton.dll", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function UsbButtonRegisterNotify(ByVal hWnd As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' CheckUSBDeviceExist treats a result above zero as the bound device being present.
    ''' </summary>
    <DllImport("UsbButton.dll", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Function GetUsbDeviceList(ByVal Vid As UShort, ByVal Pid As UShort) As Integer
    End Function
    <DllImport("UsbButton.dll", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)> _
    Public Sub ReleaseUsbDeviceList()
    End Sub
#End Region

#End Region

#Region "Windows Class--Subclass"
    ''' <summary>
    ''' Hooks the message stream of a window that was created elsewhere: the NativeWindow is
    ''' attached to the handle, and each message is raised as WindowProcedure before default
    ''' processing.
    ''' </summary>
    Public Class Subclass : Inherits System.Windows.Forms.NativeWindow

        ''' <summary>
        ''' Raised with the message ByRef, so a handler can change m, for example its Result, before
        ''' it is passed on.
        ''' </summary>
        Event WindowProcedure(ByRef m As System.Windows.Forms.Message)

        ' 透過句柄進行實例化
        Public Sub New(ByVal pWindowHandle As System.IntPtr)
            ' From here on, AssignHandle routes the window's messages through WndProc below.
            AssignHandle(pWindowHandle)
        End Sub

        ' 透過句柄進行實例化
        Public Sub New(ByVal pWindowHandle As Integer)
            ' Overload for handles kept as 32-bit Integers, as the Win32 declarations in this
            ' module return them.
            Dim hWnd As New System.IntPtr(pWindowHandle)
            AssignHandle(hWnd)
        End Sub

        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
            ' Listeners run first; the base call then forwards the possibly changed message to the
            ' window's previous procedure, so skipping it would swallow every message.
            RaiseEvent WindowProcedure(m)
            MyBase.WndProc(m)
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Windows Forms needs the single-threaded apartment on the UI thread for dialogs such as
    ''' OpenFileDialog.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()
        Dim hWnd As Integer
        ' Both handlers are installed before anything else so that start-up failures are shown
        ' too: one covers uncaught exceptions on any thread, and the other covers exceptions in
        ' Windows Forms event handlers on the UI thread.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf UnhandledExceptionFilter
        AddHandler Application.ThreadException, AddressOf OverrideClrDialog
        Dim CurVersion As Integer
        ' /UninstallMsi removes the installed MSI package by its product code through msiexec and
        ' quits without touching the settings.
        If Command() = "/UninstallMsi" Then
            Dim ProductCode As String = "{25A30CA5-FCA6-4589-B7A4-FB2495B8C6EC}"
            Process.Start("MsiExec.exe", "/x " & ProductCode)
            Application.Exit()
            Exit Sub
        End If
        ' /Uninstall deletes the settings tree that SaveSetting writes under HKCU\Software\VB and
        ' VBA Program Settings; if the tree is already missing, the exception is ignored.
        If Command() = "/Uninstall" Then
            Try
                Registry.CurrentUser.CreateSubKey("Software\VB and VBA Program Settings").DeleteSubKeyTree(Application.ProductName)
                ShowInformation("Delete Program's Settings successfully.", "")
            Catch ex As Exception
            End Try
        Else
            ' /RefreshSysIcon sends WM_RefreshSysIcon to a running instance; with none running the
            ' user chooses: No quits, and Yes falls through to a normal start.
            If Command() = "/RefreshSysIcon" Then
                ' FindWindow matches on the caption only, so a saved caption that no longer
                ' matches the window finds nothing and leaves hWnd at 0.
                hWnd = FindWindow(vbNullString, GetSetting(Application.ProductName, "Temp", "MeCaption", "Temp"))
                If hWnd <> 0 Then
                    SendMessage(hWnd, WM_RefreshSysIcon, 0, 0)
                    Application.Exit()
                    Exit Sub
                ElseIf ShowQuestion("You haven't executed " & Application.ProductName & ", and do you want to execute it?", Application.ProductName & " Ask...") Then
                    Exit Sub
                End If
            End If
            ' The mailslot handle is never closed, so the name stays taken for the life of this
            ' process. If creation fails, another instance owns it, and this launch brings that
            ' window forward, clears Temp/Command, sends WM_PreInstance and exits.
            If CreateMailslot("\\.\mailslot\" & Application.ProductName, 0, 0, Nothing) = -1 Then
                ' The running window is found by its saved caption, as for /RefreshSysIcon.
                hWnd = FindWindow(vbNullString, GetSetting(Application.ProductName, "Temp", "MeCaption", "Temp"))
                SetForegroundWindow(hWnd)
                SaveSetting(Application.ProductName, "Temp", "Command", "")
                SendMessage(hWnd, WM_PreInstance, 0, 0)
                Application.Exit()
                Exit Sub
            End If
            Thread.CurrentThread.Priority = ThreadPriority.Normal
            CurVersion = CInt(Application.ProductVersion.Substring(0, 3).Replace(".", ""))
            ' With no saved NowVersion, the default "0" makes the first launch count as FirstRun;
            ' a newer build then clears all saved settings once before the new version is written
            ' below.
            FirstRun = CurVersion > CDbl(GetSetting(Application.ProductName, "Config", "NowVersion", "0"))
            If FirstRun Then
                Try
                    Registry.CurrentUser.CreateSubKey("Software\VB and VBA Program Settings").DeleteSubKeyTree(Application.ProductName)
                Catch ex As Exception
                End Try
            End If
            ' These values are written on every start, after the optional wipe, so a wiped tree is
            ' refilled with its defaults.
            SaveSetting(Application.ProductName, "Config", "FirstRun", "False")
            SaveSetting(Application.ProductName, "Config", "WantUninstall", "False")
            SaveSetting(Application.ProductName, "Config", "NowVersion", CStr(CurVersion))
            SaveSetting(Application.ProductName, "Config", "Culture", "en-US")
            ' The culture read back is the en-US value just saved, so ResStr strings are looked up
            ' for en-US.
            Thread.CurrentThread.CurrentUICulture = New CultureInfo(GetSetting(Application.ProductName, "Config", "Culture", "en-US"))
            MyResources = New System.Resources.ResourceManager("BackupKingX.ResStr", System.Reflection.Assembly.GetExecutingAssembly())
            Application.DoEvents()
            ' The USB binding is skipped for /AutoRun launches and on machines whose name contains
            ' DEVPC; otherwise a missing device shows ResStr020 and ends the program before any
            ' form exists.
            If BINDUSB AndAlso Command() <> "/AutoRun" AndAlso Environment.MachineName.IndexOf("DEVPC") = -1 AndAlso Not CheckUSBDeviceExist() Then
                ShowCritical(MyResources.GetString("ResStr020"), "")
                ProgramExit = True
                Application.Exit()
                Exit Sub
            End If
            ' frmBegin is shown and painted first, and frmProgress and frmMain are built hidden;
            ' Application.Run makes frmMain the main form, so the message loop ends when it
            ' closes.
            g_frmBegin = New frmBegin
            g_frmBegin.Show()
            Application.DoEvents()
            g_frmProgress = New frmProgress
            g_frmProgress.Visible = False
            g_frmMain = New frmMain
            g_frmMain.Visible = False
            Application.Run(g_frmMain)
        End If
    End Sub

    ''' <summary>
    ''' Walks the top-level windows, starting from the one FindWindow(Nothing, Nothing) returns and
    ''' following GW_HWNDNEXT, and returns the first one with no parent whose owning process id
    ''' equals target_pid; the result stays 0 when none matches.
    ''' </summary>
    Public Function InstanceToWnd(ByVal target_pid As Integer) As Integer
        Dim hwnd As Integer
        Dim w_pid As Integer
        Dim ret As Integer
        hwnd = FindWindow(vbNullString, vbNullString)
        While hwnd <> 0
            If GetParent(hwnd) = 0 Then
                ret = GetWindowThreadProcessId(hwnd, w_pid)
                If w_pid = target_pid Then
                    InstanceToWnd = hwnd
                    Exit Function
                End If
            End If
            hwnd = GetWindow(hwnd, GW_HWNDNEXT)
        End While
    End Function

    ''' <summary>
    ''' Returns the volume serial number for a root path such as "C:\"; the API result is not
    ''' checked, so a failed call leaves the serial at 0.
    ''' </summary>
    Public Function GetDriveID(ByVal driveChar As String) As Long
        Dim VolumeSerialNumber As Long
        Dim nRtn As Integer
        Dim MaxComponentLength As Integer
        Dim FileSystemFlags As Integer
        Dim VolumeNameBuffer As String = New String(Chr(0), 255)
        Dim FileSystemNameBuffer As String = New String(Chr(0), 255)

        nRtn = GetVolumeInformation(driveChar, VolumeNameBuffer, 256, VolumeSerialNumber, MaxComponentLength, FileSystemFlags, FileSystemNameBuffer, 256)
        GetDriveID = VolumeSerialNumber
    End Function

    ''' <summary>
    ''' Copies src to des and returns True on success; it returns False without copying when des
    ''' exists and Overwrite is False, and also when the chunked copy fails.
    ''' </summary>
    Public Function MotoFileCopy(ByVal src As String, ByVal des As String, Optional ByVal Overwrite As Boolean = False) As Boolean
        Dim CpyI As Integer
        If System.IO.File.Exists(des) Then
            If Overwrite Then '--覆蓋則先刪除
                System.IO.File.Delete(des)
            Else
                Exit Function
            End If
        End If
        Dim fInfo As New IO.FileInfo(src)
        ' Files above 100 MiB (104,857,600 bytes) are streamed in chunks so the UI can pump
        ' messages in between; smaller ones go through File.Copy, whose exceptions reach the
        ' caller.
        If fInfo.Length > 100 * 1024 * 1024 Then
            Dim fs As System.IO.FileStream
            Dim fd As System.IO.FileStream

            Dim Buffer() As Byte
            Dim SomeBytes As Integer

            Try
                fs = New System.IO.FileStream(src, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                fd = New System.IO.FileStream(des, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.Read)

                ' ReDim takes the upper bound, so the buffer holds 1,048,577 bytes, and a 300 MiB
                ' file needs about 300 reads.
                ReDim Buffer(1024 * 1024)
                Do
                    SomeBytes = fs.Read(Buffer, 0, Buffer.Length)
                    fd.Write(Buffer, 0, SomeBytes)
                    ' With CopySpeed 1, messages are pumped after every chunk; with 4, after every
                    ' fourth (CpyI 0, 4, 8 and so on).
                    If CpyI Mod CopySpeed = 0 Then Application.DoEvents()
                    CpyI += 1
                Loop While (SomeBytes <> 0)

                fs.Close()
                fd.Close()
            Catch ex As Exception
                ' Shows a fixed message and returns False; the exception text is not shown.
                ShowCritical("自製複製檔案發生錯誤～")
                Exit Function
            End Try
        Else
            IO.File.Copy(src, des, Overwrite)
        End If
        Return True
    End Function

    Public Function CheckUSBDeviceExist() As Boolean
        ' On the Windows 9x platform family the check always passes.
        If Environment.OSVersion.Platform = PlatformID.Win32Windows Then Return True '---該功能Comfile不會使用

        ' USB.ini sits next to the executable; if it is absent, the user picks one and it is
        ' copied there, while Cancel fails the check.
        Dim USBini As String = Path.Combine(Application.StartupPath & Path.DirectorySeparatorChar, "USB.ini")
        If Not System.IO.File.Exists(USBini) Then
            ShowInformation("請選擇USB設定檔。")
            Dim openfiledialog As New OpenFileDialog()
            openfiledialog.Filter = "Ini File(*.ini)|*.ini"
            openfiledialog.FileName = "USB.ini"
            If openfiledialog.ShowDialog = DialogResult.Cancel Then
                '--目前No表示不使用，不過這都是為了REPLAY.VB
                Return False
            Else
                ' MotoFileCopy runs without Overwrite, which here meets no existing file because
                ' USB.ini was just found missing.
                MotoFileCopy(openfiledialog.FileName, USBini)
            End If
        End If
        Dim strB As New StringBuilder(255)
        Dim idVendor, idProduct As UShort
        Try
            ' Any exception from reading the IDs fails the check, after MotoGetUsbIni has shown
            ' its own message.
            MotoGetUsbIni(idVendor, idProduct)
        Catch ex As Exception
            Return False
        End Try
        ' Rewrites HubName.txt before the device query.
        SaveUSBSymbolicName()
        Try
            ' Releases any list from an earlier call before building a new one; a DLL error is
            ' shown with both IDs, and the function then returns False.
            ReleaseUsbDeviceList()
            Return GetUsbDeviceList(idVendor, idProduct) > 0
        Catch ex As Exception
            ShowCritical("檢查磁碟時發生錯誤，idVendor=" & Convert.ToString(idVendor) & "  idProduct=" & Convert.ToString(idProduct) & Environment.NewLine & " Error Message:" & ex.Message)
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Writes the symbolic names of the USB root hubs listed under USB\ROOT_HUB, USB\ROOT_HUB20 and
    ''' USB2\ROOT_HUB20 to HubName.txt in the current directory, one per line, replacing the old
    ''' file.
    ''' </summary>
    Public Sub SaveUSBSymbolicName()
        Dim hw As System.IO.StreamWriter
        Try
            Dim sHubName As String
            ' The file is created before any key is read, so it exists, possibly empty, even when
            ' no hub key is present.
            hw = New System.IO.StreamWriter("HubName.txt", False, System.Text.Encoding.Default)
            Dim regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Enum\USB\ROOT_HUB")
            If Not regKey Is Nothing Then
                For Each Item As String In regKey.GetSubKeyNames()
                    sHubName = Item
                    ' A hub without Device Parameters or SymbolicName throws here; the Catch below
                    ' then ends the whole scan silently and keeps the lines already written.
                    Dim regKeyDeviceParameters = regKey.OpenSubKey(sHubName & "\Device Parameters")
                    Dim sSymbolicName As String = regKeyDeviceParameters.GetValue("SymbolicName").ToString
                    ' Drops the first four characters, cuts after the last closing brace and
                    ' collapses "}}" to "}": "ABCDhub#{g}x" becomes "hub#{g}".
                    sSymbolicName = sSymbolicName.Substring(4)
                    sSymbolicName = sSymbolicName.Substring(0, sSymbolicName.LastIndexOf("}") + 1)
                    sSymbolicName = sSymbolicName.Replace("}}", "}")
                    hw.WriteLine(sSymbolicName)
                Next
                regKey.Close()
            End If
            ' The same steps run for each further key, and a key that does not exist on this
            ' machine is skipped.
            regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Enum\USB\ROOT_HUB20")
            If Not regKey Is Nothing Then
                For Each Item As String In regKey.GetSubKeyNames()
                    sHubName = Item
                    Dim regKeyDeviceParameters = regKey.OpenSubKey(sHubName & "\Device Parameters")
                    Dim sSymbolicName As String = regKeyDeviceParameters.GetValue("SymbolicName").ToString
                    sSymbolicName = sSymbolicName.Substring(4)
                    sSymbolicName = sSymbolicName.Substring(0, sSymbolicName.LastIndexOf("}") + 1)
                    sSymbolicName = sSymbolicName.Replace("}}", "}")
                    hw.WriteLine(sSymbolicName)
                Next
                regKey.Close()
            End If
            regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Enum\USB2\ROOT_HUB20")
            If Not regKey Is Nothing Then
                For Each Item As String In regKey.GetSubKeyNames()
                    sHubName = Item
                    Dim regKeyDeviceParameters = regKey.OpenSubKey(sHubName & "\Device Parameters")
                    Dim sSymbolicName As String = regKeyDeviceParameters.GetValue("SymbolicName").ToString
                    sSymbolicName = sSymbolicName.Substring(4)
                    sSymbolicName = sSymbolicName.Substring(0, sSymbolicName.LastIndexOf("}") + 1)
                    sSymbolicName = sSymbolicName.Replace("}}", "}")
                    hw.WriteLine(sSymbolicName)
                Next
                regKey.Close()
            End If

        Catch ex As Exception
        Finally
            ' Closes the writer whether or not the scan failed, flushing what was written.
            If Not hw Is Nothing Then hw.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Reads USB.ini as a padded layout: six characters of vendor ID, then six of product ID, each
    ''' followed by 101 filler characters. The vendor digits therefore sit at offsets 0, 102 and on
    ''' to 510, and the product digits at 612 and on to 1122.
    ''' </summary>
    Public Sub MotoGetUsbIni(ByRef idVendor As UShort, ByRef idProduct As UShort)
        Dim SR As New System.IO.StreamReader(System.IO.Path.Combine(Application.StartupPath, "USB.ini"), System.Text.Encoding.Default)
        Dim ByteRead As Integer
        Dim J As Integer
        Dim Ran As New Random
        Dim tIdProduct As String
        Dim tIDVendor As String
        Try
            For ByteRead = 0 To 5
                tIDVendor &= Chr(SR.Read)
                For J = 0 To 100
                    SR.Read()
                Next
            Next
            For ByteRead = 0 To 5
                tIdProduct &= Chr(SR.Read)
                For J = 0 To 100
                    SR.Read()
                Next
            Next
            SR.Close()
            If tIDVendor.Length <> 6 OrElse tIdProduct.Length <> 6 Then Exit Sub
            ' Both strings are parsed in base 16; a character that is not accepted or a value
            ' above FFFF raises an exception, which is reported as a format error and rethrown as
            ' a bare Exception for CheckUSBDeviceExist.
            idVendor = Convert.ToUInt16(tIDVendor, 16)
            idProduct = Convert.ToUInt16(tIdProduct, 16)
        Catch ex As Exception
            ShowCritical(System.IO.Path.Combine(Application.StartupPath, "USB.ini") & " Format Error!")
            Throw New Exception
        End Try
    End Sub
    ''' <summary>
    ''' A run on its own thread changes the windows (the list row, the status bar, the progress
    ''' window, the tray icon) through the main form's thread, which made them; later, in order.
    ''' </summary>
    Public Sub OnUIThread(ByVal work As MethodInvoker)
        ' When g_frmMain is Nothing or the caller is already on its thread, work runs at once and
        ' synchronously; otherwise it is queued, and this returns before it runs.
        If g_frmMain IsNot Nothing AndAlso g_frmMain.InvokeRequired Then g_frmMain.BeginInvoke(work) Else work()
    End Sub

    ''' <summary>
    ''' An empty title is replaced by the product name, and ShowInformation and ShowQuestion follow
    ''' the same rule.
    ''' </summary>
    Public Sub ShowCritical(ByVal prompt As String, Optional ByVal title As String = "")
        MessageBox.Show(prompt, IIf(title = "", Application.ProductName, title), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Sub ShowInformation(ByVal prompt As String, Optional ByVal title As String = "")
        MessageBox.Show(prompt, IIf(title = "", Application.ProductName, title), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' True when the user answers No.
    ''' </summary>
    Public Function ShowQuestion(ByVal prompt As String, Optional ByVal title As String = "") As Boolean
        Return MessageBox.Show(prompt, IIf(title = "", Application.ProductName, title), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No
    End Function

    ''' <summary>
    ''' Handles exceptions that nothing caught on any thread and shows their full text, stack
    ''' included.
    ''' </summary>
    Public Sub UnhandledExceptionFilter(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        ShowCritical(e.ExceptionObject.ToString())
    End Sub

    ''' <summary>
    ''' Replaces the default Windows Forms error dialog for UI-thread exceptions with the message
    ''' and stack trace, after which the application keeps running.
    ''' </summary>
    Public Sub OverrideClrDialog(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        ShowCritical(e.Exception.Message & Environment.NewLine & e.Exception.StackTrace)
    End Sub

    ''' <summary>
    ''' The caption is saved as Temp/MeCaption, where /RefreshSysIcon looks for the window.
    ''' </summary>
    Public Sub UpdateMainText(ByVal msg As String)
        g_frmMain.Text = SoftName & " " & Application.ProductVersion & IIf(IsRegister, " - " & UserName, "") & IIf(msg <> "", " - " & msg, "")
        SaveSetting(Application.ProductName, "Temp", "MeCaption", g_frmMain.Text)
    End Sub

    ''' <summary>
    ''' Adds the commands 1001 (home page) and 1002 (mail to the author) that frmMain.WndProc handles.
    ''' </summary>
    Public Sub ChangeSysMenu(ByVal hWnd As Integer)
        ' bRevert False returns the window's own copy of the system menu so that items can be
        ' appended; flag &H800 adds a separator, and flag 0 adds text items.
        Dim sysMenuHandle As Integer = GetSystemMenu(hWnd, False)
        AppendMenu(sysMenuHandle, &H800, 0, Nothing)
        AppendMenu(sysMenuHandle, 0, 1001, "&Home Page")
        AppendMenu(sysMenuHandle, 0, 1002, "&Email To Me!")
    End Sub

    Public Sub RegistryMyHotKey(ByVal hWnd As Integer, ByVal enable As Boolean)
        Const MOD_ALT As Integer = 1, MOD_CONTROL As Integer = 2
        If enable Then
            ' The result is not checked, so a key combination already taken by another program
            ' fails without notice, and the hot-key messages then never arrive at hWnd.
            RegisterHotKey(hWnd, HotKeyID(0), MOD_CONTROL Or MOD_ALT, HotFx(0))
        Else
            UnregisterHotKey(hWnd, HotKeyID(0))
        End If
    End Sub

    Public Function GetEmbeddedResource(ByVal name As String) As Stream
        ' The name must match a manifest resource name exactly; an unknown name gives Nothing.
        Return Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(name)
    End Function

    ''' <summary>
    ''' Gives a button the embedded picture of that name and disposes the picture it replaces.
    ''' </summary>
    Public Sub SetButtonImage(ByVal button As Control, ByVal name As String)
        ' The old picture is disposed only after the new one is set, so a failed load leaves the
        ' button unchanged.
        Dim oldImage As Image = button.BackgroundImage
        button.BackgroundImage = Image.FromStream(GetEmbeddedResource(name))
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    Public Sub MailToMe(ByVal subject As String, ByVal body As String)
        ' Subject and body are percent-escaped so that spaces, & and ? cannot break the mailto
        ' query; show command 5 is SW_SHOW, and the system's default mail handler opens the
        ' message.
        ShellExecute(0, "open", "mailto:author@author-home.example?subject=" & Uri.EscapeDataString(subject) & "&body=" & Uri.EscapeDataString(body), Nothing, Nothing, 5)
    End Sub

    ''' <summary>
    ''' No key scheme is known, so every key is refused.
    ''' </summary>
    Public Function CheckRegister(ByVal key As String) As Boolean
        Return False
    End Function

    Public Function GetRegistryID() As String
        ' Gives the volume serial of the drive the program runs from, as decimal text; a startup
        ' path of D:\Tools gives the root D:\.
        Return CStr(GetDriveID(Path.GetPathRoot(Application.StartupPath)))
    End Function

    ''' <summary>
    ''' Sunday to Saturday take 0 to 6, the same numbers as System.DayOfWeek, so a cast between the
    ''' two keeps the day, while STDaily (7) lies outside that range.
    ''' </summary>
    Public Enum eScheduleType
        STSunday = 0
        STMonday
        STTuesday
        STWednesday
        STThursday
        STFriday
        STSaturday
        STDaily = 7
    End Enum

    ''' <summary>
    ''' FreqWeek + 1 is the number of weeks between two runs.
    ''' </summary>
    Public Enum eFreqWeek
        ''' <summary>
        ''' FQOnce (0) gives a run every week, FQThreeWeeks (2) every third week and FQFourWeeks (3)
        ''' every fourth week.
        ''' </summary>
        FQOnce = 0
        FQTwoWeeks
        FQThreeWeeks
        FQFourWeeks
    End Enum
End Module
