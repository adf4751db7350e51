' Lets the user pick a display language from a list view and stores the choice in the
' application's settings through SaveSetting. OK, or a double-click on the list, marks only the
' chosen row's flag as True, writes the matching culture name under Config, then closes the form.
Option Explicit On
Public Class frmSelectLanguage
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' With nothing selected, the handler returns without saving anything, and the form stays
        ' open.
        If lvLanguage.SelectedIndices.Count = 0 Then
            Exit Sub
        End If

        Dim objItem As ListViewItem
        ' Every row's Language flag is reset to False first, so after the next write only the
        ' selected index reads True.
        For Each objItem In lvLanguage.Items
            SaveSetting(Application.ProductName, "Language", objItem.Index, CStr(False))
            SaveSetting(Application.ProductName, "Language", objItem.Index, False)
        Next

        SaveSetting(Application.ProductName, "Language", lvLanguage.SelectedIndices(0), CStr(True))

        ' Each index maps to a culture name, so choosing row 2 stores zh-CHS; an index above 3
        ' leaves Culture unchanged.
        Select Case lvLanguage.SelectedIndices(0)
            Case 0
                SaveSetting(Application.ProductName, "Config", "Culture", "en-US")
            Case 1
                SaveSetting(Application.ProductName, "Config", "Culture", "zh-CHT")
            Case 2
                SaveSetting(Application.ProductName, "Config", "Culture", "zh-CHS")
            Case 3
                SaveSetting(Application.ProductName, "Config", "Culture", "ja-JP")
        End Select

        Me.Close()

    End Sub

    Private Sub lvLanguage_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvLanguage.DoubleClick
        ' Double-click goes through the OK handler, so it saves and closes the same way.
        cmdOK.PerformClick()
    End Sub

    Private Sub lvLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvLanguage.SelectedIndexChanged

    End Sub
End Class
