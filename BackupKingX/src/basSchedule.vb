''' <summary>
''' The schedule fields that frmNewItem has, shared by the forms written after it (frmWizard and
''' frmNewRegItem): a list of days (0 Sunday .. 6 Saturday, 7 every day) and a list of times.
''' </summary>
Module basSchedule

    ''' <summary>
    ''' "7|HH:mm|7|HH:mm..." when every day is checked (or no day), else "d|HH:mm" for each checked
    ''' day and time; a list with no time gets 20:00.
    ''' </summary>
    Public Function BuildSchedule(ByVal lstDate As CheckedListBox, ByVal lstTime As ListBox) As String
        Dim schedule As String = ""
        Dim i, t As Integer
        If lstTime.Items.Count = 0 Then lstTime.Items.Add("20:00")
        If lstDate.CheckedIndices.Count = 0 Then lstDate.SetItemChecked(7, True)
        ' Entry 7 is indeterminate when only some days are checked, which is not every day.
        If lstDate.GetItemCheckState(7) <> CheckState.Checked Then
            For i = 0 To 6
                If lstDate.GetItemChecked(i) Then
                    For t = 0 To lstTime.Items.Count - 1
                        schedule = schedule & "|" & i & "|" & lstTime.Items(t).ToString
                    Next
                End If
            Next
        Else
            For t = 0 To lstTime.Items.Count - 1
                schedule = schedule & "|7|" & lstTime.Items(t).ToString
            Next
        End If
        Return schedule.Substring(1)
    End Function

    ''' <summary>
    ''' Odd positions are times and even positions days, as BuildSchedule writes them.
    ''' </summary>
    Public Sub LoadSchedule(ByVal schedule As String, ByVal lstDate As CheckedListBox, ByVal lstTime As ListBox)
        Dim fields() As String = schedule.Split("|"c)
        Dim i As Integer
        lstTime.Items.Clear()
        For i = 0 To lstDate.Items.Count - 1
            lstDate.SetItemChecked(i, False)
        Next
        For i = 1 To fields.Length - 1 Step 2
            If lstTime.Items.IndexOf(fields(i).Trim) = -1 Then lstTime.Items.Add(fields(i).Trim)
        Next
        For i = 0 To fields.Length - 1 Step 2
            lstDate.SetItemChecked(CInt(fields(i)), True)
        Next
    End Sub

    ''' <summary>
    ''' "7" and "5" become "07:05"; a time already in the list is not added again.
    ''' </summary>
    Public Sub AddTime(ByVal txtHour As TextBox, ByVal txtMinute As TextBox, ByVal lstTime As ListBox)
        Dim Time As String = Strings.Right("00" & txtHour.Text, 2) & ":" & Strings.Right("00" & txtMinute.Text, 2)
        If lstTime.Items.IndexOf(Time) = -1 Then lstTime.Items.Add(Time)
    End Sub

    ''' <summary>
    ''' Removes the selected time, or the first one when none is selected.
    ''' </summary>
    Public Sub RemoveTime(ByVal lstTime As ListBox, ByVal txtHour As TextBox)
        If lstTime.Items.Count > 0 Then lstTime.Items.RemoveAt(Math.Max(lstTime.SelectedIndex, 0))
        If lstTime.Items.Count = 0 Then txtHour.Focus()
    End Sub

    ''' <summary>
    ''' Entry 7 sums up the days: checked when all are, unchecked when none are, indeterminate
    ''' otherwise; clicking entry 7 copies its state to all seven days.
    ''' </summary>
    Public Sub SumUpDays(ByVal lstDate As CheckedListBox)
        Dim i As Integer
        If lstDate.SelectedIndex = 7 Then
            For i = 0 To 6
                lstDate.SetItemChecked(i, lstDate.GetItemChecked(7))
            Next
        ElseIf lstDate.CheckedIndices.Count - IIf(lstDate.GetItemChecked(7), 1, 0) = 7 Then
            lstDate.SetItemCheckState(7, CheckState.Checked)
        ElseIf lstDate.CheckedIndices.Count - IIf(lstDate.GetItemChecked(7), 1, 0) = 0 Then
            lstDate.SetItemCheckState(7, CheckState.Unchecked)
        Else
            lstDate.SetItemCheckState(7, CheckState.Indeterminate)
        End If
    End Sub

    ''' <summary>
    ''' An hour past 23 or a minute past 59 wraps around: 25 becomes 1.
    ''' </summary>
    Public Sub WrapTime(ByVal txt As TextBox, ByVal limit As Integer)
        If Val(txt.Text) >= limit Then txt.Text = CStr(Val(txt.Text) Mod limit)
    End Sub

    ''' <summary>
    ''' Lets digits, "." and Backspace into an hour or minute box; Enter adds the time.
    ''' </summary>
    Public Sub TimeKeyPress(ByVal e As KeyPressEventArgs, ByVal cmdTimeAdd As Button)
        If e.KeyChar = ChrW(13) Then cmdTimeAdd.PerformClick()
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "."c AndAlso e.KeyChar <> ChrW(8) AndAlso e.KeyChar <> ChrW(13) Then e.Handled = True
    End Sub
End Module
