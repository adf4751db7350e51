Partial Public Class frmWizard

    ''' <summary>
    ''' The new-item defaults that frmNewItem_Load applies. Where no setting is saved, FreqWeek and
    ''' ActionType fall back to a new item's own values there (0 and g_ActionType), not to -1.
    ''' </summary>
    Private Sub LoadConfig()
        ' Without a main window, a saved ActionType falls back to 0. Otherwise it falls back to
        ' the main window's g_ActionType, and that window's destination fills the destination box.
        Dim ActionType As Integer = 0
        If g_frmMain IsNot Nothing Then
            txtDestination.FilePath = g_frmMain.g_Destination
            ActionType = g_frmMain.g_ActionType
        End If
        ' An unsaved Hour or Minute keeps the box's current text. Assigning it raises TextChanged,
        ' which passes it through WrapTime.
        txtHour.Text = GetSetting(Application.ProductName, "Config-NewItem", "Hour", txtHour.Text)
        txtMinute.Text = GetSetting(Application.ProductName, "Config-NewItem", "Minute", txtMinute.Text)
        ' CInt turns the saved text back into an index. A stored index past the last list item
        ' makes the ComboBox throw.
        cbFreqWeek.SelectedIndex = CInt(GetSetting(Application.ProductName, "Config-NewItem", "FreqWeek", "0"))
        cbActionType.SelectedIndex = CInt(GetSetting(Application.ProductName, "Config-NewItem", "ActionType", CStr(ActionType)))
    End Sub

    Private Sub AddButtonEvent()
        ' Only buttons placed directly on the form get the hover handlers.
        For Each ctl As Control In Controls
            If TypeOf ctl Is Button Then
                AddHandler ctl.MouseEnter, AddressOf Button_MouseEnter
                AddHandler ctl.MouseLeave, AddressOf Button_MouseLeave
            End If
        Next
    End Sub

    ''' <summary>
    ''' A tagged button is the current step and keeps its "D" image. Any other button shows its
    ''' hover image, so cmdName would load ProductName &amp; ".NameM.gif".
    ''' </summary>
    Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim X As Button = sender
        If X.Tag IsNot Nothing Then Exit Sub
        SetButtonImage(X, Application.ProductName & "." & X.Name.Substring(3) & "M.gif")
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim X As Button = sender
        ' The image is chosen by Tag: a tagged cmdName returns to ProductName & ".NameD.gif", and
        ' an untagged one to ".Name.gif".
        SetButtonImage(X, Application.ProductName & "." & X.Name.Substring(3) & IIf(X.Tag Is Nothing, "", "D") & ".gif")
    End Sub

