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
        ' The values are cleared one by one: Mono keeps a deleted key's sub-keys open in this process.
        Using settings As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\VB and VBA Program Settings\BackupKingX")
            For Each section As String In settings.GetSubKeyNames()
                Using key As RegistryKey = settings.OpenSubKey(section, True)
                    For Each name As String In key.GetValueNames()
                        key.DeleteValue(name)
                    Next
                End Using
            Next
        End Using
        WorkDir = Path.Combine(Path.GetTempPath(), "bkx-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(WorkDir)
        For Each folder As String In New String() {"BackupItem", "RegItem", "RegDestination", "LogItem"}
            SaveSetting("BackupKingX", "MotoVarRecord-frmMain", "g_" & IIf(folder = "BackupItem", "BackupItemFolder", IIf(folder = "RegItem", "RegFolder", IIf(folder = "LogItem", "LogFolder", folder))), Path.Combine(WorkDir, folder))
        Next
    End Sub

    ''' <summary>
    ''' Saves an item where the program keeps its items, as a user's earlier run did.
    ''' </summary>
    Public Sub SaveItem(ByVal item As cBackupItem)
        Directory.CreateDirectory(Path.Combine(WorkDir, "BackupItem"))
        cBackupItem.SerializeItem(item, Path.Combine(WorkDir, "BackupItem", item.Name & ".xml"))
    End Sub

    Public Function StartMain(Optional ByVal fresh As Boolean = True) As frmMain
        If fresh Then FreshSettings()
        BINDUSB = False
        ProgramExit = False
        cBackupItem.AllHaveLoadedOver = False
        cBackupItem.BackupCollecion.Clear()
        cRegBackupItem.RegBackupCollecion.Clear()
        ' The program's dialogs are made once per run; a new start makes them anew.
        g_frmNewItem = Nothing
        g_frmNewRegItem = Nothing
        g_frmWizard = Nothing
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
        Dim frm As frmMain = g_frmMain
        frm.mnuExit.PerformClick()
        ' The close, and the saving in it, ends before the next start reads the settings.
        Dim until As Date = Now.AddSeconds(10)
        Do Until frm.IsDisposed OrElse Now > until
            Pump(50)
        Loop
        g_frmMain = Nothing
    End Sub

    ''' <summary>
    ''' Answers the next form that answer accepts (a dialog or a message box), once the modal loop
    ''' that the caller is about to start shows it.
    ''' </summary>
    Public Sub WhenShown(ByVal answer As Func(Of Form, Boolean))
        Dim t As New Timer
        t.Interval = 100
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Visible AndAlso f IsNot g_frmMain AndAlso answer(f) Then
                                       t.Stop()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box with result.
    ''' </summary>
    Public Sub AnswerMessageBox(ByVal result As DialogResult)
        WhenShown(Function(f)
                      If f.GetType().Name <> "MessageBoxForm" Then Return False
                      f.DialogResult = result
                      Return True
                  End Function)
    End Sub

    ''' <summary>
    ''' Clicks as a user would and answers the dialogs that the click shows, one reply each in turn: a
    ''' DialogResult closes a message box, a path is typed into a file dialog and accepted, and an
    ''' Action(Of Form) works one of the program's own dialogs (which is closed if the action fails).
    ''' Dialogs past the replies are cancelled, so that a test ends instead of waiting.
    ''' </summary>
    Public Sub Click(ByVal doClick As Action, ByVal ParamArray replies() As Object)
        Dim queue As New Queue(replies), answered As New ArrayList, failure As Exception = Nothing
        Dim t As New Timer
        t.Interval = 100
        AddHandler t.Tick, Sub()
                               For Each f As Form In New ArrayList(Application.OpenForms)
                                   If Not f.Modal OrElse Not f.Visible OrElse answered.Contains(f) Then Continue For
                                   answered.Add(f)
                                   Dim reply As Object = If(queue.Count > 0, queue.Dequeue(), DialogResult.Cancel)
                                   ' Begun after the tick, so that a dialog that the answer opens is answered in turn.
                                   f.BeginInvoke(New MethodInvoker(Sub()
                                                                       Try
                                                                           If TypeOf reply Is DialogResult Then
                                                                               f.DialogResult = CType(reply, DialogResult)
                                                                           ElseIf TypeOf reply Is String Then
                                                                               FileNameBox(f).Text = CStr(reply)
                                                                               CType(f.AcceptButton, Button).PerformClick()
                                                                           Else
                                                                               CType(reply, Action(Of Form))(f)
                                                                           End If
                                                                       Catch ex As Exception
                                                                           failure = ex
                                                                           f.Close()
                                                                       End Try
                                                                   End Sub))
                               Next
                           End Sub
        t.Start()
        Try
            doClick()
        Finally
            t.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New InvalidOperationException("A dialog's answer failed.", failure)
        Assert.Equal(0, queue.Count)
    End Sub

    Private Function FileNameBox(ByVal c As Control) As ComboBox
        For Each child As Control In c.Controls
            If TypeOf child Is ComboBox AndAlso CType(child, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then Return child
            If FileNameBox(child) IsNot Nothing Then Return FileNameBox(child)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' A folder under a one-letter root folder, which the code takes for a drive.
    ''' </summary>
    Public Function DriveFolder(ByVal drive As String) As String
        DriveFolder = Path.Combine("/" & drive, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(DriveFolder)
    End Function

    ''' <summary>
    ''' Raises a control's event through its On... method, as a key or a click on it does.
    ''' </summary>
    Public Sub Raise(ByVal target As Control, ByVal onEvent As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub

    Public Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub
End Module
