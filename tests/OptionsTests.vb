Imports System.IO
Imports Microsoft.Win32
Imports BackupKingX

''' <summary>
''' Each test starts a fresh main form and works frmOptions through the Options menu. Results are
''' read back from frmMain's fields and the registry.
''' </summary>
Public Class OptionsTests
    ' frmOptions is modal: it is filled in once mnuOptions has shown it.
    Private Sub WorkOptions(ByVal frm As frmMain, ByVal work As Action(Of frmOptions))
        ' The answer accepts only frmOptions, so the timer stops once the work has run inside the
        ' dialog's modal loop.
        WhenShown(Function(f)
                      If TypeOf f Is frmOptions Then work(CType(f, frmOptions))
                      Return TypeOf f Is frmOptions
                  End Function)
        ' PerformClick returns only after the dialog closes, which is why the answer is registered
        ' first.
        frm.mnuOptions.PerformClick()
    End Sub

    <Fact>
    Public Sub OptionsOkWritesTheSettingsAndTheRunValue()
        Dim frm As frmMain = StartMain()
        Try
            Dim logFolder As String = Path.Combine(WorkDir, "Logs")
            ' Starting the count at 5 shows that the typed "1" replaced it, raised to 2.
            frm.g_Copies = 5
            WorkOptions(frm, Sub(dlg)
                                 dlg.txtLogFolder.Text = logFolder
                                 dlg.txtCopies.Text = "1"
                                 dlg.txtRegDeadline.Text = "30"
                                 dlg.chkAutoRun.Checked = True
                                 dlg.cmdOK.PerformClick()
                             End Sub)
            ' OK creates the log folder when it does not exist yet.
            Assert.True(Directory.Exists(logFolder))
            Assert.Equal(logFolder, frm.g_LogFolder)
            ' A count below 2 is raised to 2 as it is typed.
            Assert.Equal(2, frm.g_Copies)
            Assert.Equal(30, frm.g_RegDeadline)
            Dim run As String = "Software\Microsoft\Windows\CurrentVersion\Run"
            ' The Run value ends with the quoted program path followed by /AutoRun.
            Assert.EndsWith(""" /AutoRun", CStr(Registry.CurrentUser.OpenSubKey(run).GetValue("BackupKingX")))
            WorkOptions(frm, Sub(dlg)
                                 dlg.chkAutoRun.Checked = False
                                 dlg.cmdOK.PerformClick()
                             End Sub)
            Assert.Null(Registry.CurrentUser.OpenSubKey(run).GetValue("BackupKingX"))
            ' An emptied log length is refused with a message, and the dialog stays open.
            Dim stayed As Boolean
            ' Click is used here because the empty length makes OK show a message box. Click
            ' answers that box with the DialogResult.OK reply while cmdOK.PerformClick waits
            ' inside the action. Click also fails if the box never appears and the reply is left
            ' unused.
            Click(AddressOf frm.mnuOptions.PerformClick, New Action(Of Form)(Sub(f)
                                                                                 Dim dlg As frmOptions = CType(f, frmOptions)
                                                                                 dlg.txtMaxLogLength.Text = ""
                                                                                 dlg.cmdOK.PerformClick()
                                                                                 stayed = dlg.Visible
                                                                                 dlg.Close()
                                                                             End Sub), DialogResult.OK)
            Assert.True(stayed)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub SettingsComeBackAfterARestart()
        Dim frm As frmMain = StartMain()
        ' These menu commands toggle their settings; ExitMain saves them when it closes the form.
        frm.mnuSaveDataInTime.PerformClick()
        frm.mnuUseCheckBox.PerformClick()
        frm.mnuLsvLarge.PerformClick()
        frm.lvMain.ForeColor = Drawing.Color.Red
        frm.g_Destination = Path.Combine(WorkDir, "Out")
        frm.g_ActionType = cBackupItem.eActionType.Restore
        ExitMain()
        ' Passing False skips FreshSettings, so the values saved on exit are read back.
        frm = StartMain(False)
        Try
            Assert.False(frm.mnuSaveDataInTime.Checked)
            Assert.True(frm.lvMain.CheckBoxes)
            Assert.Equal(View.LargeIcon, frm.lvMain.View)
            Assert.True(frm.cmnuLsvLarge.Checked)
            ' The colours are compared through ToArgb because a named Color differs from an
            ' unnamed Color of the same value.
            Assert.Equal(Drawing.Color.Red.ToArgb(), frm.lvMain.ForeColor.ToArgb())
            Assert.Equal(Path.Combine(WorkDir, "Out"), frm.g_Destination)
            Assert.Equal(cBackupItem.eActionType.Restore, frm.g_ActionType)
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub LanguageMenusSwitchTheCaptions()
        Dim frm As frmMain = StartMain()
        Try
            frm.mnuJapanese.PerformClick()
            Assert.Equal("ja-JP", Threading.Thread.CurrentThread.CurrentUICulture.Name)
            Assert.Equal("設定(&S)", frm.mnuSetting.Text)
            ' The SDK builds the Chinese texts as zh-Hant and zh-Hans, which zh-CHT and zh-CHS fall back to.
            frm.cmnuTraditionalChinese.PerformClick()
            ' The expected caption comes from the Traditional Chinese resources.
            Assert.Equal("結束(&X)", frm.mnuExit.Text)
        Finally
            ' English is restored in Finally, so the changed UI culture does not carry over to
            ' later tests on this thread.
            frm.mnuEnglish.PerformClick()
            ExitMain()
        End Try
    End Sub
End Class
