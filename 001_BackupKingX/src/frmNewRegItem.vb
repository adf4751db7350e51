Imports VB = Microsoft.VisualBasic
Partial Public Class frmNewRegItem

    ''' <summary>
    ''' The registry item being edited. OK writes the fields back into it; Cancel leaves it as it was.
    ''' </summary>
    Private RegItem As cRegBackupItem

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

    Private Sub LoadItemToOCX()
        Dim i As Integer
        With RegItem
            txtName.Text = .Name
            txtKey.Text = .Key
            chkOverWrite.Checked = .OverWrite
            txtDeadline.Text = CStr(.Deadline)
            chkStartBackup.Checked = .StartBackup
            chkEnable.Checked = .Enable

            ' The form is reused, so the marks of the item shown before are cleared first.
            lstTime.Items.Clear()
            For i = 0 To lstDate.Items.Count - 1
                lstDate.SetItemChecked(i, False)
            Next
            If .Schedule <> "" Then
                Dim aa() As String = .Schedule.Split("|")
                ' Odd positions are times and even positions day indexes (0 Sunday .. 6 Saturday,
                ' 7 every day), the reverse of how cmdOK_Click builds the string.
                For i = 1 To aa.Length - 1 Step 2
                    If lstTime.Items.IndexOf(aa(i).Trim) = -1 Then
                        lstTime.Items.Add(aa(i).Trim)
                    End If
                Next
                For i = 0 To aa.Length - 1 Step 2
                    lstDate.SetItemChecked(CInt(aa(i)), True)
                Next
            End If
            cbFreqWeek.SelectedIndex = .FreqWeek
        End With
    End Sub

    ''' <summary>
    ''' Reads the captions again from the form's resources for the current UI culture, after a
    ''' language switch. The day marks and the chosen frequency are kept.
    ''' </summary>
    Public Sub UpdateUI()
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
        Dim states(lstDate.Items.Count - 1) As CheckState
        For i = 0 To lstDate.Items.Count - 1
            states(i) = lstDate.GetItemCheckState(i)
        Next
        lstDate.Items.Clear()
        lstDate.Items.AddRange(New Object() {resources.GetString("lstDate.Items"), resources.GetString("lstDate.Items1"), resources.GetString("lstDate.Items2"), resources.GetString("lstDate.Items3"), resources.GetString("lstDate.Items4"), resources.GetString("lstDate.Items5"), resources.GetString("lstDate.Items6"), resources.GetString("lstDate.Items7")})
        For i = 0 To states.Length - 1
            lstDate.SetItemCheckState(i, states(i))
        Next

        Dim sel As Integer = cbFreqWeek.SelectedIndex
        cbFreqWeek.Items.Clear()
        cbFreqWeek.Items.AddRange(New Object() {resources.GetString("cbFreqWeek.Items"), resources.GetString("cbFreqWeek.Items1"), resources.GetString("cbFreqWeek.Items2"), resources.GetString("cbFreqWeek.Items3")})
        cbFreqWeek.SelectedIndex = sel
    End Sub

    Private Sub txtHour_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHour.TextChanged
        On Error Resume Next
        If VB.Val(txtHour.Text) > 23 Then
            ' Values past 23 wrap around, so 25 becomes 1.
            txtHour.Text = CStr(VB.Val(txtHour.Text) Mod 24)
        End If
    End Sub

    Private Sub txtHour_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtHour.KeyPress, txtMinute.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Only digits, Enter (13), '.' (46) and Backspace (8) get through. Enter also adds the
        ' current time to the list.
        If KeyAscii < 48 Or KeyAscii > 57 Then
            If KeyAscii <> 13 And KeyAscii <> 46 And KeyAscii <> 8 Then
                KeyAscii = 0
            Else
                If KeyAscii = 13 Then
                    cmdTimeAdd.PerformClick()
                End If
            End If
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtMinute_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMinute.TextChanged
        On Error Resume Next
        If VB.Val(txtMinute.Text) > 59 Then
            ' Values past 59 wrap around, so 75 becomes 15.
            txtMinute.Text = CStr(VB.Val(txtMinute.Text) Mod 60)
        End If
    End Sub

    Private Sub txtHour_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHour.GotFocus
        txtHour.SelectAll()
    End Sub

    Private Sub txtMinute_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinute.GotFocus
        txtMinute.SelectAll()
    End Sub

    Private Sub cmdTimeAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTimeAdd.Click
        ' Both parts are padded to two digits, so "7" and "5" become "07:05". A time already in
        ' the list is ignored.
        Dim Time As String = VB.Right("00" & txtHour.Text, 2) & ":" & VB.Right("00" & txtMinute.Text, 2)

        For Each i As String In lstTime.Items
            If i = Time Then Exit Sub
        Next
        lstTime.Items.Add(Time)
    End Sub

    Private Sub cmdTimeOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTimeOut.Click
        If lstTime.Items.Count = 0 Then
            txtHour.Focus()
            Exit Sub
        End If
        ' With nothing selected, the first entry is removed.
        If lstTime.SelectedIndex = -1 Then
            lstTime.Items.RemoveAt(0)
        Else
            lstTime.Items.RemoveAt(lstTime.SelectedIndex)
        End If
        If lstTime.Items.Count = 0 Then
            txtHour.Focus()
        End If
    End Sub

    Private Sub lstDate_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDate.MouseUp
        ' Entry 7 is a tri-state summary of entries 0 to 6: checked when all days are checked,
        ' unchecked when none are, and indeterminate otherwise. Clicking entry 7 copies its state
        ' to all seven days.
        If lstDate.SelectedIndex <> 7 Then
            Dim i As Short
            Dim allcheck As Boolean = True
            Dim minicheck As Boolean = False
            For i = 0 To 6
                allcheck = allcheck And lstDate.GetItemChecked(i)
                minicheck = minicheck Or lstDate.GetItemChecked(i)
            Next
            If allcheck Then
                lstDate.SetItemCheckState(7, CheckState.Checked)
            Else
                If minicheck = False Then
                    lstDate.SetItemCheckState(7, CheckState.Unchecked)
                Else
                    lstDate.SetItemCheckState(7, CheckState.Indeterminate)
                End If
            End If
        Else
            Dim i As Short
            For i = 0 To 6
                lstDate.SetItemChecked(i, lstDate.GetItemChecked(lstDate.SelectedIndex))
            Next
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If txtName.Text.Length = 0 OrElse txtKey.Text.Length = 0 Then
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNewRegItem))
            ShowCritical(resources.GetString("msgNameOrKeyEmpty"), "")
            Exit Sub
        End If

        Dim ok As Boolean
        Dim i, t As Integer
        Dim schedule As String = ""

        If lstTime.Items.Count = 0 Then lstTime.Items.Add("20:00")
        For i = 0 To lstDate.Items.Count - 1
            ok = ok Or lstDate.GetItemChecked(i)
        Next

        ' If no day is checked, the item falls back to every day (entry 7).
        If ok = False Then
            lstDate.SetItemChecked(7, True)
            lstDate.SelectedIndex = 7
        End If

        ' GetItemChecked is also True for an indeterminate entry 7 (some days checked), so only a
        ' fully checked entry 7 means every day.
        If lstDate.GetItemCheckState(7) <> CheckState.Checked Then
            For i = 0 To lstDate.Items.Count - 2
                If lstDate.GetItemChecked(i) Then
                    For t = 0 To lstTime.Items.Count - 1
                        ' Each checked weekday is paired with every time: days 1 and 3 with 08:00
                        ' and 20:00 give "1|08:00|1|20:00|3|08:00|3|20:00".
                        schedule = schedule & "|" & i & "|" & lstTime.Items(t).ToString
                    Next
                End If
            Next
        Else
            For t = 0 To lstTime.Items.Count - 1
                ' Entry 7 means every day, so each time is written once with day 7, as in
                ' "7|08:00|7|20:00".
                schedule = schedule & "|7|" & lstTime.Items(t).ToString
            Next
        End If

        With RegItem
            .Name = txtName.Text
            .Key = txtKey.Text
            ' lstTime was given "20:00" above if it had no entries, so the string is never empty.
            .Schedule = schedule.Substring(1)
            .FreqWeek = cbFreqWeek.SelectedIndex
            .OverWrite = chkOverWrite.Checked
            .Deadline = CInt(VB.Val(txtDeadline.Text))
            .StartBackup = chkStartBackup.Checked
            .Enable = chkEnable.Checked
            ' tmrRegItem_Tick stops at an item still marked new, so OK clears the mark.
            .IsRegNewItem = False
            .HasChanged = True
        End With

        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
