Imports Microsoft.Win32
Imports GalroRo

''' <summary>
''' Keys are made under a unique vendor name so they cannot clash with any that are already in the
''' hive, and the Finally deletes that whole tree even when an assertion fails.
''' </summary>
Public Class GalroRoTests
    <Fact>
    Public Sub RegistryTreeListsKeysAndReturnsTheTickedOnes()
        Dim vendor As String = "GalroRoTest" & Guid.NewGuid().ToString("N")
        Registry.CurrentUser.CreateSubKey("Software\" & vendor & "\ProductA").Close()
        Registry.CurrentUser.CreateSubKey("Software\" & vendor & "\ProductB").Close()
        Try
            Using frm As New Form
                Dim tree As New MRegistryTree
                frm.Controls.Add(tree)
                frm.Show()
                ' The tree's first child control is used as its TreeView, and its first node as
                ' the root whose children include the vendor key; the match ignores case because
                ' registry names do.
                Dim root As TreeNode = CType(tree.Controls(0), TreeView).Nodes(0)
                Dim node As TreeNode = Nothing
                For Each n As TreeNode In root.Nodes
                    If String.Equals(n.Text, vendor, StringComparison.OrdinalIgnoreCase) Then node = n
                Next
                Assert.NotNull(node)
                ' Only the two product sub-keys created above are expected under the vendor.
                Assert.Equal(2, node.Nodes.Count)
                ' With nothing ticked, GetCheckedPath gives Nothing rather than an empty string.
                Assert.Null(tree.GetCheckedPath())
                node.Nodes(1).Checked = True
                Assert.Equal("HKEY_CURRENT_USER\SOFTWARE\" & vendor & "\ProductB", tree.GetCheckedPath(), ignoreCase:=True)
                ' Ticking the vendor ticks its products; only the vendor is returned unless sub-keys are asked for.
                node.Checked = True
                Assert.Equal("HKEY_CURRENT_USER\SOFTWARE\" & vendor, tree.GetCheckedPath(), ignoreCase:=True)
                ' With ";" as the separator and sub-keys asked for, the vendor and its two
                ' products give three paths.
                Assert.Equal(3, tree.GetCheckedPath(";", True).Split(";"c).Length)
            End Using
        Finally
            Registry.CurrentUser.DeleteSubKeyTree("Software\" & vendor)
        End Try
    End Sub

    <Fact>
    Public Sub PathBoxLoadsThePathSavedLast()
        ' As a browse saves it (AutoSave), the next box of that name on that form shows it (AutoLoad).
        Dim formName As String = "GalroRoTest" & Guid.NewGuid().ToString("N"), folder As String = IO.Path.GetTempPath()
        ' Each pass uses a new form with the same name: the first expects an empty path because
        ' the name is unique, and then saves the temp folder, which the second pass must find
        ' already loaded.
        For Each loaded As String In New String() {"", folder}
            Using frm As New Form
                frm.Name = formName
                Dim box As New MFilePath
                box.Name = "txtFolder"
                frm.Controls.Add(box)
                frm.Show()
                Assert.Equal(loaded, box.FilePath)
                box.FilePath = folder
                box.SaveFilePath()
            End Using
        Next
    End Sub
End Class
