' Handles input and navigation events on the new-item form: digit-only number boxes, select-all on
' focus, auto-adjust controls that follow the action type, naming from the source path, and
' switching between panel pages. Page switching pairs each button with the panel whose name ends
' with the button name minus its first three characters. The Tag value "Clicked" marks the active
' button so the hover handlers keep its pressed image. NowPage, ButtonArray and PageArray are
' shared, and the old button is found by the page's index, so ButtonArray and PageArray must list
' their items in matching order.
Imports GalroRo
Imports System.IO

Partial Public Class frmNewItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When a checked folder is clicked with chkParent on, the entries after it that contain its
    ''' path are checked too. This relies on child folders being listed right after their parent.
    ''' For example, checking "C:\A" also checks "C:\A\B" and "C:\A\C", and the loop stops at
    ''' "C:\B".
    ''' </summary>
    Private Sub lstDenyFolder_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDenyFolder.MouseUp
        If lstDenyFolder.SelectedIndex = -1 Then Exit Sub

        If lstDenyFolder.GetItemChecked(lstDenyFolder.SelectedIndex) AndAlso chkParent.Checked Then
            Dim TmpDenyFolderFullPath As String = lstDenyFolder.Items.Item(lstDenyFolder.SelectedIndex).ToString
            ' Starting at the selected entry is harmless, because that entry always contains its
            ' own path.
            For i As Integer = lstDenyFolder.SelectedIndex To lstDenyFolder.Items.Count - 1
                If lstDenyFolder.Items.Item(i).ToString.IndexOf(TmpDenyFolderFullPath) <> -1 Then
                    lstDenyFolder.SetItemChecked(i, True)
                Else
                    ' The first entry that does not match ends the run of children, so later
                    ' entries are left unchanged.
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub txtCopies_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCopies.TextChanged

        ' Non-numeric text resets to 2, and smaller values are raised to 2, so at least two copies
        ' are kept. For example, "1" becomes "2". Assigning Text raises this event again, and the
        ' new value then passes both checks.
        If IsNumeric(txtCopies.Text) = False Then
            txtCopies.Text = "2"
        ElseIf CDbl(txtCopies.Text) < 2 Then
            txtCopies.Text = 2
        End If
    End Sub

    Private Sub txtCopies_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCopies.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar))
    End Sub

    Private Sub txtMaxFileLen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaxFileLenToDeny.KeyPress
        e.Handled = Not (Char.IsDigit(e.KeyChar))
    End Sub

    Private Sub tcNewItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtMaxFileLenDoDeny_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxFileLenToDeny.GotFocus
        txtMaxFileLenToDeny.SelectAll()
    End Sub

    Private Sub txtCopies_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCopies.GotFocus
        txtCopies.SelectAll()
    End Sub

    Private Sub txtName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.GotFocus
        txtName.SelectAll()
    End Sub
    Private Sub txtFormat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFormat.GotFocus
        txtFormat.SelectAll()
    End Sub

    Private Sub txtHour_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHour.GotFocus
        txtHour.SelectAll()
    End Sub

    Private Sub txtMinute_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinute.GotFocus
        txtMinute.SelectAll()
    End Sub

    Private Sub cbActionType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbActionType.SelectedIndexChanged
        ' The auto-adjust file controls appear only for AutoAdjust.
        txtAutoAdjustFile.Visible = cbActionType.SelectedIndex = cBackupItem.eActionType.AutoAdjust
        lblAutoAdjustFile.Visible = cbActionType.SelectedIndex = cBackupItem.eActionType.AutoAdjust
        chkAutoAdjustFileReserveOldCopy.Visible = cbActionType.SelectedIndex = cBackupItem.eActionType.AutoAdjust
        ' InitialPath changes only while AutoAdjust is selected and the source is an existing
        ' directory.
        If cbActionType.SelectedIndex = cBackupItem.eActionType.AutoAdjust AndAlso Directory.Exists(txtSource.Text) Then txtAutoAdjustFile.InitialPath = txtSource.Text
    End Sub

    Private Sub txtSource_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSource.TextChanged
        If cbActionType.SelectedIndex = cBackupItem.eActionType.AutoAdjust AndAlso Directory.Exists(txtSource.Text) Then txtAutoAdjustFile.InitialPath = txtSource.Text
    End Sub

    Private Sub cmdUseSourceName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUseSourceName.Click
        ' The source can hold several paths separated by "|", and only the first is used. A
        ' directory gives its full last name, and a file loses its extension: "C:\Data\report.txt"
        ' gives "report". If the path exists as neither, the name is unchanged.
        Dim SourceName As String = (txtSource.Text.Split("|"c))(0)
        If Directory.Exists(SourceName) Then
            txtName.Text = New DirectoryInfo(SourceName).Name
        ElseIf File.Exists(SourceName) Then
            txtName.Text = Path.GetFileNameWithoutExtension(SourceName)
        End If
    End Sub

    Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim X As Button = sender
        If X.Tag IsNot Nothing Then Exit Sub
        ' The hover image resource is built from ProductName, a dot, the button name without its
        ' three-character prefix, and "M.gif". For example, cmdNormal uses "Normal". The clicked
        ' button is skipped so its pressed image stays.
        SetButtonImage(X, Application.ProductName & "." & X.Name.Substring(3) & "M.gif")
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim X As Button = sender
        ' Leaving restores the plain image, or the "D" pressed image when the button is the
        ' clicked one.
        SetButtonImage(X, Application.ProductName & "." & X.Name.Substring(3) & IIf(X.Tag Is Nothing, "", "D") & ".gif")
    End Sub

    Private Sub ChangePage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNormal.Click, cmdAdvanced.Click, cmdFileFormat.Click, cmdAdvancedDeny.Click, cmdNewSchedule.Click
        ' The advanced deny button only shows a message, and the current page stays.
        If sender Is cmdAdvancedDeny Then
            ShowCritical("This function had been disabled.", "")
            Exit Sub
        End If

        ' NowPage is Nothing before the first switch, so there is no old button to reset.
        If NowPage IsNot Nothing Then
            Dim OldButton As Button = ButtonArray(PageArray.IndexOf(NowPage))
            OldButton.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(Application.ProductName & "." & OldButton.Name.Substring(3) & ".gif"))
        End If
        Dim NowButton As Button = sender
        ' All tags are cleared so that only the new button counts as clicked during hover.
        For Each b As Button In ButtonArray
            b.Tag = Nothing
        Next
        NowButton.Tag = "Clicked"
        NowButton.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(Application.ProductName & "." & NowButton.Name.Substring(3) & "D.gif"))



        ' Each Panel placed directly on the form is hidden unless its name ends with the button's
        ' suffix. For example, cmdAdvanced shows pAdvanced.
        For Each x As Control In Me.Controls
            If TypeOf x Is Panel Then
                If x.Name.EndsWith(NowButton.Name.Substring(3)) Then
                    NowPage = x : x.Visible = True
                Else
                    x.Visible = False
                End If
            End If
        Next
        ' Focus moves to the first field of the page that was shown.
        Select Case NowPage.Name
            Case pNormal.Name
                txtName.Focus()
            Case pAdvanced.Name
                chkEnable.Focus()
            Case pAdvancedDeny.Name
                lstDenyFolder.Focus()
            Case pFileFormat.Name
                txtFormat.Focus()
            Case pNewSchedule.Name
                txtHour.Focus()
        End Select

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Exit goes through the cancel handler and passes no sender or event data.
        cmdCancel_Click(Nothing, Nothing)
    End Sub
End Class
