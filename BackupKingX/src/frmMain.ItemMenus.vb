' Runs the main form's item menus, tray commands and window messages for backup items. Most
' handlers act on one target set: the checked rows of lvMain when mnuUseCheckBox is checked, and
' the selected rows otherwise. Each row reaches its cBackupItem through its Tag. An item is kept
' in cBackupItem.BackupCollecion, in the aListViewItem master list and as an lvMain row, and may
' also be saved as an XML file under g_BackupItemFolder, so handlers that add or remove items
' update all of these together. Popup handlers enable and relabel commands from each item's
' IsBackuping and PauseAction before any click, and the start, pause and stop handlers only set
' item flags.
Imports System.IO
Imports System.Globalization
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Lv Context Menu"
    ''' <summary>
    ''' Removes each targeted item's saved file, its BackupCollecion entry, its aListViewItem entry
    ''' and its lvMain row, so the item is no longer saved or shown.
    ''' </summary>
    Private Sub mnuDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteItem.Click, cmnuDeleteItem.Click
        Dim aBI As cBackupItem
        Dim itm As ListViewItem
        Dim aSer As String

        ' IIf evaluates both collections but returns one of them. Casting the result to IList lets
        ' a single loop serve both checked and selected rows.
        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        If col.Count = 0 Then Exit Sub

        For Each itm In col
            aBI = CType(itm.Tag, cBackupItem)
            If aBI IsNot Nothing Then
                ' A True result from ShowQuestion leaves the whole handler, so any later targeted
                ' items are left untouched.
                If ShowQuestion(MyResources.GetString("frmMainResStr002") & aBI.Name & MyResources.GetString("frmMainResStr052"), "") Then Exit Sub
                aSer = aBI.GetSerializePath(g_BackupItemFolder)
                ' The file is deleted only if it exists, so an item that was never saved is still
                ' removed without error.
                If IO.File.Exists(aSer) Then IO.File.Delete(aSer)

                cBackupItem.BackupCollecion.Remove(aBI)
                aListViewItem.Remove(itm)
                itm.Remove()
            End If

        Next
    End Sub

    Private Sub mnuDeleteAllItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteAllItem.Click
        Dim aBI As cBackupItem
        Dim aSer As String

        If ShowQuestion(MyResources.GetString("frmMainResStr003"), "") Then Exit Sub

        ' BeginUpdate and EndUpdate around the loop keep lvMain from redrawing after each removed
        ' row.
        lvMain.BeginUpdate()

        For Each aBI In cBackupItem.BackupCollecion
            aSer = aBI.GetSerializePath(g_BackupItemFolder)
            If IO.File.Exists(aSer) Then IO.File.Delete(aSer)
            ' Rows are found through each item's lviMe link, which AddBackupItemToLvMain sets.
            ' Items without a link are skipped.
            If aBI.lviMe IsNot Nothing Then aBI.lviMe.Remove()
        Next

        lvMain.EndUpdate()

        ' Both lists are cleared only after the loop, so BackupCollecion is not changed while it
        ' is being enumerated.
        aListViewItem.Clear()
        cBackupItem.BackupCollecion.Clear()
    End Sub

    Private Sub mnuDeleteDestination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteDestination.Click
        Dim aBI As cBackupItem
        Dim itm As ListViewItem

        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        If col.Count = 0 Then Exit Sub

        For Each itm In col
            aBI = CType(itm.Tag, cBackupItem)
            If aBI IsNot Nothing Then
                ' Unlike the item delete handler, a True result here skips only the current item
                ' and the loop moves on to the next one.
                If ShowQuestion(MyResources.GetString("frmMainResStr004") & Environment.NewLine & MyResources.GetString("frmMainResStr005") & aBI.ReallyDestination & "]", "") Then Continue For
                aBI.DeleteDestinationAllBackup()
                ShowInformation(MyResources.GetString("frmMainResStr055") & aBI.ReallyDestination & MyResources.GetString("frmMainResStr056"), "")
            End If
        Next
    End Sub

    Private Sub mnuCloneItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCloneItem.Click, cmnuCloneItem.Click
        Dim aBI As cBackupItem
        Dim newBI As cBackupItem
        Dim aCount As Integer
        Dim aCloneName As String
        Dim itm As ListViewItem
        Dim i As Integer
        Dim aFlag As Boolean

        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        If col.Count = 0 Then Exit Sub

        For Each itm In col
            aBI = CType(itm.Tag, cBackupItem)
            If aBI IsNot Nothing Then
                newBI = DirectCast(aBI.Clone(), cBackupItem)

                '# BEGIN Get new clone backupitem name
                aFlag = False
                Do Until aFlag
                    ' aCount is not reset for each item. If a name ending in "1)-Docs" already
                    ' exists, the first pass fails and 2 is tried. The next cloned item in the
                    ' same click then starts at 3.
                    aCount += 1
                    aFlag = True
                    aCloneName = MyResources.GetString("frmMainResStr006") & aCount & ")-" & newBI.Name
                    ' Every existing name is compared, and any match sets aFlag to False so that
                    ' the loop tries the next number.
                    For i = 0 To cBackupItem.BackupCollecion.Count - 1
                        If DirectCast(cBackupItem.BackupCollecion.Item(i), cBackupItem).Name = aCloneName Then
                            aFlag = False
                            Exit For
                        End If
                    Next
                Loop
                '# END Get

                AddBackupItemToLvMain(newBI)
                ' The clone gets a new creation time and the unique name before it joins
                ' BackupCollecion.
                newBI.CreateTime = Now.ToString
                newBI.Name = aCloneName
                cBackupItem.BackupCollecion.Add(newBI)

                '# BEGIN Serialize 
                If mnuSaveDataInTime.Checked Then
                    ' The clone is written to its Name plus ".xml" only when mnuSaveDataInTime is
                    ' checked. Otherwise it exists only in memory until a later save.
                    newBI.SerializeMe(Path.Combine(g_BackupItemFolder, newBI.Name & ".xml"))
                End If
                '# END Serialize
            End If
        Next
    End Sub

    Private Sub mnuItemContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemContent.Click, cmnuItemContent.Click
        Dim aBI As cBackupItem
        Dim aOldName As String
        Dim itm As ListViewItem


        ' With AlraLixUI set, editing goes through cmdModify_Click instead of the dialog below.
        If AlraLixUI Then
            cmdModify_Click(Nothing, Nothing)
            Exit Sub
        End If

        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        If col.Count = 0 Then Exit Sub

        For Each itm In col
            aBI = CType(itm.Tag, cBackupItem)
            If aBI IsNot Nothing Then
                aOldName = aBI.Name

                ' HasChanged is cleared before the dialog opens, so the test after ShowDialog
                ' reflects only this edit session.
                aBI.HasChanged = False
                ' The edit form is created once and then reused. Later calls pass it the next item
                ' through SetNewBI.
                If g_frmNewItem Is Nothing Then
                    g_frmNewItem = New frmNewItem(aBI)
                Else
                    g_frmNewItem.SetNewBI(aBI)
                End If
                g_frmNewItem.ShowDialog(Me)

                ' An unchanged item ends the loop, so the remaining targeted items get no dialog.
                If aBI.HasChanged = False Then Exit For

                ' After a rename, the file saved under the old name is removed so that it does not
                ' stay beside the file written under the new name.
                If aBI.Name <> aOldName AndAlso IO.File.Exists(IO.Path.Combine(g_BackupItemFolder, aOldName & ".xml")) Then
                    IO.File.Delete(IO.Path.Combine(g_BackupItemFolder, aOldName & ".xml"))
                End If


                If mnuSaveDataInTime.Checked Then
                    aBI.SerializeMe(IO.Path.Combine(g_BackupItemFolder, aBI.Name & ".xml"))
                End If
            End If
        Next
    End Sub

    Private Sub mnuStartAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuStartAction.Click, mnuStartAction.Click
        ' With On Error Resume Next, an error on one statement moves on to the next statement, so
        ' the remaining items still get their flags.
        On Error Resume Next

        Dim aBI As cBackupItem
        Dim itm As ListViewItem

        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        If col.Count = 0 Then Exit Sub

        For Each itm In col
            aBI = CType(itm.Tag, cBackupItem)
            If aBI IsNot Nothing Then
                ' Any earlier stop or pause request is cleared before IWantToBackup is raised. No
                ' backup runs inside this handler.
                aBI.StopAction = False
                aBI.PauseAction = False
                aBI.IWantToBackup = True
            End If
        Next
    End Sub

    Private Sub mnuPauseAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPauseAction.Click, cmnuPauseAction.Click
        Dim aBI As cBackupItem
        Dim itm As ListViewItem

        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        If col.Count = 0 Then Exit Sub

        For Each itm In col
            aBI = CType(itm.Tag, cBackupItem)
            If aBI IsNot Nothing Then
                If aBI.IsBackuping Then
                    ' The menu text acts as a toggle. The popup handlers set it to ResStr022 when
                    ' any selected item is paused and to ResStr021 otherwise. Clicking while it
                    ' reads ResStr021 pauses the running items, and any other text resumes them.
                    aBI.PauseAction = (DirectCast(sender, MenuItem).Text = MyResources.GetString("ResStr021"))
                End If
            End If
        Next
    End Sub

    Private Sub mnuStopAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStopAction.Click, cmnuStopAction.Click
        Dim aBI As cBackupItem
        Dim itm As ListViewItem

        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        If col.Count = 0 Then Exit Sub

        For Each itm In col
            aBI = CType(itm.Tag, cBackupItem)
            If aBI IsNot Nothing Then
                ' Only running items get StopAction. Idle items keep their current flags.
                If aBI.IsBackuping Then
                    aBI.StopAction = True
                End If
            End If
        Next
    End Sub

    Private Sub AddBackupItemToLvMain(ByVal bi As cBackupItem)
        ' Row columns in order: name, source, destination, progress starting at "0%", the action
        ' type's enum name, last time and next time.
        Dim lvi As New ListViewItem(bi.Name, 0)

        With bi
            lvi.SubItems.Add(.Source)
            lvi.SubItems.Add(.Destination)
            lvi.SubItems.Add("0%")
            lvi.SubItems.Add([Enum].GetName(GetType(cBackupItem.eActionType), .ActionType))
            lvi.SubItems.Add(.LastTime)
            lvi.SubItems.Add(.NextTime)
        End With

        ' lviMe and Tag link the row and the item in both directions. The delete handlers follow
        ' lviMe, and every menu handler follows Tag.
        bi.lviMe = lvi

        lvi.Tag = bi
        lvi.StateImageIndex = 0

        ' Every item enters the aListViewItem master list, whether or not lvMain shows it.
        aListViewItem.Add(lvi)

        ' A non-Nothing Tag on cmdViewBackup, cmdViewRestore or cmdViewSynchronize lets items of
        ' that action type into lvMain. Any other action type is kept only in aListViewItem.
        If (bi.ActionType = cBackupItem.eActionType.Backup AndAlso cmdViewBackup.Tag IsNot Nothing) OrElse _
           (bi.ActionType = cBackupItem.eActionType.Restore AndAlso cmdViewRestore.Tag IsNot Nothing) OrElse _
           (bi.ActionType = cBackupItem.eActionType.Synchronize AndAlso cmdViewSynchronize.Tag IsNot Nothing) Then
            lvMain.Items.Add(lvi)
        End If
    End Sub

    Private Sub mnuLvMainFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLvMainFont.Click
        Dim dlgFont As New FontDialog
        dlgFont.Font = lvMain.Font

        ' Cancelling leaves the list's font as it was. The same holds for the two color dialogs
        ' below.
        If dlgFont.ShowDialog(Me) = DialogResult.Cancel Then Exit Sub

        lvMain.Font = dlgFont.Font
    End Sub

    Private Sub mnuLvMainForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLvMainForeColor.Click
        Dim c As New ColorDialog()

        c.FullOpen = True
        c.Color = lvMain.ForeColor

        If c.ShowDialog(Me) = DialogResult.Cancel Then Exit Sub

        lvMain.ForeColor = c.Color
    End Sub

    Private Sub mnuLvMainBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLvMainBackColor.Click
        Dim c As New ColorDialog()

        c.FullOpen = True
        c.Color = lvMain.BackColor

        If c.ShowDialog(Me) = DialogResult.Cancel Then Exit Sub

        lvMain.BackColor = c.Color
    End Sub


    Private Sub mnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        Dim aFrm As New frmOptions

        aFrm.ShowDialog(Me)

        ' Options are written through Record.SaveRecord only when immediate saving is on.
        If mnuSaveDataInTime.Checked Then
            Record.SaveRecord()
        End If
    End Sub

    Private Sub mnuAction_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAction.Popup
        Dim aBI As cBackupItem
        Dim itm As ListViewItem
        Dim hasRunning As Boolean
        Dim hasPause As Boolean

        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)


        If col.Count = 0 Then
            mnuDeleteItem.Enabled = False
            mnuCloneItem.Enabled = False
            mnuStartAction.Enabled = False
            mnuPauseAction.Enabled = False
            mnuStopAction.Enabled = False
            mnuDeleteDestination.Enabled = False

        Else
            ' Or accumulates the states, so a single running item in the selection turns
            ' hasRunning on, and a single paused item turns hasPause on.
            For Each itm In col
                aBI = CType(itm.Tag, cBackupItem)
                If aBI IsNot Nothing Then
                    hasRunning = hasRunning Or aBI.IsBackuping
                    hasPause = hasPause Or aBI.PauseAction
                End If
            Next

            ' Edit, start and delete commands are allowed only while nothing targeted is running.
            ' Pause and stop are allowed only while something targeted is running.
            mnuDeleteItem.Enabled = Not hasRunning
            mnuCloneItem.Enabled = Not hasRunning
            mnuStartAction.Enabled = Not hasRunning
            mnuDeleteDestination.Enabled = Not hasRunning

            mnuPauseAction.Enabled = hasRunning
            If mnuPauseAction.Enabled Then
                ' The main menu and the context menu share one pause label, so the text checked by
                ' mnuPauseAction_Click matches whichever menu was clicked.
                mnuPauseAction.Text = CType(IIf(hasPause, MyResources.GetString("ResStr022"), MyResources.GetString("ResStr021")), String)
                cmnuPauseAction.Text = mnuPauseAction.Text
            End If
            mnuStopAction.Enabled = hasRunning
        End If

        ' hasRunning carries over from the selection. A running selected job, or any running
        ' job, shown or not, disables Delete All.
        For Each aBI In cBackupItem.BackupCollecion
            If aBI IsNot Nothing Then
                hasRunning = hasRunning Or aBI.IsBackuping
            End If
        Next
        mnuDeleteAllItem.Enabled = Not hasRunning
    End Sub

    Private Sub mnuEdit_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit.Popup
        Dim aBI As cBackupItem
        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)


        If col.Count = 0 Then
            mnuItemContent.Enabled = False
        Else
            ' Only the first targeted item decides the state. If its Tag is Nothing, Enabled keeps
            ' whatever value it had before.
            aBI = CType(col(0).Tag, cBackupItem)
            If aBI IsNot Nothing Then mnuItemContent.Enabled = Not aBI.IsBackuping
        End If
    End Sub

    ''' <summary>
    ''' Applies the same enabling rules to the list's context menu. When nothing is targeted, the
    ''' action type submenu is also hidden.
    ''' </summary>
    Private Sub cmnuLvMain_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuLvMain.Popup
        Dim aBI As cBackupItem
        Dim itm As ListViewItem
        Dim hasRunning As Boolean
        Dim hasPause As Boolean
        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        If col.Count = 0 Then
            cmnuDeleteItem.Enabled = False
            cmnuCloneItem.Enabled = False
            cmnuStartAction.Enabled = False
            cmnuPauseAction.Enabled = False
            cmnuStopAction.Enabled = False
            cmnuActionType.Visible = False
        Else
            cmnuActionType.Visible = True
            For Each itm In col
                aBI = CType(itm.Tag, cBackupItem)
                If aBI IsNot Nothing Then
                    hasRunning = hasRunning Or aBI.IsBackuping
                    hasPause = hasPause Or aBI.PauseAction
                End If
            Next

            cmnuDeleteItem.Enabled = Not hasRunning
            cmnuCloneItem.Enabled = Not hasRunning
            cmnuStartAction.Enabled = Not hasRunning
            cmnuPauseAction.Enabled = hasRunning
            If cmnuPauseAction.Enabled Then
                cmnuPauseAction.Text = CType(IIf(hasPause, MyResources.GetString("ResStr022"), MyResources.GetString("ResStr021")), String)
                mnuPauseAction.Text = mnuPauseAction.Text
            End If
            cmnuStopAction.Enabled = hasRunning

        End If
    End Sub

    Private Sub mnuSpecial_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSpecial.Popup
        Dim aBI As cBackupItem
        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        If col.Count = 0 Then
            mnuExecuteRestoreCommandTemporarily.Enabled = False
        Else
            aBI = CType(col(0).Tag, cBackupItem)
            If aBI IsNot Nothing Then
                With mnuExecuteRestoreCommandTemporarily
                    ' Disabled only when KeepPath is False and Source holds more than one
                    ' "|"-separated path. With Source "C:\a|C:\b" and KeepPath False the split
                    ' gives 2 parts, so the item is disabled. With a single path, or with KeepPath
                    ' True, it stays enabled.
                    .Enabled = Not (Not aBI.KeepPath AndAlso aBI.Source.Split("|"c).Length <> 1)
                End With
            End If
        End If
    End Sub
