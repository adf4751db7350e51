Imports System.IO
Imports BackupKingX

Public Class ItemTests
    ''' <summary>
    ''' Builds an item with the given name, source and destination, allows all formats, marks it as
    ''' not new and hands it to SaveItem. It returns the item so a test can change fields and save
    ''' it again.
    ''' </summary>
    Private Function SavedItem(ByVal name As String, ByVal source As String, ByVal destination As String) As cBackupItem
        SavedItem = New cBackupItem
        SavedItem.Name = name
        SavedItem.Source = source
        SavedItem.Destination = destination
        SavedItem.FormatAllow = "*.*"
        SavedItem.IsNewItem = False
        SaveItem(SavedItem)
    End Function

    ''' <summary>
    ''' ListView raises ColumnClick only from its protected OnColumnClick, so reflection calls that
    ''' method to act as a click on the given column header.
    ''' </summary>
    Private Sub ClickColumn(ByVal list As ListView, ByVal column As Integer)
        GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, New Object() {New ColumnClickEventArgs(column)})
    End Sub

    ''' <summary>
    ''' Each row's Tag holds its cBackupItem, so this reads the item behind a row index instead of
    ''' the row's text.
    ''' </summary>
    Private Function Item(ByVal frm As frmMain, ByVal index As Integer) As cBackupItem
        Return CType(frm.lvMain.Items(index).Tag, cBackupItem)
    End Function

    <Fact>
    Public Sub EditingAnItemSavesItAndARenameDropsTheOldFile()
        FreshSettings()
        SavedItem("Old", DriveFolder("s"), DriveFolder("b"))
        Dim frm As frmMain = StartMain(False)
        Try
            frm.lvMain.Items(0).Selected = True
            ' The handler passes over any form that is not a frmNewItem; for the editor it renames
            ' the item to "New", presses OK and returns True.
            WhenShown(Function(f)
                          Dim editor As frmNewItem = TryCast(f, frmNewItem)
                          If editor Is Nothing Then Return False
                          editor.txtName.Text = "New"
                          editor.cmdOK.PerformClick()
                          Return True
                      End Function)
            ' Pressing this menu entry with the row selected is what brings up the editor that the
            ' handler above fills in.
            frm.mnuItemContent.PerformClick()
            Assert.Equal("New", Item(frm, 0).Name)
            Assert.Equal("New", frm.lvMain.Items(0).Text)
            ' After the rename, the file saved under the old name must be gone from the BackupItem
            ' folder.
            Assert.False(File.Exists(Path.Combine(WorkDir, "BackupItem", "Old.xml")))
        Finally
            ExitMain()
        End Try
        ' Exit writes the items, and the next start lists them again.
        Assert.True(File.Exists(Path.Combine(WorkDir, "BackupItem", "New.xml")))
        ' On the second start only the renamed item is listed: one row, with no copy under the old
        ' name.
        frm = StartMain(False)
        Try
            Assert.Equal(1, frm.lvMain.Items.Count)
            Assert.Equal("New", Item(frm, 0).Name)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub EditorRefusesAnEmptyNameAndADuplicate()
        FreshSettings()
        Dim source As String = DriveFolder("s"), destination As String = DriveFolder("b")
        SavedItem("A", source, destination)
        SavedItem("B", source, destination)
        Dim frm As frmMain = StartMain(False)
        Try
            Dim a As cBackupItem = Item(frm, 0)
            ' Row order is not assumed, so whichever item comes first, the other name is the one
            ' used as the duplicate.
            Dim other As String = IIf(a.Name = "A", "B", "A")
            Dim editor As New frmNewItem(a)
            editor.Show()
            ' The empty name and then the other item's name are each tried; OK is queued as the
            ' answer to the message box before each press, and the item must stay unchanged both
            ' times.
            For Each name As String In New String() {"", other}
                editor.txtName.Text = name
                AnswerMessageBox(DialogResult.OK)
                editor.cmdOK.PerformClick()
                Assert.False(a.HasChanged)
            Next
            editor.Close()
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub RefusedOkLeavesTheEditorOpenAndAddsNothing()
        Dim dropped As String = DriveFolder("s")
        Dim frm As frmMain = StartMain()
        Try
            ' Ignore is only a starting value that the handler overwrites. After the refused OK
            ' the editor's DialogResult must be None, which keeps it open, and Cancel then closes
            ' it.
            Dim afterRefusal As DialogResult = DialogResult.Ignore
            Dim refuse As Action(Of Form) = Sub(f)
                                                Dim editor As frmNewItem = CType(f, frmNewItem)
                                                editor.txtName.Text = ""
                                                editor.cmdOK.PerformClick()
                                                afterRefusal = editor.DialogResult
                                                editor.cmdCancel.PerformClick()
                                            End Sub
            ' A drop of one folder is raised through OnDragDrop, and the refuse handler expects
            ' the form that this opens to be a frmNewItem; because it is cancelled, the list must
            ' stay empty.
            Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {dropped}), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)
            Click(Sub() Raise(frm.lvMain, "OnDragDrop", drop), refuse, DialogResult.OK)
            Assert.Equal(DialogResult.None, afterRefusal)
            Assert.Equal(0, frm.lvMain.Items.Count)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub EditingKeepsTheItemsTypeDaysAndDynamicFolders()
        FreshSettings()
        Dim source As String = DriveFolder("s"), destination As String = DriveFolder("b")
        Dim restore As cBackupItem = SavedItem("Restore", source, destination)
        ' The Restore item is given a Wednesday schedule ("3|09:00") and dynamic folders and is
        ' then saved again, so that in every field checked later it differs from the new-item
        ' settings below.
        restore.ActionType = cBackupItem.eActionType.Restore
        restore.Schedule = "3|09:00"
        restore.DynamicSource = True
        restore.DynamicDestination = True
        SaveItem(restore)
        Dim monday As cBackupItem = SavedItem("Monday", source, destination)
        monday.Schedule = "1|09:00"
        SaveItem(monday)
        ' The last new item was a weekly Backup.
        SaveSetting("BackupKingX", "Config-NewItem", "ActionType", "0")
        SaveSetting("BackupKingX", "Config-NewItem", "FreqWeek", "1")
        Dim frm As frmMain = StartMain(False)
        Try
            ' OK with no change, on the Wednesday Restore item and then on the Monday item.
            For Each name As String In New String() {"Restore", "Monday"}
                For Each row As ListViewItem In frm.lvMain.Items
                    ' Only the row with the given name is selected, so the menu entry acts on that
                    ' one item.
                    row.Selected = (row.Text = name)
                Next
                Click(AddressOf frm.mnuItemContent.PerformClick, New Action(Of Form)(Sub(f) CType(f, frmNewItem).cmdOK.PerformClick()))
            Next
            restore = CType(frm.lvMain.FindItemWithText("Restore").Tag, cBackupItem)
            Assert.Equal(cBackupItem.eActionType.Restore, restore.ActionType)
            ' FreqWeek must be 0, not the 1 that is stored as the new-item default.
            Assert.Equal(0, restore.FreqWeek)
            Assert.True(restore.DynamicSource)
            Assert.True(restore.DynamicDestination)
            ' The Monday item keeps day 1 in its schedule after an unchanged OK.
            Assert.Equal("1|09:00", CType(frm.lvMain.FindItemWithText("Monday").Tag, cBackupItem).Schedule)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub ListCheckBoxesAndTheContextMenuFollowTheItems()
        FreshSettings()
        Dim source As String = DriveFolder("s")
        SavedItem("A", source, DriveFolder("b"))
        SavedItem("B", source, DriveFolder("b"))
        Dim frm As frmMain = StartMain(False)
        Try
            ' ContextMenu.OnPopup is protected, so it is looked up on the WinForms assembly's
            ' ContextMenu type and invoked to raise Popup, as happens when the menu opens.
            Dim popup As Reflection.MethodInfo = GetType(Menu).Assembly.GetType("System.Windows.Forms.ContextMenu").GetMethod("OnPopup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' The Action type entry hides with nothing chosen and comes back with a choice.
            popup.Invoke(frm.cmnuLvMain, New Object() {EventArgs.Empty})
            Assert.False(frm.cmnuActionType.Visible)
            frm.lvMain.Items(1).Selected = True
            popup.Invoke(frm.cmnuLvMain, New Object() {EventArgs.Empty})
            Assert.True(frm.cmnuActionType.Visible)
            ' With check boxes, ticking a row ticks it and names it in the status bar.
            frm.mnuUseCheckBox.PerformClick()
            frm.lvMain.Items(0).Checked = True
            Assert.True(frm.lvMain.Items(0).Checked)
            ' The status text must begin with the row's text in brackets, then "--", then the
            ' source folder.
            Assert.StartsWith("[" & frm.lvMain.Items(0).Text & "]--" & source, frm.sbpMsg.Text)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub CloneAndDeleteChangeTheList()
        FreshSettings()
        SavedItem("One", DriveFolder("s"), DriveFolder("b"))
        Dim frm As frmMain = StartMain(False)
        Try
            frm.lvMain.Items(0).Selected = True
            ' Cloning the selected item adds a second item both to the shared BackupCollecion and
            ' to the list.
            frm.mnuCloneItem.PerformClick()
            Assert.Equal(2, cBackupItem.BackupCollecion.Count)
            Assert.Equal(2, frm.lvMain.Items.Count)
            ' Only the original "One" is selected, so Delete removes it and the clone remains.
            For Each row As ListViewItem In frm.lvMain.Items
                row.Selected = (Item(frm, row.Index).Name = "One")
            Next
            ' Yes is queued as the answer to the confirmation before each deletion.
            AnswerMessageBox(DialogResult.Yes)
            frm.cmdDelete.PerformClick()
            Assert.Equal(1, frm.lvMain.Items.Count)
            Assert.NotEqual("One", Item(frm, 0).Name)
            ' Deleting an item also removes its saved file from the BackupItem folder.
            Assert.False(File.Exists(Path.Combine(WorkDir, "BackupItem", "One.xml")))
            AnswerMessageBox(DialogResult.Yes)
            frm.mnuDeleteAllItem.PerformClick()
            Assert.Equal(0, frm.lvMain.Items.Count)
            ' Delete All empties the shared collection as well as the list.
            Assert.Equal(0, cBackupItem.BackupCollecion.Count)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub StartButtonRunsTheBackupAndWritesTheLog()
        FreshSettings()
        Dim source As String = DriveFolder("s"), destination As String = DriveFolder("b")
        Directory.CreateDirectory(Path.Combine(source, "sub"))
        File.WriteAllText(Path.Combine(source, "a.txt"), "a")
        File.WriteAllText(Path.Combine(source, "sub", "b.txt"), "b")
        SavedItem("Run", source, destination)
        Dim frm As frmMain = StartMain(False)
        Try
            frm.lvMain.Items(0).Selected = True
            frm.cmdStart.PerformClick()
            ' Substring(3) is taken here as the length of the source's root.
            Dim copied As String = Path.Combine(destination, source.Substring(3), "sub", "b.txt")
            Dim until As Date = Now.AddSeconds(20)
            ' Messages are pumped while the backup runs. The loop waits up to 20 seconds for the
            ' nested file, a last-run time and the end of the run; on time-out it falls through to
            ' the assertions, which then fail.
            Do While Not (File.Exists(copied) AndAlso Item(frm, 0).LastTime <> "" AndAlso Not Item(frm, 0).IsBackuping) AndAlso Now < until
                Pump(100)
            Loop
            ' KeepPath (the default) puts each source under the destination without its root.
            Assert.Equal("a", File.ReadAllText(Path.Combine(destination, source.Substring(3), "a.txt")))
            Assert.Equal("b", File.ReadAllText(copied))
            Assert.NotEqual("", Item(frm, 0).NextTime)
            ' The log file is checked only after half a second more of pumping, since it is
            ' written as the run ends.
            Pump(500)
            Assert.True(File.Exists(Path.Combine(WorkDir, "LogItem", "Run.txt")))
        Finally
            ExitMain()
        End Try
    End Sub
    <Fact>
    Public Sub EditorStoresTheFrequencyAndSavesTheSameItemTwice()
        FreshSettings()
        Dim source As String = DriveFolder("s")
        Directory.CreateDirectory(Path.Combine(source, "skip"))
        SavedItem("Weekly", source, DriveFolder("b"))
        Dim frm As frmMain = StartMain(False)
        Try
            Dim bi As cBackupItem = Item(frm, 0)
            Dim editor As New frmNewItem(bi)
            editor.Show()
            ' Index 2 in the week-frequency box must come out as FreqWeek 2.
            editor.cbFreqWeek.SelectedIndex = 2
            editor.lstDenyFolder.Items.Add(Path.Combine(source, "skip"))
            ' The skip folder is added to the deny list and ticked, and it must later be found as
            ' a key of DenyFolder.
            editor.lstDenyFolder.SetItemChecked(0, True)
            ' Monday alone: the day list shows "every day" as partly checked.
            editor.lstDate.SetItemChecked(1, True)
            editor.lstDate.SetItemCheckState(7, CheckState.Indeterminate)
            ' OK is pressed twice in the same editor, with HasChanged cleared before each press,
            ' so the second save must mark the item changed just as the first did.
            For n As Integer = 1 To 2
                ' OK hides the editor; the program shows it again for the next edit.
                editor.Show()
                bi.HasChanged = False
                editor.cmdOK.PerformClick()
                Assert.True(bi.HasChanged)
            Next
            Assert.Equal(2, bi.FreqWeek)
            ' The schedule starts with day 1, the Monday that was ticked.
            Assert.StartsWith("1|", bi.Schedule)
            Assert.True(bi.DenyFolder.ContainsKey(Path.Combine(source, "skip")))
            ' Listing the sub-folders passes over one that may not be read (here a link to one).
            Process.Start("ln", "-s /proc/1/map_files """ & Path.Combine(source, "locked") & """").WaitForExit()
            ' Clicking the deny-folder label lists the sub-folders again; the skip folder must
            ' still be there despite the unreadable link beside it.
            Raise(editor.lblDenyFolder, "OnClick", EventArgs.Empty)
            Assert.Contains(Path.Combine(source, "skip"), editor.lstDenyFolder.Items.Cast(Of String)())
            editor.Close()
        Finally
            ExitMain()
        End Try
    End Sub
    <Fact>
    Public Sub ViewButtonsFilterTheListAndAColumnClickSortsIt()
        FreshSettings()
        Dim source As String = DriveFolder("s"), destination As String = DriveFolder("b")
        SavedItem("B", source, destination)
        SavedItem("A", source, destination)
        Dim restore As cBackupItem = SavedItem("C", source, destination)
        restore.ActionType = cBackupItem.eActionType.Restore
        SaveItem(restore)
        Dim frm As frmMain = StartMain(False)
        Try
            ' All three items are shown before any view button is pressed.
            Assert.Equal(3, frm.lvMain.Items.Count)
            ' The view buttons work as radio buttons: each shows the items of its action type.
            frm.cmdViewRestore.PerformClick()
            Assert.Equal(1, frm.lvMain.Items.Count)
            Assert.Equal("C", frm.lvMain.Items(0).Text)
            frm.cmdViewBackup.PerformClick()
            Assert.Equal(2, frm.lvMain.Items.Count)
            ' Delete All deletes hidden items too, so a hidden running one turns it off.
            Dim hidden As cBackupItem = cBackupItem.BackupCollecion.Cast(Of cBackupItem).First(Function(bi) bi.Name = "C")
            hidden.IsBackuping = True
            ' MenuItem.OnPopup is protected and is invoked by reflection to raise Popup on the
            ' Action menu, where the enabled state of its entries is checked.
            GetType(MenuItem).GetMethod("OnPopup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.mnuAction, New Object() {EventArgs.Empty})
            Assert.False(frm.mnuDeleteAllItem.Enabled)
            hidden.IsBackuping = False
            ' The first click sorts the two visible Backup items by name, ascending, so A comes
            ' first; the second click reverses the order, so B comes first.
            ClickColumn(frm.lvMain, 0)
            Assert.Equal("A", frm.lvMain.Items(0).Text)
            ClickColumn(frm.lvMain, 0)
            Assert.Equal("B", frm.lvMain.Items(0).Text)
        Finally
            ExitMain()
        End Try
    End Sub
    <Fact>
    Public Sub PauseButtonPausesAndResumesARunningItem()
        FreshSettings()
        SavedItem("Long", DriveFolder("s"), DriveFolder("b"))
        Dim frm As frmMain = StartMain(False)
        Try
            Dim bi As cBackupItem = Item(frm, 0)
            ' IsBackuping is set by hand so that Pause acts on an item marked as running without a
            ' real backup starting; it is cleared again before the exit.
            bi.IsBackuping = True
            frm.lvMain.Items(0).Selected = True
            ' Each press of Pause toggles PauseAction: on with the first press, off again with the
            ' second.
            frm.cmdPause.PerformClick()
            Assert.True(bi.PauseAction)
            frm.cmdPause.PerformClick()
            Assert.False(bi.PauseAction)
            bi.IsBackuping = False
        Finally
            ExitMain()
        End Try
    End Sub
End Class
