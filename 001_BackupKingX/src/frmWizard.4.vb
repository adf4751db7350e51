Partial Public Class frmWizard

    ''' <summary>
    ''' The new-item defaults that frmNewItem_Load applies.
    ''' </summary>
    Private Sub LoadConfig()
        txtHour.Text = GetSetting(Application.ProductName, "Config-NewItem", "Hour", txtHour.Text)
        txtMinute.Text = GetSetting(Application.ProductName, "Config-NewItem", "Minute", txtMinute.Text)
        cbFreqWeek.SelectedIndex = CInt(GetSetting(Application.ProductName, "Config-NewItem", "FreqWeek", CStr(cbFreqWeek.SelectedIndex)))
        cbActionType.SelectedIndex = CInt(GetSetting(Application.ProductName, "Config-NewItem", "ActionType", CStr(cbActionType.SelectedIndex)))
        If g_frmMain IsNot Nothing Then txtDestination.FilePath = g_frmMain.g_Destination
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

    Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim X As Button = sender
        If X.Tag IsNot Nothing Then Exit Sub
        X.BackgroundImage = Image.FromStream(GetEmbeddedResource(Application.ProductName & "." & X.Name.Substring(3) & "M.gif"))
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim X As Button = sender
        X.BackgroundImage = Image.FromStream(GetEmbeddedResource(Application.ProductName & "." & X.Name.Substring(3) & IIf(X.Tag Is Nothing, "", "D") & ".gif"))
    End Sub
End Class