#End Region

    Private Sub mnuSaveAllData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAllData.Click
        ' Calls SaveBackupItem first and then SaveRegBackupItem.
        SaveBackupItem()
        SaveRegBackupItem()
    End Sub

    Private Sub mnuAboutBackupKingX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAboutBackupKingX.Click
        Dim frmA As New frmAbout
        frmA.ShowDialog(Me)
    End Sub

    Private Sub mnuAboutTorlalioVB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAboutDranoMex.Click
        Dim f As New frmAboutMe
        f.ShowDialog(Me)
    End Sub

    Private Sub mnuStartAllAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStartAllAction.Click
        Dim bi As cBackupItem
        For Each bi In cBackupItem.BackupCollecion
            ' Unlike the per-item start, this raises IWantToBackup on every item without clearing
            ' StopAction or PauseAction.
            bi.IWantToBackup = True
        Next
    End Sub

    Private Sub mnuStopAllAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStopAllAction.Click
        Dim aBI As cBackupItem

        For Each aBI In cBackupItem.BackupCollecion
            ' Every item gets StopAction, whether or not it is running. The per-item stop touches
            ' only running items.
            aBI.StopAction = True
        Next
    End Sub

#Region "System Icon"
    Private Sub mnuMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMinimize.Click, cmnuHideMain.Click
        Me.Visible = False
    End Sub

    Private Sub mnuSysIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSysIcon.Click
        ' The tray icon state is flipped, applied, and then saved with SaveSetting so that the
        ' next start can use it.
        mnuSysIcon.Checked = Not (mnuSysIcon.Checked)

        If mnuSysIcon.Checked Then
            SysIcon.CreateIcon(Me.Icon, "")
        Else
            SysIcon.DeleteIcon()
        End If

        SaveSetting(SoftName, "Config", "SysIcon", mnuSysIcon.Checked)
    End Sub

    Private Sub mnuShowMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuShowMain.Click
        Me.Visible = True
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub SysIcon_DblClick(ByVal e As System.EventArgs) Handles SysIcon.DblClick
        mnuShowMain_Click(Nothing, Nothing)
    End Sub

    Private Sub SysIcon_PopupMenu(ByVal e As System.EventArgs) Handles SysIcon.PopupMenu
        ' Exactly one of the show and hide commands is enabled, chosen by whether the form is
        ' visible.
        cmnuShowMain.Enabled = Not Me.Visible
        cmnuHideMain.Enabled = Me.Visible
    End Sub

