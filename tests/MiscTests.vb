Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports BackupKingX

''' <summary>
''' Common backup projects, files dropped on the item list, the one-button backup, the Help menu and
''' the window messages that Windows or the USB drive would send.
''' </summary>
Public Class MiscTests
    ''' <summary>
    ''' Standard Win32 message numbers that Send hands straight to the form's WndProc. For
    ''' WM_SYSCOMMAND, wParam carries the chosen system-menu command id; for WM_HOTKEY, it carries
    ''' the id of the hot key that was pressed.
    ''' </summary>
    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const WM_HOTKEY As Integer = &H312

    <Fact>
    Public Sub CommonProjectsOpenANewItemOnTheFolderTheyFind()
        ' The profile sits under a one-letter root folder, so the program treats it as a drive
        ' when it searches for the Outlook folder below it.
        Dim profile As String = DriveFolder("s")
        Dim outlook As String = Path.Combine(profile, "Local Settings/Application Data/Microsoft/Outlook")
        Directory.CreateDirectory(outlook)
        ' An empty .pst file is enough for the Outlook folder to be found.
        File.WriteAllText(Path.Combine(outlook, "mail.pst"), "")
        ' The registry values below use %USERPROFILE%, so each expected source is built from this
        ' profile. For example, "%USERPROFILE%\Favorites" becomes profile & "\Favorites".
        Environment.SetEnvironmentVariable("UserProfile", profile)
        Registry.CurrentUser.CreateSubKey("Identities\{A1}\Software\Microsoft\Outlook Express\5.0").SetValue("Store Root", "%USERPROFILE%\Identities\{A1}\Outlook Express")
        ' The key is kept so that Finally can remove the Favorites value it adds.
        Dim shellFolders As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders")
        shellFolders.SetValue("Favorites", "%USERPROFILE%\Favorites")
        Dim frm As frmMain = StartMain()
        Try
            ' Holds one "name=source" string per editor, in the order the projects are opened.
            Dim opened As New ArrayList
            ' Nothing stands for the Outlook menu command. The two buttons are reached through the
            ' mail page instead.
            For Each project As Button In New Button() {Nothing, frm.cmdSetMailBackup, frm.cmdMyFavoriteBackup}
                ' The answer is registered before the click because the editor is modal, so the
                ' click returns only after the timer has cancelled it.
                WhenShown(Function(f)
                              Dim editor As frmNewItem = TryCast(f, frmNewItem)
                              If editor Is Nothing Then Return False
                              opened.Add(editor.txtName.Text & "=" & editor.txtSource.Text)
                              editor.cmdCancel.PerformClick()
                              Return True
                          End Function)
                If project Is Nothing Then
                    frm.mnuInCommonUseProjectOutlook.PerformClick()
                Else
                    ' The mail page's second row is Outlook Express.
                    frm.cmdMailBackup.PerformClick()
                    ' The row must be selected before the project button is pressed, because the
                    ' button acts on the selection.
                    frm.lvMailBackup.Items(1).Selected = True
                    project.PerformClick()
                End If
            Next

            ' The expected order follows the loop: the menu first, then the two buttons.
            Assert.Equal(New String() {"Microsoft Outlook=" & outlook, _
                                       "Outlook Express=" & profile & "\Identities\{A1}\Outlook Express", _
                                       "我的最愛=" & profile & "\Favorites"}, opened.ToArray(GetType(String)))
            ' Cancelled, so no item is added.
            Assert.Equal(0, frm.lvMain.Items.Count)
        Finally
            ' The main form is closed before the registry is cleaned. Removing the Identities tree
            ' and the Favorites value keeps them from reaching later tests.
            ExitMain()
            Registry.CurrentUser.DeleteSubKeyTree("Identities")
            shellFolders.DeleteValue("Favorites")
        End Try
    End Sub

    <Fact>
    Public Sub OutlookExpressWithoutItsKeysSaysSoAndOpensNoItem()
        ' Passing False means the call does not fail when the tree is already absent.
        Registry.CurrentUser.DeleteSubKeyTree("Identities", False)
        Dim frm As frmMain = StartMain()
        Try
            Dim shown As String = Nothing
            WhenShown(Function(f)
                          ' Mono's message box is matched by its type name and read through
                          ' reflection.
                          If f.GetType().Name <> "MessageBoxForm" Then Return False
                          shown = MessageText(f)
                          f.Close()
                          Return True
                      End Function)
            ' Were the new-item dialog opened as well, nobody would close it and this would not return.
            frm.mnuInCommonUseProjectOutlookExpress.PerformClick()
            ' The message is checked by its start only.
            Assert.StartsWith("搜尋「Outlook Express資料夾」失敗。", shown)
            Assert.Equal(0, frm.lvMain.Items.Count)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub DroppedFilesMakeANewItemAndDraggedRowsMove()
        ' The source files and the destination sit under two different one-letter roots, so they
        ' look like two drives.
        Dim dir As String = DriveFolder("s"), destination As String = DriveFolder("b")
        ' The files are dropped as b before a. The item is still named "a" and its source lists a
        ' first.
        Dim b As String = Path.Combine(dir, "b.txt"), a As String = Path.Combine(dir, "a.doc"), c As String = Path.Combine(dir, "c.txt")
        For Each f As String In New String() {a, b, c}
            File.WriteAllText(f, f)
        Next
        Dim frm As frmMain = StartMain()
        Try
            ' The arguments are: data, no keys held, point 0,0, every effect allowed, and no
            ' effect chosen yet.
            Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {b, a}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
            ' Raise calls the protected OnDragEnter, so the list view's own handler decides the
            ' effect.
            Raise(frm.lvMain, "OnDragEnter", drop)
            Assert.Equal(DragDropEffects.Copy, drop.Effect)
            ' The second drop holds c alone. Each drop opens the editor, which gets the
            ' destination typed in and is accepted.
            For Each dropped As DragEventArgs In New DragEventArgs() {drop, New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {c}), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)}
                WhenShown(Function(f)
                              Dim editor As frmNewItem = TryCast(f, frmNewItem)
                              If editor Is Nothing Then Return False
                              editor.txtDestination.Text = destination
                              editor.cmdOK.PerformClick()
                              Return True
                          End Function)
                Raise(frm.lvMain, "OnDragDrop", dropped)
            Next

            ' One item for the first drop, named after the first path in order.
            Assert.Equal(2, frm.lvMain.Items.Count)
            ' A file drop of several paths becomes one item. Its sources are joined with "|", so
            ' a.doc and b.txt give a & "|" & b.
            Dim rowA As ListViewItem = frm.lvMain.Items(0), rowC As ListViewItem = frm.lvMain.Items(1)
            Assert.Equal("a", rowA.Text)
            Assert.Equal(a & "|" & b, CType(rowA.Tag, cBackupItem).Source)
            ' OK saves the item as its name plus .xml in the BackupItem folder that FreshSettings
            ' pointed at WorkDir.
            Assert.True(File.Exists(Path.Combine(WorkDir, "BackupItem", "a.xml")))

            ' Pressed on the second row and let go over the first, it moves before it, though the list was sorted.
            Raise(frm.lvMain, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, rowC.Bounds.X + 4, rowC.Bounds.Y + 4, 0))
            ' Both points lie 4 pixels inside the rows' bounds, so the press hits rowC and the
            ' release hits rowA.
            Raise(frm.lvMain, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, rowA.Bounds.X + 4, rowA.Bounds.Y + 4, 0))
            ' Assert.Same proves the row objects themselves were moved, not rebuilt.
            Assert.Same(rowC, frm.lvMain.Items(0))
            Assert.Same(rowA, frm.lvMain.Items(1))
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub OneButtonBackupRunsTheItemsChosenForTheButton()
        Dim frm As frmMain = StartMain()
        ' The items go straight into the shared collection, so the dialog lists them without any
        ' saved files.
        Dim kept As New cBackupItem, chosen As New cBackupItem
        kept.Name = "Kept"
        chosen.Name = "Chosen"
        cBackupItem.BackupCollecion.Add(kept)
        cBackupItem.BackupCollecion.Add(chosen)
        Try
            WhenShown(Function(f)
                          Dim usb As frmUsbDisk = TryCast(f, frmUsbDisk)
                          If usb Is Nothing Then Return False
                          ' Add moves the selected name to the chosen list, and OK saves that
                          ' list.
                          usb.lbExistItem.SelectedItem = "Chosen"
                          usb.cmdAdd.PerformClick()
                          usb.cmdOK.PerformClick()
                          Return True
                      End Function)
            frm.mnuConfigOneButtonBackup.PerformClick()
            ' Each chosen item is saved as "|" followed by its Id. A single choice therefore gives
            ' "|" & chosen.Id.
            Assert.Equal("|" & chosen.Id, GetSetting(Application.ProductName, "UsbDisk", "AllId", ""))

            ' The side button shows the choice again.
            Dim shown As String = Nothing
            WhenShown(Function(f)
                          Dim usb As frmUsbDisk = TryCast(f, frmUsbDisk)
                          If usb Is Nothing Then Return False
                          ' The first entry of each list shows that Kept stayed among the existing
                          ' items while Chosen was saved as chosen.
                          shown = usb.lbExistItem.Items(0).ToString & "/" & usb.lbSelected.Items(0).ToString
                          usb.cmdCancel.PerformClick()
                          Return True
                      End Function)
            frm.cmdOneButtonBackup.PerformClick()
            Assert.Equal("Kept/Chosen", shown)

            ' The drive's button sends WM_ButtonDetect (1123).
            Send(frm, 1123, 0)
            ' Only the items saved for the button are flagged for backup.
            Assert.True(chosen.IWantToBackup)
            Assert.False(kept.IWantToBackup)
            chosen.IWantToBackup = False
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub HelpMenuShowsTheVersionAndTheAboutViews()
        Dim frm As frmMain = StartMain()
        Try
            Dim shown As New ArrayList
            ' The answer handles message boxes and the About form, closing each one. It returns
            ' False for any other form, so its timer keeps looking.
            Dim read As Func(Of Form, Boolean) = Function(f)
                                                     If f.GetType().Name = "MessageBoxForm" Then
                                                         shown.Add(MessageText(f))
                                                     ElseIf TypeOf f Is frmAbout Then
                                                         shown.Add(f.Text & ": " & CType(f, frmAbout).lblInfo.Text)
                                                     Else
                                                         Return False
                                                     End If
                                                     f.Close()
                                                     Return True
                                                 End Function
            ' Help.chm, which the first commit does not hold, is looked for beside the program.
            For Each command As MenuItem In New MenuItem() {frm.mnuVersion, frm.mnuAboutBackupKingX, frm.mnuAboutDranoMex, Nothing}
                ' A new timer is needed for each command because each timer stops after the first
                ' form it answers.
                WhenShown(read)
                ' Nothing stands for the Help button.
                If command Is Nothing Then frm.cmdHelp.PerformClick() Else command.PerformClick()
            Next

            Dim version As String = GetType(frmMain).Assembly.GetName().Version.ToString(3)
            Assert.Equal(4, shown.Count)
            Assert.Equal(version, shown(0))
            Assert.StartsWith("About BackupKingX: BackupKingX " & version & Environment.NewLine, CStr(shown(1)))
            Assert.StartsWith("About the author: ", CStr(shown(2)))
            Assert.Equal("Can't find Help File[" & Path.Combine(Application.StartupPath, "Help.chm") & "].", shown(3))
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub SystemMenuCommandsAndTheHotKeyReachWndProc()
        ' An opener first on PATH takes what is handed to the system, so nothing is opened.
        Dim bin As String = Path.Combine(Path.GetTempPath(), "bkx-open-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(bin)
        Dim log As String = Path.Combine(bin, "opened")
        ' The script appends its first argument to the log, one line for each thing opened.
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & log & """" & vbLf)
        ' chmod makes the script runnable. Prepending its folder to PATH makes it the first opener
        ' found.
        Diagnostics.Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Dim frm As frmMain = StartMain()
        Try
            ' These are two command ids that the form handles itself. The assert accepts their
            ' results in either order.
            Send(frm, WM_SYSCOMMAND, 1002)
            Send(frm, WM_SYSCOMMAND, 1001)
            ' The loop waits at most ten seconds, pumping messages, until two lines have been
            ' written.
            Dim until As Date = Now.AddSeconds(10)
            Do While Now < until AndAlso (Not File.Exists(log) OrElse File.ReadAllLines(log).Length < 2)
                Pump(100)
            Loop
            ' The opener runs apart from the program, so the two may come in either order.
            Dim opened As String() = File.ReadAllLines(log)
            ' Sorting makes the comparison independent of the order the opens arrived in.
            Array.Sort(opened)
            Assert.Equal(New String() {"http://www.author-home.example", "mailto:author@author-home.example?subject=&body=Dear%20Alex%3A"}, opened)

            ' The window is minimized first, so the hot key has to bring it back.
            frm.mnuMinimize.PerformClick()
            ' wParam carries HotKeyID(0).
            Send(frm, WM_HOTKEY, HotKeyID(0))
            ' Maximized is asked for too; with no window manager on Xvfb the window stays Normal.
            Assert.True(frm.Visible)
        Finally
            ExitMain()
            ' PATH is restored and the fake opener's folder deleted only after the program has
            ' closed.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Directory.Delete(bin, True)
        End Try
    End Sub

    ''' <summary>The text of Mono's message box.</summary>
    Private Shared Function MessageText(ByVal box As Form) As String
        ' The text is read from the private msgbox_text field of Mono's message box form. If that
        ' field were missing, GetField would return Nothing and the call would throw.
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ''' <summary>Hands a message to the form's own WndProc, as Windows would.</summary>
    Private Shared Sub Send(ByVal frm As Form, ByVal msg As Integer, ByVal wParam As Integer)
        ' WndProc is protected, so it is called through reflection. The Message is built on the
        ' form's handle, with wParam as given and lParam zero.
        GetType(Form).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {Message.Create(frm.Handle, msg, New IntPtr(wParam), IntPtr.Zero)})
    End Sub
End Class
