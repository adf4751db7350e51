Imports System.IO
Imports BackupKingX

Public Class WizardTests
    ''' <summary>
    ''' The page checks' message boxes are closed as soon as they open, and counted.
    ''' </summary>
    Private Boxes As Integer

    Private Sub CloseBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In New ArrayList(Application.OpenForms)
            If frm.GetType.Name = "MessageBoxForm" Then
                Boxes += 1
                frm.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the wizard as the menu does, modeless.
    ''' </summary>
    Private Function OpenWizard(ByVal main As frmMain) As frmWizard
        main.mnuQuickNewItemWizard.PerformClick()
        Pump()
        For Each frm As Form In Application.OpenForms
            If TypeOf frm Is frmWizard Then Return frm
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub FinishAddsTheItemOnce()
        Dim main As frmMain = StartMain()
        Dim name As String = Path.GetFileName(WorkDir)
        Dim folder As String = main.g_BackupItemFolder
        Try
            Dim source As String = Path.Combine(WorkDir, "Docs")
            Directory.CreateDirectory(source)
            Dim before As Integer = cBackupItem.BackupCollecion.Count
            Dim wiz As frmWizard = OpenWizard(main)
            Dim item As cBackupItem = wiz.BackupItem
            Assert.True(wiz.pName.Visible)
            wiz.txtName.Text = name
            wiz.cmdNext.PerformClick()
            wiz.txtSource.Text = source
            wiz.cmdNext.PerformClick()
            wiz.txtDestination.FilePath = WorkDir
            wiz.cmdNext.PerformClick()
            wiz.cbActionType.SelectedIndex = 0
            wiz.cmdNext.PerformClick()
            wiz.cmdNext.PerformClick()
            Assert.True(wiz.pExecute.Visible)
            Assert.Equal(MyResources.GetString("frmWizardResStr008"), wiz.cmdNext.Text)
            wiz.cmdNext.PerformClick()
            Pump()

            Assert.True(wiz.IsDisposed)
            Assert.Equal(before + 1, cBackupItem.BackupCollecion.Count)
            Assert.Same(item, cBackupItem.BackupCollecion(before))
            Assert.Equal(name, item.Name)
            Assert.Equal(source, item.Source)
            Assert.Equal(WorkDir, item.Destination)
            Assert.Equal("7|20:00", item.Schedule)
            Assert.Equal("*.*", item.FormatAllow)
            Assert.False(item.IsNewItem)
            Assert.NotNull(item.tmrSchedule)
            Assert.True(main.lvMain.Items.Contains(item.lviMe))
            Assert.True(File.Exists(Path.Combine(folder, name & ".xml")))
        Finally
            ExitMain()
            File.Delete(Path.Combine(folder, name & ".xml"))
        End Try
    End Sub

    <Fact>
    Public Sub PagesCheckTheirFieldsAndExitAddsNothing()
        Dim main As frmMain = StartMain()
        Dim other As New cBackupItem
        other.Name = Path.GetFileName(WorkDir)
        cBackupItem.BackupCollecion.Add(other)
        Dim closer As New Timer
        closer.Interval = 200
        AddHandler closer.Tick, AddressOf CloseBoxes
        closer.Start()
        Try
            Dim before As Integer = cBackupItem.BackupCollecion.Count
            Dim wiz As frmWizard = OpenWizard(main)
            Dim item As cBackupItem = wiz.BackupItem
            ' An empty name and a name already taken keep the first page, each with a message.
            wiz.cmdNext.PerformClick()
            Assert.True(wiz.pName.Visible)
            Assert.Equal(1, Boxes)
            wiz.txtName.Text = other.Name
            wiz.cmdNext.PerformClick()
            Assert.True(wiz.pName.Visible)
            Assert.Equal(2, Boxes)
            Assert.False(wiz.cmdBack.Enabled)
            wiz.txtName.Text = "New " & other.Name
            wiz.cmdNext.PerformClick()
            Assert.True(wiz.pSource.Visible)
            Assert.True(wiz.cmdBack.Enabled)
            ' A source that does not exist keeps the second page.
            wiz.txtSource.Text = Path.Combine(WorkDir, "Missing")
            wiz.cmdNext.PerformClick()
            Assert.True(wiz.pSource.Visible)
            Assert.Equal(3, Boxes)
            wiz.cmdBack.PerformClick()
            Assert.True(wiz.pName.Visible)
            ' Exit leaves without adding.
            wiz.cmdExit.PerformClick()
            Pump()
            Assert.True(wiz.IsDisposed)
            Assert.Equal("", item.Name)
            Assert.Equal(before, cBackupItem.BackupCollecion.Count)
        Finally
            closer.Stop()
            cBackupItem.BackupCollecion.Remove(other)
            ExitMain()
        End Try
    End Sub
End Class
