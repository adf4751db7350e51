Imports System.IO
Imports BackupKingX

''' <summary>
''' Drives the new-item wizard through its pages by clicking its buttons, and checks what a
''' finished, rejected or abandoned wizard leaves in the shared item collection, the main list and
''' the item folder.
''' </summary>
Public Class WizardTests
    ''' <summary>
    ''' The page checks' message boxes are closed as soon as they open, and counted.
    ''' </summary>
    Private Boxes As Integer

    ''' <summary>
    ''' Runs on the timer's Tick, which can fire while a modal message box is open, so each box
    ''' found is counted and closed and the blocked click can return.
    ''' </summary>
    Private Sub CloseBoxes(ByVal sender As Object, ByVal e As EventArgs)
        ' OpenForms is copied first because closing a form removes it from that collection, and
        ' changing a collection inside its own For Each throws.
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
        ' The menu opens the wizard modeless, so the click returns at once; pumping lets the new
        ' form reach OpenForms before the search.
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
        ' The work folder's name doubles as the item name, and the same name is used to delete the
        ' saved XML in Finally.
        Dim name As String = Path.GetFileName(WorkDir)
        Dim folder As String = main.g_BackupItemFolder
        Try
            Dim source As String = Path.Combine(WorkDir, "Docs")
            Directory.CreateDirectory(source)
            ' The count before the wizard lets the test show that Finish added exactly one item,
            ' at the end.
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
            ' The pages after Name, Source, Destination and Action Type are left as they are, so
            ' the schedule and filter checked below are the wizard's defaults.
            wiz.cmdNext.PerformClick()
            Assert.True(wiz.pExecute.Visible)
            Assert.Equal(MyResources.GetString("frmWizardResStr008"), wiz.cmdNext.Text)
            ' On the execute page the Next button carries the finish text, and clicking it closes
            ' the wizard and adds the item.
            wiz.cmdNext.PerformClick()
            Pump()

            Assert.True(wiz.IsDisposed)
            Assert.Equal(before + 1, cBackupItem.BackupCollecion.Count)
            ' The item the wizard held from the start is the one stored, at the index that was the
            ' old count.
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
            ' Deleted after ExitMain, so the item's XML file does not linger in the item folder
            ' for other tests.
            File.Delete(Path.Combine(folder, name & ".xml"))
        End Try
    End Sub

    ''' <summary>
    ''' Ticks the folder in frmSource's tree with Space, as a user does; the drive "/" is the
    ''' computer node's first child.
    ''' </summary>
    Private Sub Tick(ByVal tree As GalroRo.MTriStateFolder, ByVal folder As String)
        ' The path walk starts under the drive node, so only the segments after the leading slash
        ' are matched.
        Dim node As TreeNode = tree.Nodes(0).Nodes(0)
        ' Each level is expanded before its children are searched so they are loaded; for
        ' "/tmp/x/s" the parts are "tmp", "x" and "s".
        For Each part As String In folder.Substring(1).Split("/"c)
            node.Expand()
            For Each child As TreeNode In node.Nodes
                If child.Text = part Then node = child
            Next
        Next
        ' If a segment matched no child, node stays at its parent and this check fails instead of
        ' ticking the wrong folder.
        Assert.Equal(Path.GetFileName(folder), node.Text)
        tree.SelectedNode = node
        Raise(tree, "OnKeyUp", New KeyEventArgs(Keys.Space))
    End Sub

    <Fact>
    Public Sub SourceTreeGivesTheTickedFoldersAndEnterLeavesTheDestination()
        Dim main As frmMain = StartMain()
        Try
            Dim a As String = DriveFolder("s"), b As String = DriveFolder("s"), destination As String = DriveFolder("b")
            File.WriteAllText(Path.Combine(a, "a.txt"), "a")
            File.WriteAllText(Path.Combine(b, "b.txt"), "b")
            Dim wiz As frmWizard = OpenWizard(main)
            wiz.txtName.Text = Path.GetFileName(WorkDir)
            wiz.cmdNext.PerformClick()
            ' The typed source opens ticked; the tick of another folder is added to it, and an
            ' unticked sibling keeps their parent half-ticked.
            DriveFolder("s")
            wiz.txtSource.Text = a
            ' The handler is registered before the button is clicked; it returns False for other
            ' forms and acts only once frmSource is shown.
            WhenShown(Function(f)
                          Dim frm As frmSource = TryCast(f, frmSource)
                          If frm Is Nothing Then Return False
                          Tick(frm.tvsource, b)
                          frm.cmdOK.PerformClick()
                          Return True
                      End Function)
            wiz.cmdSelectSource.PerformClick()
            ' The chosen sources come back joined by "|", in an order the test does not fix, so
            ' both arrays are sorted before comparing.
            Dim sources() As String = wiz.txtSource.Text.Split("|"c)
            Array.Sort(sources)
            Dim expected() As String = {a, b}
            Array.Sort(expected)
            Assert.Equal(expected, sources)
            wiz.cmdNext.PerformClick()
            ' Enter in the destination box is Next.
            wiz.txtDestination.FilePath = destination
            ' The second child control of the destination box is its text box, and the type check
            ' keeps the test from raising keys on the wrong control.
            Dim box As Control = wiz.txtDestination.Controls(1)
            Assert.IsType(Of TextBox)(box)
            Raise(box, "OnKeyUp", New KeyEventArgs(Keys.Enter))
            Assert.True(wiz.pActionType.Visible)
            Dim item As cBackupItem = wiz.BackupItem
            wiz.cbActionType.SelectedIndex = 0
            wiz.cmdNext.PerformClick()
            ' The first click leaves Action Type, the second reaches the execute page, and the
            ' third finishes.
            wiz.cmdNext.PerformClick()
            wiz.cmdNext.PerformClick()
            Pump()
            ' The path is kept: each folder lands under the destination without its drive.
            item.BackupNow()
            Assert.Equal("a", File.ReadAllText(Path.Combine(destination, Path.GetFileName(a), "a.txt")))
            Assert.Equal("b", File.ReadAllText(Path.Combine(destination, Path.GetFileName(b), "b.txt")))

            ' With no folder chosen before, a ticked folder's sub-folders come in ticked when it opens.
            Dim parent As String = DriveFolder("s")
            Directory.CreateDirectory(Path.Combine(parent, "child"))
            ' A frmSource opened on its own has no folder chosen before, which is the case this
            ' check needs.
            Using tree As New frmSource
                tree.Show()
                Tick(tree.tvsource, parent)
                tree.tvsource.SelectedNode.Expand()
                Assert.Equal(GalroRo.MTriStateFolder.eCheckBoxState.Checked, tree.tvsource.GetTreeNodeState(tree.tvsource.SelectedNode.Nodes(0)))
            End Using
        Finally
            ExitMain()
        End Try
    End Sub

    <Fact>
    Public Sub PagesCheckTheirFieldsAndExitAddsNothing()
        Dim main As frmMain = StartMain()
        ' An item added straight to the collection makes its name a taken one, and it is removed
        ' again in Finally.
        Dim other As New cBackupItem
        other.Name = Path.GetFileName(WorkDir)
        cBackupItem.BackupCollecion.Add(other)
        ' Every 200 milliseconds the open message boxes are closed and counted, so each page check
        ' can return.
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
            ' Boxes counts up across the test, so each failed check must add exactly one message.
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
            ' Even after a valid name passed the first page, Exit leaves the item's Name empty and
            ' the collection size unchanged.
            Assert.Equal("", item.Name)
            Assert.Equal(before, cBackupItem.BackupCollecion.Count)
        Finally
            ' The timer is stopped before cleanup so it cannot close or count forms opened by
            ' later tests.
            closer.Stop()
            cBackupItem.BackupCollecion.Remove(other)
            ExitMain()
        End Try
    End Sub
End Class