#End Region

    ''' <summary>
    ''' Handles the custom system menu commands, the hotkey, the tray refresh, session end, device
    ''' change and the item trigger messages. Apart from the system command default, handled
    ''' messages are not passed to MyBase.WndProc.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_SYSCOMMAND As Int32 = &H112
        Const WM_HOTKEY As Int32 = &H312
        Const WM_QUERYENDSESSION As Int32 = &H11
        Const WM_ENDSESSION As Int32 = &H16
        Const WM_CheckUSBDevice As Int32 = &H219

        Dim aStr() As String
        Dim aBI As cBackupItem

        If m.Msg = WM_SYSCOMMAND Then
            ' Only system command IDs 1001 and 1002 are handled here. Every other ID goes to the
            ' base handler, so the normal window commands keep working. The final 5 passed to
            ' ShellExecute is the Win32 SW_SHOW value.
            Select Case m.WParam.ToInt32
                Case 1001
                    ShellExecute(Handle.ToInt32, "open", "http://www.author-home.example", Nothing, Nothing, 5)
                    Exit Sub

                Case 1002
                    If Not AlraLixVer Then
                        MailToMe("", "Dear Alex:")
                    Else
                        ShellExecute(g_frmMain.Handle.ToInt32, "open", "mailto:support@vendor-mail.example", Nothing, Nothing, 5)
                    End If
                    Exit Sub

                Case Else
                    MyBase.WndProc(m)
                    Exit Sub

            End Select

        ElseIf m.Msg = WM_HOTKEY Then
            ' The hotkey takes effect only when its ID matches HotKeyID(0). It brings the form
            ' back maximized, even when the form is hidden.
            If m.WParam.ToInt32 = HotKeyID(0) Then
                Me.Visible = True
                Me.WindowState = FormWindowState.Maximized
            End If

        ElseIf m.Msg = WM_PreInstance Then
            ' A WM_PreInstance message shows the form maximized, in the same way as the hotkey.
            Me.Visible = True
            Me.WindowState = FormWindowState.Maximized

        ElseIf m.Msg = WM_RefreshSysIcon Then
            ' Recreates the tray icon, shows a three-second info balloon and checks mnuSysIcon so
            ' that the menu matches the icon.
            SysIcon.CreateIcon(Me.Icon, "")
            SysIcon.ShowBalloon(MyResources.GetString("frmMainResStr010"), clsSysTrayIcon.eIconType.NIIF_INFO, MyResources.GetString("frmMainResStr011") & _
                                SoftNameCht & MyResources.GetString("frmMainResStr012"), 3000)
            mnuSysIcon.Checked = True

        ElseIf m.Msg = WM_ENDSESSION OrElse m.Msg = WM_QUERYENDSESSION Then
            ' Ending the session runs the same path as choosing Exit from the menu.
            mnuExit.PerformClick()

        ElseIf m.Msg = WM_CheckUSBDevice Then
            ' &H219 is the Windows device-change message. Before the form has been shown, a start
            ' with the "/AutoRun" command line ignores it.
            If Not HasShowed Then
                If Command() = "/AutoRun" Then
                    Exit Sub
                End If
            End If

            ' A new checker thread starts only when there is none or the previous one has stopped,
            ' so overlapping device events do not open several prompts.
            If CheckUSBDeviceExistThread Is Nothing OrElse CheckUSBDeviceExistThread.ThreadState = System.Threading.ThreadState.Stopped Then
                CheckUSBDeviceExistThread = New Thread(AddressOf CheckUSBDeviceExistT)
                ' The thread uses the saved Culture setting, with "en-US" as the default, so that
                ' resource strings in its prompt use the chosen language.
                CheckUSBDeviceExistThread.CurrentUICulture = New CultureInfo(GetSetting(Application.ProductName, "Config", "Culture", "en-US"))
                CheckUSBDeviceExistThread.Start()
            End If

        ElseIf m.Msg = WM_ButtonDetect Then
            ' The loop starts at index 1, so element 0 is never matched. A setting of "|3|7"
            ' splits into "", "3" and "7", which flags the items whose Id is 3 or 7. An empty
            ' setting gives one element, so nothing is flagged.
            aStr = GetSetting(Application.ProductName, "UsbDisk", "AllId", "").Split("|"c)

            For Each aBI In cBackupItem.BackupCollecion
                For i As Integer = 1 To aStr.Length - 1
                    If aBI.Id = CDbl(aStr(i)) Then
                        aBI.IWantToBackup = True
                    End If
                Next
            Next
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    ''' <summary>
    ''' Runs on the checker thread. It waits one second and then, while BindUsb is on (the default
    ''' is "True"), keeps asking until CheckUSBDeviceExist succeeds or the user cancels.
    ''' </summary>
    Private Sub CheckUSBDeviceExistT()
        System.Threading.Thread.Sleep(1000)

        If CType(GetSetting("BackupKingX", "Config", "BindUsb", "True"), Boolean) Then
            Dim sTemp As MsgBoxResult

            ' Choosing Retry checks right away and checks again at the top of the loop. Cancel
            ' sets ProgramExit and closes the form.
            Do While Not CheckUSBDeviceExist()
                sTemp = MsgBox(MyResources.GetString("frmMainResStr053"), vbRetryCancel, "BackupKingX")
                If sTemp = MsgBoxResult.Retry Then
                    If CheckUSBDeviceExist() Then Exit Do
                Else
                    ProgramExit = True
                    Me.Close()
                    Exit Do
                End If
            Loop
        End If
    End Sub

    Private Sub mnuHomePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHomepage.Click
        ShellExecute(Handle.ToInt32, "open", "http://www.author-home.example/BackupKingX", Nothing, Nothing, 5)
    End Sub

    Private Sub mnuTorlalioHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMotoHome.Click
        ShellExecute(Handle.ToInt32, "open", "http://www.author-home.example", Nothing, Nothing, 5)
    End Sub
#Region "ActionType"
    Private Sub cmnuActionType_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuActionType.Popup
        Dim bi As cBackupItem
        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        ' The four type commands are enabled only when exactly one item is targeted. The click
        ' handler below relies on this when it reads col(0).
        cmnuActionTypeBackup.Enabled = col.Count = 1
        cmnuActionTypeRestore.Enabled = col.Count = 1
        cmnuActionTypeSynchronize.Enabled = col.Count = 1
        cmnuActionTypeAutoAdjust.Enabled = col.Count = 1

        ' AutoAdjust is always hidden here, even though it can still be enabled.
        cmnuActionTypeAutoAdjust.Visible = False

        If col.Count = 1 Then
            bi = CType(col(0).Tag, cBackupItem)

            Dim i As Integer
            Dim ami As MenuItem
            ' Menu position i is matched to eActionType value i, so the submenu order must follow
            ' the enum order.
            For i = 0 To cmnuActionType.MenuItems.Count - 1
                ami = cmnuActionType.MenuItems(i)
                ami.Checked = False
                If bi.ActionType = CType(i, cBackupItem.eActionType) Then
                    ami.Checked = True
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four type commands. The clicked item's Index becomes the new
    ''' ActionType, following the same position-to-enum rule as the popup.
    ''' </summary>
    Private Sub cmnuActionTypeBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuActionTypeBackup.Click, cmnuActionTypeRestore.Click, cmnuActionTypeSynchronize.Click, cmnuActionTypeAutoAdjust.Click
        Dim bi As cBackupItem
        Dim ami As MenuItem
        Dim col As System.Collections.IList = CType(IIf(mnuUseCheckBox.Checked, lvMain.CheckedItems, lvMain.SelectedItems), System.Collections.IList)

        ' With exactly one target, col(0) is that target. A row without a backup item stops here
        ' with an error message.
        bi = CType(col(0).Tag, cBackupItem)
        If bi Is Nothing Then
            ShowCritical(MyResources.GetString("frmMainResStr013"), "")
            Exit Sub
        End If

        ' The enum value of the old type is used as a menu index to clear the old check before the
        ' clicked item is checked.
        cmnuActionType.MenuItems(CInt(bi.ActionType)).Checked = False

        ami = CType(sender, MenuItem)
        ami.Checked = True

        bi.ActionType = CType(ami.Index, cBackupItem.eActionType)
    End Sub
#End Region
End Class
