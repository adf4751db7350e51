Partial Public Class frmNewRegItem

    ''' <summary>
    ''' The registry item being edited. OK writes the fields back into it; Cancel leaves it as it was.
    ''' </summary>
    Private RegItem As cRegBackupItem

    ''' <summary>
    ''' Controls must exist before SetNewRBI writes to them, so InitializeComponent has to run
    ''' first.
    ''' </summary>
    Public Sub New(ByVal r As cRegBackupItem)
        MyBase.New()
        InitializeComponent()
        SetNewRBI(r)
    End Sub

    ''' <summary>
    ''' Hands the dialog another item and fills the fields from it, so the one form can be shown again.
    ''' </summary>
    Public Sub SetNewRBI(ByVal r As cRegBackupItem)
        RegItem = r
        LoadItemToOCX()
    End Sub

    ''' <summary>
    ''' Copies every field of RegItem into its control; nothing is written back until OK is pressed.
    ''' </summary>
    Private Sub LoadItemToOCX()
        Dim i As Integer
        With RegItem
            txtName.Text = .Name
            txtKey.Text = .Key
            chkOverWrite.Checked = .OverWrite
            ' Deadline is shown as plain text, and cmdOK_Click parses it again with Val.
            txtDeadline.Text = CStr(.Deadline)
            chkStartBackup.Checked = .StartBackup
            chkEnable.Checked = .Enable

            ' The form is reused: LoadSchedule clears the marks of the item shown before.
            LoadSchedule(.Schedule, lstDate, lstTime)
            ' FreqWeek is used directly as a list position, so it must be -1 or lower than the
            ' number of entries in cbFreqWeek; any other value makes the ComboBox throw.
            cbFreqWeek.SelectedIndex = .FreqWeek
        End With
    End Sub

    ''' <summary>
    ''' Reads the captions again from the form's resources for the current UI culture, after a
    ''' language switch. The day marks and the chosen frequency are kept.
    ''' </summary>
    Public Sub UpdateUI()
        ' The manager looks up each key for the current UI culture and falls back to the neutral
        ' resources when a key is missing there.
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNewRegItem))
        Me.Text = resources.GetString("$this.Text")
        Me.lblName.Text = resources.GetString("lblName.Text")
        Me.lblKey.Text = resources.GetString("lblKey.Text")
        Me.lblKeyHint.Text = resources.GetString("lblKeyHint.Text")
        Me.gbSchedule.Text = resources.GetString("gbSchedule.Text")
        Me.lblDate.Text = resources.GetString("lblDate.Text")
        Me.lblTime.Text = resources.GetString("lblTime.Text")
        Me.lblColon.Text = resources.GetString("lblColon.Text")
        Me.cmdTimeAdd.Text = resources.GetString("cmdTimeAdd.Text")
        Me.cmdTimeOut.Text = resources.GetString("cmdTimeOut.Text")
        Me.lblFreqWeek.Text = resources.GetString("lblFreqWeek.Text")
        Me.chkOverWrite.Text = resources.GetString("chkOverWrite.Text")
        Me.lblDeadline.Text = resources.GetString("lblDeadline.Text")
        Me.chkStartBackup.Text = resources.GetString("chkStartBackup.Text")
        Me.chkEnable.Text = resources.GetString("chkEnable.Text")
        Me.cmdOK.Text = resources.GetString("cmdOK.Text")
        Me.cmdCancel.Text = resources.GetString("cmdCancel.Text")

        Dim i As Integer
        ' With an empty list the upper bound is -1, so the array has no elements and both loops
        ' are skipped.
        Dim states(lstDate.Items.Count - 1) As CheckState
        For i = 0 To lstDate.Items.Count - 1
            states(i) = lstDate.GetItemCheckState(i)
        Next
        ' Clearing the items drops their check marks, which is why they were saved first.
        lstDate.Items.Clear()
        lstDate.Items.AddRange(New Object() {resources.GetString("lstDate.Items"), resources.GetString("lstDate.Items1"), resources.GetString("lstDate.Items2"), resources.GetString("lstDate.Items3"), resources.GetString("lstDate.Items4"), resources.GetString("lstDate.Items5"), resources.GetString("lstDate.Items6"), resources.GetString("lstDate.Items7")})
        ' Marks are put back by position, so the new list must have at least as many entries as
        ' the old one.
        For i = 0 To states.Length - 1
            lstDate.SetItemCheckState(i, states(i))
        Next

        ' Items.Clear resets SelectedIndex to -1, so the choice is kept here and restored after
        ' the new captions are added; -1 stays "nothing chosen".
        Dim sel As Integer = cbFreqWeek.SelectedIndex
        cbFreqWeek.Items.Clear()
        cbFreqWeek.Items.AddRange(New Object() {resources.GetString("cbFreqWeek.Items"), resources.GetString("cbFreqWeek.Items1"), resources.GetString("cbFreqWeek.Items2"), resources.GetString("cbFreqWeek.Items3")})
        cbFreqWeek.SelectedIndex = sel
    End Sub

    Private Sub txtHour_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHour.TextChanged
        ' Passes 24 as the bound for hours; the minute handler passes 60.
        WrapTime(txtHour, 24)
    End Sub

    ''' <summary>
    ''' One handler serves both time boxes, and cmdTimeAdd is handed to TimeKeyPress.
    ''' </summary>
    Private Sub txtHour_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtHour.KeyPress, txtMinute.KeyPress
        TimeKeyPress(eventArgs, cmdTimeAdd)
    End Sub

    Private Sub txtMinute_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMinute.TextChanged
        WrapTime(txtMinute, 60)
    End Sub

    ''' <summary>
    ''' Selecting all the text on focus makes a typed number replace the old one instead of being
    ''' appended to it.
    ''' </summary>
    Private Sub txtHour_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHour.GotFocus
        txtHour.SelectAll()
    End Sub

    Private Sub txtMinute_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinute.GotFocus
        txtMinute.SelectAll()
    End Sub

    Private Sub cmdTimeAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTimeAdd.Click
        AddTime(txtHour, txtMinute, lstTime)
    End Sub

    Private Sub cmdTimeOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTimeOut.Click
        RemoveTime(lstTime, txtHour)
    End Sub

    ''' <summary>
    ''' MouseUp is used rather than ItemCheck, which fires before the new state is stored, so
    ''' SumUpDays reads the list after the click.
    ''' </summary>
    Private Sub lstDate_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDate.MouseUp
        SumUpDays(lstDate)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Name and key are both required; on failure DialogResult is left unset, so the dialog
        ' stays open and RegItem is not touched.
        If txtName.Text.Length = 0 OrElse txtKey.Text.Length = 0 Then
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNewRegItem))
            ShowCritical(resources.GetString("msgNameOrKeyEmpty"), "")
            Exit Sub
        End If

        With RegItem
            .Name = txtName.Text
            .Key = txtKey.Text
            ' The schedule is rebuilt from the day marks and time list, replacing the one
            ' LoadSchedule showed.
            .Schedule = BuildSchedule(lstDate, lstTime)
            .FreqWeek = cbFreqWeek.SelectedIndex
            .OverWrite = chkOverWrite.Checked
            ' Val reads only the leading number, so "12 days" gives 12 and "abc" gives 0; CInt
            ' then rounds, so "7.6" gives 8, and a value past the Integer range such as "1e10"
            ' throws.
            .Deadline = CInt(Val(txtDeadline.Text))
            .StartBackup = chkStartBackup.Checked
            .Enable = chkEnable.Checked
            ' tmrRegItem_Tick stops at an item still marked new, so OK clears the mark.
            .IsRegNewItem = False
            ' Raises the changed flag for whichever code reads HasChanged later.
            .HasChanged = True
        End With

        ' Setting DialogResult on a modal form closes it, and ShowDialog returns OK to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' RegItem keeps its old values, because only cmdOK_Click writes to it.
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
