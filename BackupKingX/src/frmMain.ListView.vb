' Handles the main window's backup-item list and its side pages. Clicks, keys, checks and drags on
' the list drive column sorting, toolbar enabling, status text, tooltips and row reordering. New
' items from registry-found folders, shell folders or dropped files all go through
' AddInCommomUseProject, which opens the shared new-item dialog, lists the result and can save it
' as XML. ChangePage_Click swaps which Panel is visible and which side button shows its pressed
' image, using the Tag fields of ButtonArray and the NowPage field. frmMain_Activated undoes that
' button state after a child window closes, and ChildWindow tracks which child window was last
' opened.
Imports BackupKingX.basBackupKingX
Imports BackupKingX.basMoto
Imports System.IO
Imports Microsoft.Win32
Imports System.Reflection

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " 側邊欄 "
    
    Private Sub tmrUsbDisk_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUsbDisk.Tick

    End Sub

#End Region

#Region "  主畫面和其他副選單  "

    Private Sub lvMain_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvMain.ColumnClick

        ' Tag holds the column last sorted in one direction, or -1; it starts as -1 the first
        ' time.
        If lvMain.Tag Is Nothing Then
            lvMain.Tag = -1
        End If
        ' The Tag toggles between the column and -1. Clicking column 2 three times gives Tag 2,
        ' then -1, then 2 again, so the flag below goes False, True, False.
        lvMain.Tag = IIf(CDbl(lvMain.Tag.ToString) <> e.Column, e.Column, -1)

        SaveSetting(Application.ProductName, "Config", "QuickWindowSort", CStr(e.Column))
        ' The same column and flag are saved to the settings store and then passed to the
        ' comparer, so the sort can be rebuilt from the settings later.
        SaveSetting(Application.ProductName, "Config", "LvMainSortType", CStr(CDbl(lvMain.Tag.ToString) <> e.Column))

        lvMain.ListViewItemSorter = New cListViewItemComparer(e.Column, CDbl(lvMain.Tag.ToString) <> e.Column)

    End Sub

    Private Sub lvMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMain.DoubleClick
        mnuItemContent.PerformClick()
    End Sub

    ''' <summary>
    ''' Enables Delete and Clone only when at least one item is given and none of them is backing
    ''' up. It then shows the first item's name and source with the current time in the status line.
    ''' </summary>
    Private Sub LvMainItemSelectedChanged(ByVal lviCollection As System.Collections.IList)
        Dim anyBackingUp As Boolean
        Dim bi As cBackupItem
        If lviCollection.Count = 0 Then
            tbbDeleteItem.Enabled = False
            tbbCloneItem.Enabled = False
        Else
            Dim lviH As ListViewItem
            For Each lviH In lviCollection
                ' Rows whose Tag is Nothing are skipped, so they never block the buttons.
                bi = lviH.Tag
                If Not (bi Is Nothing) Then
                    anyBackingUp = anyBackingUp Or bi.IsBackuping
                End If
            Next
            tbbDeleteItem.Enabled = Not anyBackingUp
            tbbCloneItem.Enabled = Not anyBackingUp
            If Not anyBackingUp Then
                Me.SetMsg("[" & CType(lviCollection(0).Tag, cBackupItem).Name & "]--" & CType(lviCollection(0).Tag, cBackupItem).Source & "  " & Now())
            End If

        End If
    End Sub

    Private Sub lvMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMain.SelectedIndexChanged

        ' In checkbox mode the toolbar follows checked items through lvMain_ItemCheck, so
        ' selection changes are ignored here.
        If mnuUseCheckBox.Checked Then Exit Sub
        LvMainItemSelectedChanged(lvMain.SelectedItems)

    End Sub

    ''' <summary>
    ''' ItemCheck fires before the state changes, so CheckedItems still holds the old set and
    ''' e.NewValue can still be altered.
    ''' </summary>
    Private Sub lvMain_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lvMain.ItemCheck
        If Not mnuUseCheckBox.Checked Then Exit Sub
        Dim bi As cBackupItem = CType(lvMain.Items.Item(e.Index).Tag, cBackupItem)
        If bi.IsBackuping Then
            ShowCritical(MyResources.GetString("frmMainResStr054"), "")
            ' Setting the new value back to the current one cancels the toggle for an item that is
            ' backing up.
            e.NewValue = e.CurrentValue
            Exit Sub
        End If

        ' One item is checked and that same item is being unchecked, so no item stays checked and
        ' both buttons are disabled.
        If lvMain.CheckedItems.Count = 1 AndAlso e.CurrentValue = CheckState.Checked Then
            tbbDeleteItem.Enabled = False
            tbbCloneItem.Enabled = False
        Else
            Dim anyBackingUp As Boolean
            ' Only the items already checked are scanned. The item being toggled was checked for
            ' IsBackuping above.
            For Each lviK As ListViewItem In lvMain.CheckedItems
                bi = lviK.Tag
                If Not (bi Is Nothing) Then
                    anyBackingUp = anyBackingUp Or bi.IsBackuping
                End If
            Next
            tbbDeleteItem.Enabled = Not anyBackingUp
            tbbCloneItem.Enabled = Not anyBackingUp
            If Not anyBackingUp Then
                bi = CType(lvMain.Items.Item(e.Index).Tag, cBackupItem)
                Me.SetMsg("[" & bi.Name & "]--" & bi.Source & "  " & Now())
            End If

        End If

    End Sub

    Private Sub lvMain_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvMain.KeyUp
        If e.KeyCode = Keys.Delete Then mnuDeleteItem.PerformClick()    'do not work when listview's label is in edit mode
        If e.KeyCode = Keys.E Then mnuItemContent.PerformClick()
        If e.KeyCode = Keys.Insert OrElse e.KeyCode = Keys.I Then mnuNewItem.PerformClick()
        If e.KeyCode = Keys.Q Then mnuQuickNewItemWizard.PerformClick()
        If e.KeyCode = Keys.Escape Then mnuMinimize.PerformClick()

    End Sub

    Private Sub lvMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvMain.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        ' Remembers the row under a left press so MouseUp can move it. Empty space gives Nothing.
        MouseDownItem = lvMain.GetItemAt(e.X, e.Y)

    End Sub

    Private Sub lvMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvMain.MouseUp
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If MouseDownItem Is Nothing Then Exit Sub
        ' With a selection, releasing over the same row counts as a click, not a move.
        If lvMain.SelectedItems.Count Then
            If lvMain.GetItemAt(e.X, e.Y) Is MouseDownItem Then Exit Sub
        End If

        lvMain.BeginUpdate()
        ' A row sorter still set would put the row back in its sorted place.
        lvMain.ListViewItemSorter = Nothing

        ' The drop row is looked up after removal, so its index refers to the list without the
        ' moved row. Releasing over empty space appends the row at the end.
        MouseDownItem.Remove()
        If lvMain.GetItemAt(e.X, e.Y) Is Nothing Then
            lvMain.Items.Add(MouseDownItem)
        Else
            lvMain.Items.Insert(lvMain.GetItemAt(e.X, e.Y).Index, MouseDownItem)
        End If

        lvMain.EndUpdate()
    End Sub

    Private Sub tmrUninstall_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUninstall.Tick
        ' Checks a flag in the settings store on each tick. Turning the timer off before Close
        ' keeps it from firing again while the form closes.
        If CBool(GetSetting(Application.ProductName, "Config", "WantUninstall", "False")) Then
            tmrUninstall.Enabled = False
            ProgramExit = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Cuts a tooltip line to MaxTextSize characters. Each line counts its leading NewLine, so
    ''' MaxTextSize 10 turns "Name : [abcdef]" into "Name : [ab".
    ''' </summary>
    Private Function SetScaleLvMainToolTip(ByVal MaxTextSize As Integer, _
                                           ByVal Tip As String) As String
        If Tip.Length > MaxTextSize Then
            Return Tip.Substring(0, MaxTextSize)
        Else
            Return Tip
        End If
    End Function
    Private Sub lvMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvMain.MouseMove
        If Not mnuEnableToolTip.Checked Then Exit Sub
        Dim bi As cBackupItem
        Dim lvi As ListViewItem
        ' Estimates how many characters fit between the cursor and the right edge of the list,
        ' with the width of "|" as the unit. A 400-pixel list, cursor at X 100 and a 4-pixel "|"
        ' give 75.
        Dim tooltipTextmaxsize As Integer = (lvMain.Width - e.X) \ lvMain.CreateGraphics.MeasureString("|", Font).Width
        lvi = lvMain.GetItemAt(e.X, e.Y)
        If lvi Is Nothing Then
            ' Over empty space the tooltip is cleared, so no text from an earlier row is left
            ' showing.
            ttMain.SetToolTip(lvMain, "")
            Exit Sub
        End If

        bi = lvi.Tag
        Dim strb As New System.Text.StringBuilder

        ' 一般狀態下才以普通字式顯示內容
        If Not bi.IsBackuping Then
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, "Name : [" & bi.Name & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Source : [" & bi.Source & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Destination : [" & bi.Destination & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Really Destination : [" & bi.ReallyDestination & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Allow Format : [" & bi.FormatAllow & "]"))
            ' The deny line appears only when FormatDeny is not empty.
            If bi.FormatDeny.Length Then strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Deny Format: [" & bi.FormatDeny & "]"))
            ' The value shown is FreqWeek plus one.
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Frequency of Weeks: [" & (bi.FreqWeek + 1) & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Hidden: [" & bi.Hidden & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Include SubFolder: [" & bi.IncludeSub & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Keep Absolute Path: [" & bi.KeepPath & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Limit File Length: [" & bi.MaxFileLenToDeny & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Schedule: [" & bi.Schedule & "]"))

            If bi.DynamicSource Then strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Dynamic Source: [" & bi.SourceVolume & "]"))
            If bi.DynamicDestination Then strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Dynamic Destination: [" & bi.DestinationVolume & "]"))
        Else
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, "Name : [" & bi.Name & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Source : [" & bi.Source & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Destination : [" & bi.Destination & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Really Destination : [" & bi.ReallyDestination & "]"))
            ' FileCollection is still Nothing while the queue is being built, so a scanning note
            ' replaces the count.
            If bi.FileCollection Is Nothing Then
                strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Scanning File Queue.]"))
            Else
                strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "File Queue Count: [" & bi.FileCollection.Count & "]"))
            End If
            ' Integer division by 1024 shows whole kilobytes, so 5000 bytes shows as 4KB.
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "All File Size: [" & bi.SourceSize \ 1024 & "KB]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Estimation Time: [" & bi.EstimationTimeString & "]"))
            strb.Append(SetScaleLvMainToolTip(tooltipTextmaxsize, Environment.NewLine & "Processing File: [" & bi.ProcessingFilename & "]"))

        End If
        ttMain.SetToolTip(lvMain, strb.ToString)

    End Sub

    Private Sub mnuEnableToolTip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnableToolTip.Click
        ' The new state takes effect on the next MouseMove, which checks it first.
        mnuEnableToolTip.Checked = Not mnuEnableToolTip.Checked
    End Sub

    Private Sub mnuSaveDataInTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveDataInTime.Click
        ' AddInCommomUseProject reads this check to decide whether to write the item to disk at
        ' once.
        mnuSaveDataInTime.Checked = Not mnuSaveDataInTime.Checked
    End Sub

    Private Sub mnuConfigOneButtonBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfigOneButtonBackup.Click
        ' A new dialog instance is created and shown modally on each click.
        Dim cOneButton As New frmUsbDisk
        cOneButton.ShowDialog(Me)
    End Sub

    Private Sub cmnuActionType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuActionType.Click

    End Sub

    Private Sub mnuInCommonUseProjectOutlookExpress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInCommonUseProjectOutlookExpress.Click
        Try

            Dim src As String
            ' Follows the first subkey name at each level under HKCU\Identities and then reads the
            ' "Store Root" value. Any missing key raises an exception, which the Catch below
            ' reports.
            Dim r As RegistryKey = Registry.CurrentUser.OpenSubKey("Identities")
            r = r.OpenSubKey(r.GetSubKeyNames(0) & "\Software\Microsoft\Outlook Express")

            src = CType(r.OpenSubKey(r.GetSubKeyNames(0)).GetValue("Store Root", ""), String)
            If src.Length = 0 Then ShowCritical("「Outlook Express資料夾」路徑為空白。", "")
            ' A leading %USERPROFILE% is replaced by the environment value plus everything from
            ' the first backslash, so "%USERPROFILE%\Mail" becomes "<profile>\Mail".
            If src.ToUpper.StartsWith("%USERPROFILE%") Then src = Environment.GetEnvironmentVariable("UserProfile") & src.Substring(src.IndexOf("\"))
            AddInCommomUseProject("Outlook Express", src)

        Catch ex As Exception
            ShowCritical("搜尋「Outlook Express資料夾」失敗。" + ex.Message, "")
        End Try
    End Sub

    Private Sub mnuInCommonUseProjectMyFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInCommonUseProjectMyFavorite.Click
        Try

            Dim src As String
            ' Reads the Favorites entry of the current user's shell folders and expands a leading
            ' %USERPROFILE% the same way as above.
            Dim r As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders")

            src = CType(r.GetValue("Favorites", ""), String)
            If src.Length = 0 Then ShowCritical("「我的最愛資料夾」路徑為空白。", "")
            If src.ToUpper.StartsWith("%USERPROFILE%") Then src = Environment.GetEnvironmentVariable("UserProfile") & src.Substring(src.IndexOf("\"))
            AddInCommomUseProject("我的最愛", src)

        Catch ex As Exception
            ShowCritical("搜尋「我的最愛資料夾」失敗。" + ex.Message, "")
        End Try
    End Sub

    Private Sub mnuInCommonUseProjectOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInCommonUseProjectOutlook.Click
        Try
            Dim src As String
            ' Replace binds to the string literal only, so only the relative part's separators are
            ' changed. The profile path is used as it stands.
            If Directory.GetFiles(Environment.GetEnvironmentVariable("UserProfile") & "\Local Settings\Application Data\Microsoft\Outlook".Replace("\", Path.DirectorySeparatorChar), "*.pst").Length = 0 Then ShowCritical("無法找到「Microsoft Outlook資料夾」。", "")
            src = Environment.GetEnvironmentVariable("UserProfile") & "\Local Settings\Application Data\Microsoft\Outlook".Replace("\", Path.DirectorySeparatorChar)
            AddInCommomUseProject("Microsoft Outlook", src)
        Catch ex As Exception
            ShowCritical("搜尋「Microsoft Outlook資料夾」失敗。" + ex.Message, "")
        End Try
    End Sub

    ''' <summary>
    ''' Every way of adding an item ends here: the item gets a name and source, goes through the
    ''' shared new-item dialog, and is listed only if it still has a name.
    ''' </summary>
    Public Sub AddInCommomUseProject(ByVal name As String, ByVal src As String)
        Dim bi As New cBackupItem
        bi.Name = name
        bi.Source = src

        ' 設清「普通」屬性才能顯示此作新資料項目.
        If g_frmNewItem Is Nothing Then
            g_frmNewItem = New frmNewItem(bi)
        Else
            g_frmNewItem.SetNewBI(bi)
        End If
        ChildWindow = g_frmNewItem

        ' Places the dialog over pDefault in screen terms and adds the caption height when the
        ' form has a border.
        ChildWindow.Left = Left + pDefault.Left
        ChildWindow.Top = Top + pDefault.Top + IIf(FormBorderStyle <> FormBorderStyle.None, SystemInformation.CaptionHeight, 0)
        AnimateWindow(ChildWindow.Handle.ToInt32, 1000, 131077)
        ChildWindow.ShowDialog(Me)

        ' An empty Name after the modal dialog returns stops here, so the item is neither listed
        ' nor stored.
        If bi.Name = "" Then Exit Sub
        AddBackupItemToLvMain(bi)
        cBackupItem.BackupCollecion.Add(bi)

        ' The file name comes from the item name, so two items with the same name write to the
        ' same XML file.
        If mnuSaveDataInTime.Checked Then bi.SerializeMe(IO.Path.Combine(g_BackupItemFolder, bi.Name & ".xml"))
    End Sub

    Private Sub lvMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvMain.DragEnter

        ' 拖拽檔案
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Dropped paths are sorted. The first path's file name without extension becomes the item
    ''' name, and all paths joined with "|" become the source. Dropping "D:\b.txt" and "D:\a.doc"
    ''' gives name "a" and source "D:\a.doc|D:\b.txt".
    ''' </summary>
    Private Sub lvMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvMain.DragDrop

        Dim filenames As Array
        filenames = CType(e.Data.GetData(DataFormats.FileDrop), Array)

        If Not filenames Is Nothing Then
            Try
                Dim src, name As String
                Dim i As Integer
                Array.Sort(filenames)
                src = filenames.GetValue(0).ToString
                name = IO.Path.GetFileNameWithoutExtension(src)
                For i = 1 To filenames.Length - 1
                    src = src + "|" + filenames.GetValue(i).ToString
                Next
                AddInCommomUseProject(name, src)

            Catch ex As Exception
                ' Failures, such as an empty drop, only go to the trace output.
                Trace.WriteLine("Error in DragDrop function: " & ex.Message)
            End Try
        End If

    End Sub

    Private Sub SysIcon_ButtonUp(ByVal e As System.Windows.Forms.MouseEventArgs) Handles SysIcon.ButtonUp

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Visible = True
            ' A left click on the tray icon shows the form and brings it out of the minimized
            ' state.
            If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        End If

    End Sub

#End Region

#Region " 選單電按後的動作 "
    Private Sub cmdMyFavoriteBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMyFavoriteBackup.Click
        lblNowPage.Text = cmdMyFavoriteBackup.Text
        ' Calls the menu handler directly with Nothing arguments, since it does not read them.
        mnuInCommonUseProjectMyFavorite_Click(Nothing, Nothing)
    End Sub

    Friend Sub ChangePage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLanguage.Click, cmdMailBackup.Click, cmdDefault.Click
        Dim backToDefault As Boolean
        If sender Is cmdDefault Then

            If ViewTypeIsRadio Then                   ' 把一號展示項目回復.

                ' In radio view the list is refilled from the saved aListViewItem rows.
                ' BeginUpdate keeps it from redrawing after each Add.
                lvMain.BeginUpdate()        ' 較少操作量
                lvMain.Items.Clear()
                For Each lvi As ListViewItem In aListViewItem
                    lvMain.Items.Add(lvi)
                Next
                lvMain.EndUpdate()

            Else                    ' 把二號展示項目回復.
                ' In the other view, each view button whose Tag is empty is passed through
                ' cmdViewBackup_Click.
                If cmdViewBackup.Tag Is Nothing Then cmdViewBackup_Click(cmdViewBackup, Nothing)
                If cmdViewRestore.Tag Is Nothing Then cmdViewBackup_Click(cmdViewRestore, Nothing)
                If cmdViewSynchronize.Tag Is Nothing Then cmdViewBackup_Click(cmdViewSynchronize, Nothing)
            End If

        End If

        If Not NowPage Is Nothing AndAlso Not NowPage Is pDefault Then
            ' ButtonArray and PageArray are matched by index, so clicking the button of the page
            ' already shown sets backToDefault and returns to pDefault.
            backToDefault = CType(sender, Button) Is CType(ButtonArray(PageArray.IndexOf(NowPage)), Button)
            With CType(ButtonArray(PageArray.IndexOf(NowPage)), Button)
                ' The page button that was pressed gets its normal image back. The resource name
                ' is ProductName, a dot, the button name without its first three characters, and
                ' ".gif".
                .BackgroundImage = System.Drawing.Image.FromStream(Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & .Name.Substring(3) & ".gif"))
                .Tag = Nothing
            End With
        End If

        If backToDefault Then
            Dim c As Control
            For Each c In Me.Controls
                ' Going back hides every Panel on the form and then shows only pDefault.
                If TypeOf (c) Is Panel Then c.Visible = False
            Next
            pDefault.Visible = True
            NowPage = pDefault

            lblNowPage.Text = cmdDefault.Text
        Else
            With CType(sender, Button)
                ' A non-empty Tag marks the pressed button. frmMain_Activated and the next page
                ' change read it. For cmdLanguage the pressed image is
                ' "<ProductName>.LanguageD.gif".
                .Tag = "Clicked"
                .BackgroundImage = System.Drawing.Image.FromStream(Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & .Name.Substring(3) & "D.gif"))
                lblNowPage.Text = .Text
            End With

            Dim c As Control
            For Each c In Me.Controls
                If TypeOf (c) Is Panel Then
                    ' The shown panel is the one whose name ends with the button's suffix, so
                    ' cmdLanguage shows pLanguage and cmdDefault shows pDefault.
                    If c.Name.EndsWith(CType(sender, Button).Name.Substring(3)) Then
                        NowPage = c
                        c.Visible = True
                    Else
                        c.Visible = False
                    End If
                End If
            Next
        End If

    End Sub

    Private Sub cmdSetLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetLanguage.Click

        If lvLanguage.SelectedIndices Is Nothing Then Exit Sub
        If lvLanguage.SelectedIndices.Count = 0 Then Exit Sub
        pLanguage.Visible = False
        pDefault.Visible = True
        ChildWindow = Nothing

        ' Rows 0 to 3 map to the four language menu items. Any other index changes nothing.
        Select Case lvLanguage.SelectedIndices.Item(0)
            Case 0
                mnuLanguage_Click(mnuEnglish, Nothing)
            Case 1
                mnuLanguage_Click(mnuTraditionalChinese, Nothing)
            Case 2
                mnuLanguage_Click(mnuSimpleChinese, Nothing)
            Case 3
                mnuLanguage_Click(mnuJapanese, Nothing)
        End Select

        ' While pLanguage is current, passing cmdLanguage counts as clicking the current page's
        ' own button, so its image is reset and pDefault is shown.
        ChangePage_Click(cmdLanguage, Nothing)
    End Sub

    Private Sub picProgress_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picProgress.Paint
        ' Static creates the brush once and reuses it for every paint.
        Static b As SolidBrush = New SolidBrush(Color.White)

        ' pValue is a percentage of the width; a 200-pixel box at 35 fills 70 pixels.
        e.Graphics.FillRectangle(b, 0, 0, picProgress.Width * pValue \ 100, picProgress.Height)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub

    Public Sub SetValue(ByVal v As Integer)

        pValue = v
        ' Refresh repaints at once, so the bar follows each SetValue call.
        picProgress.Refresh()

    End Sub

    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs each time the form regains focus. Only the first activation after a child window
        ' was set resets that child's button image.
        If ChildWindow Is Nothing Then Exit Sub
        Dim strs As String = ChildWindow.GetType.ToString
        ' The child is matched by its full type name, and each match restores the normal image of
        ' the button that opened it.
        If strs = "BackupKingX.frmUsbDisk" Then
            cmdOneButtonBackup.BackgroundImage = System.Drawing.Image.FromStream(Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & cmdOneButtonBackup.Name.Substring(3) & ".gif"))
            If ChildWindow.IsDisposed Then ChildWindow.Dispose()
        ElseIf strs = "BackupKingX.frmLanguage" Then
            cmdLanguage.BackgroundImage = System.Drawing.Image.FromStream(Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & cmdLanguage.Name.Substring(3) & ".gif"))
        ElseIf strs = "BackupKingX.frmNewItem" Then
            cmdCreate.BackgroundImage = System.Drawing.Image.FromStream(Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & cmdCreate.Name.Substring(3) & ".gif"))
            cmdModify.BackgroundImage = System.Drawing.Image.FromStream(Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & cmdModify.Name.Substring(3) & ".gif"))
        End If

        ChildWindow = Nothing

        lblNowPage.Text = cmdDefault.Text
        For Each but As Button In ButtonArray
            ' The label starts at the default text, and any button still marked in its Tag
            ' replaces it; the last such button in ButtonArray wins.
            If but.Tag Is Nothing = False Then lblNowPage.Text = but.Text
        Next


    End Sub

#End Region

End Class