#Region "Pages"

    Private Sub frmWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Making pName visible runs Page_VisibleChanged, which marks the first step button and
        ' disables Back.
        ShowPage(pName)
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Shows one page and hides the others; the shown page's VisibleChanged does the rest.
    ''' </summary>
    Private Sub ShowPage(ByVal page As Panel)
        For Each p As Panel In PageArray
            ' Each page's visibility comes from a reference comparison. Exactly one page stays
            ' visible when page is in PageArray, and none when it is not.
            p.Visible = p Is page
        Next
    End Sub

    Private Sub Page_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pName.VisibleChanged, pSource.VisibleChanged, pDestination.VisibleChanged, pActionType.VisibleChanged, pSchedule.VisibleChanged, pExecute.VisibleChanged
        Dim page As Panel = sender
        ' Raised for hiding too, and while InitializeComponent runs, before the page is listed.
        If Not page.Visible OrElse PageArray.IndexOf(page) = -1 Then Exit Sub

        ' The step button is marked as frmNewItem's ChangePage_Click marks one: the old one gets
        ' its plain image back, the new one the "Clicked" tag and its "D" image.
        If NowPage IsNot Nothing Then
            ' Pages and step buttons are paired by position: PageArray(i) belongs to
            ' ButtonArray(i). Both lists must keep the same order and length.
            Dim OldButton As Button = ButtonArray(PageArray.IndexOf(NowPage))
            OldButton.BackgroundImage = Image.FromStream(GetEmbeddedResource(Application.ProductName & "." & OldButton.Name.Substring(3) & ".gif"))
        End If
        NowPage = page
        Dim NowButton As Button = ButtonArray(PageArray.IndexOf(page))
        ' Every tag is cleared before the new one is set, so at most one button counts as the
        ' current step for the hover handlers.
        For Each b As Button In ButtonArray
            b.Tag = Nothing
        Next
        NowButton.Tag = "Clicked"
        NowButton.BackgroundImage = Image.FromStream(GetEmbeddedResource(Application.ProductName & "." & NowButton.Name.Substring(3) & "D.gif"))

        ' Pages are matched by Name, so each page needs a distinct Name for its field to get
        ' focus.
        Select Case NowPage.Name
            Case pName.Name
                txtName.Focus()
            Case pSource.Name
                txtSource.Focus()
            Case pDestination.Name
                txtDestination.Focus()
            Case pActionType.Name
                cbActionType.Focus()
            Case pSchedule.Name
                txtHour.Focus()
            Case pExecute.Name
                llExecute.Focus()
        End Select

        ' Back is off only on the first page. The page at index PageArray.Count - 1 gets the
        ' frmWizardResStr008 caption and all others get frmWizardResStr007. cmdNext_Click tests
        ' that same index to finish instead of stepping.
        cmdBack.Enabled = PageArray.IndexOf(page) > 0
        If PageArray.IndexOf(page) = PageArray.Count - 1 Then
            cmdNext.Text = MyResources.GetString("frmWizardResStr008")
        Else
            cmdNext.Text = MyResources.GetString("frmWizardResStr007")
        End If
    End Sub

    ''' <summary>
    ''' The checks and messages of frmNewItem's cmdOK_Click that belong to the page shown.
    ''' </summary>
    Private Function CheckPage() As Boolean
        ' Pages without a case, such as the schedule and execute pages, always pass. Each failing
        ' check keeps the current page shown.
        Select Case NowPage.Name
            Case pName.Name
                If txtName.Text.Length = 0 Then
                    ShowCritical(MyResources.GetString("frmNewItemResStr009"), "")
                    Return False
                End If
                ' The item being built is skipped through Equals, so its own name never counts as
                ' a duplicate; only another item with the same name blocks the step.
                For Each bi As cBackupItem In cBackupItem.BackupCollecion
                    If bi.Equals(BackupItem) = False AndAlso bi.Name = txtName.Text Then
                        ShowCritical(MyResources.GetString("frmNewItemResStr012"), "")
                        Return False
                    End If
                Next
            Case pSource.Name
                If txtSource.Text.Length = 0 Then
                    ShowCritical(MyResources.GetString("frmNewItemResStr009"), "")
                    Return False
                End If
                If cBackupItem.CheckIsValidSource(txtSource.Text) = False Then
                    ShowCritical(MyResources.GetString("frmNewItemResStr010"), "")
                    Return False
                End If
            Case pDestination.Name
                If txtDestination.Text.Length = 0 Then
                    ShowCritical(MyResources.GetString("frmNewItemResStr009"), "")
                    Return False
                End If
                ' The destination goes through the same CheckIsValidSource test as the source, but
                ' reports its own message.
                If cBackupItem.CheckIsValidSource(txtDestination.Text) = False Then
                    ShowCritical(MyResources.GetString("frmNewItemResStr011"), "")
                    Return False
                End If
            Case pActionType.Name
                ' frmNewItem has no message for this; the page stays until a type is chosen.
                If cbActionType.SelectedIndex = -1 Then
                    cbActionType.Focus()
                    Return False
                End If
        End Select
        Return True
    End Function

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Only the current page is checked. On the last page, a valid Next finishes the item
        ' instead of moving on.
        If CheckPage() = False Then Exit Sub
        Dim i As Integer = PageArray.IndexOf(NowPage)
        If i = PageArray.Count - 1 Then
            FinishItem()
        Else
            ShowPage(PageArray(i + 1))
        End If
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Dim i As Integer = PageArray.IndexOf(NowPage)
        ' Back skips CheckPage, so a page with invalid input can be left backwards; it is checked
        ' again on the next Next.
        If i > 0 Then ShowPage(PageArray(i - 1))
    End Sub

    ''' <summary>
    ''' Enter on a page's field is Next.
    ''' </summary>
    Private Sub NextPage_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyUp, txtSource.KeyUp, cbActionType.KeyUp, txtDestination.KeyUp
        ' The schedule page's hour and minute boxes are not in this handler's list, so Enter there
        ' does not step.
        If e.KeyCode = Keys.Enter Then cmdNext_Click(cmdNext, New System.EventArgs())
    End Sub

#End Region

#Region "Finish and leave"

    ''' <summary>
    ''' Builds the item as frmNewItem's cmdOK_Click does from the wizard's fields, with
    ''' LoadDefaultToItem's defaults for the rest, adds it once and closes the wizard. Returns
    ''' whether the item was added.
    ''' </summary>
    Private Function FinishItem() As Boolean
        ' HasAdded makes a second call do nothing, so the Next button and the execute link cannot
        ' add the same item twice.
        If HasAdded Then Return False

        ' Settings that have no wizard page come from the main window's options before the
        ' wizard's own fields are applied.
        With g_frmMain
            BackupItem.Copies = .g_Copies
            BackupItem.OverWrite = .g_OverWrite
            ' Setting Enable creates the item's schedule timer.
            BackupItem.Enable = .g_Enable
            BackupItem.StartBackup = .g_StartBackup
            BackupItem.Hidden = .g_Hidden
            BackupItem.KeepPath = .g_KeepPath
            BackupItem.IncludeSub = .g_IncludeSub
            BackupItem.DynamicDestination = .g_DynamicDestination
            BackupItem.DynamicSource = .g_DynamicSource
            BackupItem.AutoAdjustFileReserveOldCopy = True
        End With

        With BackupItem
            .Name = txtName.Text
            .Source = txtSource.Text
            .Destination = txtDestination.Text
            .ActionType = cbActionType.SelectedIndex
            ' The first three characters give the drive root: D:\Backup yields D:\. With several
            ' sources joined by "|", only the first one's drive is used. A text shorter than three
            ' characters throws here.
            .DestinationVolume = GetDriveID(.Destination.Substring(0, 3))
            .SourceVolume = GetDriveID(.Source.Substring(0, 3))

            .Schedule = BuildSchedule(lstDate, lstTime)
            .FreqWeek = cbFreqWeek.SelectedIndex
            .FormatAllow = "*.*"

            ' LoadConfig reads Hour, Minute, FreqWeek and ActionType back as the next new item's
            ' defaults.
            Call SaveSetting(Application.ProductName, "Config-NewItem", "Schedule", .Schedule)
            Call SaveSetting(Application.ProductName, "Config-NewItem", "Hour", txtHour.Text)
            Call SaveSetting(Application.ProductName, "Config-NewItem", "Minute", txtMinute.Text)
            Call SaveSetting(Application.ProductName, "Config-NewItem", "FreqWeek", CStr(cbFreqWeek.SelectedIndex))
            Call SaveSetting(Application.ProductName, "Config-NewItem", "ActionType", CStr(cbActionType.SelectedIndex))

            .CreateTime = Now.ToString
            .HasChanged = True
            .IsNewItem = False
        End With

        ' The wizard passes itself, not just the item, to the main window.
        g_frmMain.QuickFormAddBackupItem(Me)
        ' HasAdded must be True before Close, because frmWizard_Closing clears HasChanged, and a
        ' new item's name, only when HasAdded is False.
        HasAdded = True
        Close()
        Return True
    End Function

    Private Sub llExecute_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llExecute.LinkClicked
        ' The item is held in a local so the start flags below go to the item just added. When
        ' FinishItem returns False, nothing is started.
        Dim bi As cBackupItem = BackupItem
        If FinishItem() = False Then Exit Sub
        ' Started as mnuStartAction starts a listed item.
        bi.StopAction = False
        bi.PauseAction = False
        bi.IWantToBackup = True
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Close()
    End Sub

    Private Sub frmWizard_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Escape goes through cmdExit_Click, so leaving by key runs the same Closing cleanup as
        ' the exit button.
        If e.KeyCode = Keys.Escape Then cmdExit_Click(cmdExit, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Leaving without finishing works as frmNewItem's cmdCancel_Click: a new item leaves with an
    ''' empty name, which QuickFormAddBackupItem and the callers take as not created. The wizard
    ''' that cmdCreate reuses starts again on the first page, ready for its next item.
    ''' </summary>
    Private Sub frmWizard_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If HasAdded = False Then
            ' An item that is not new keeps its name, so only a new item that was never added is
            ' marked as not created.
            If BackupItem.IsNewItem Then BackupItem.Name = ""
            BackupItem.HasChanged = False
        End If
        HasAdded = False
        ShowPage(pName)
        If g_frmMain IsNot Nothing Then g_frmMain.Activate()
    End Sub

#End Region

#Region "Source and schedule"

    Private Sub cmdSelectSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectSource.Click
        ' The current source text seeds the shared g_SelectedFolder, which frmSource overwrites
        ' when it closes.
        g_SelectedFolder = Me.txtSource.Text
        Dim d As New Hashtable
        Dim frm As New frmSource

        ' Several source folders are kept in one string joined by "|".
        If g_SelectedFolder.Length <> 0 Then
            ' Each "|"-separated path becomes a Hashtable key with no value, because the tree only
            ' tests keys. A repeated path sets the same key again without error. For example,
            ' C:\A|D:\B gives two keys.
            For Each f As String In g_SelectedFolder.Split("|")
                d(f) = Nothing
            Next
            frm.tvsource.HasSelectedFolder = d
        End If

        frm.ShowDialog(Me)
        ' Cancel leaves an empty string. OK with nothing checked leaves Nothing, which equals ""
        ' in this comparison. In both cases the source text stays as it was.
        If g_SelectedFolder <> "" Then
            Me.txtSource.Text = g_SelectedFolder
        End If
    End Sub

    Private Sub txtHour_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHour.TextChanged
        ' 24 and 60 are the hour and minute ranges handed to WrapTime.
        WrapTime(txtHour, 24)
    End Sub

    Private Sub txtMinute_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMinute.TextChanged
        WrapTime(txtMinute, 60)
    End Sub

    Private Sub txtMinute_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMinute.KeyPress
        TimeKeyPress(eventArgs, cmdTimeAdd)
    End Sub

    Private Sub cmdTimeAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTimeAdd.Click
        ' lstTime collects the times that BuildSchedule reads in FinishItem.
        AddTime(txtHour, txtMinute, lstTime)
    End Sub

    Private Sub cmdTimeOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTimeOut.Click
        RemoveTime(lstTime, txtHour)
    End Sub

    Private Sub lstDate_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDate.MouseUp
        SumUpDays(lstDate)
    End Sub

    Private Sub txtName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.GotFocus
        ' Selecting the text on focus lets typing replace the name outright.
        txtName.SelectAll()
    End Sub

    Private Sub txtHour_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHour.GotFocus
        txtHour.SelectAll()
    End Sub

    Private Sub txtMinute_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinute.GotFocus
        txtMinute.SelectAll()
    End Sub

#End Region

End Class
