' Fills the tvRegistry tree with the subkeys of HKEY_CURRENT_USER\Software and
' HKEY_LOCAL_MACHINE\Software, two levels deep (vendor, then product), and reports which nodes the
' user has checked. OnLoad calls LoadRegistry, which builds one root node per hive through the two
' Get...Software methods, passing ";Classes;" as the deny list. Checking a node cascades to its
' children through AfterCheck. GetCheckedPath walks the tree through AppendCheckedPaths and joins
' the FullPath of each checked node.
Option Explicit On
Imports Microsoft.Win32

Public Class MRegistryTree

    Public Sub GetCurrentUserSoftware(ByVal tnParent As TreeNode, Optional ByVal DenySoftware As String = "")
        Dim RegKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software")
        Dim RegVendor As RegistryKey
        Dim strVendor, strProduct As String
        Dim tnVendor As TreeNode

        For Each strVendor In RegKey.GetSubKeyNames
            ' The deny list must wrap each name in semicolons; for example, ";Classes;" skips only
            ' the key "Classes". IndexOf is case-sensitive, and the default "" denies nothing.
            If DenySoftware.IndexOf(";" & strVendor & ";") = -1 Then
                tnVendor = New TreeNode(strVendor)
                tnParent.Nodes.Add(tnVendor)
                '=== Vendor ===
                RegVendor = RegKey.OpenSubKey(strVendor)
                ' Only the names of the product subkeys are read; each becomes a plain text node,
                ' and nothing below it is loaded.
                For Each strProduct In RegVendor.GetSubKeyNames
                    tnVendor.Nodes.Add(strProduct)
                Next
                RegVendor.Close()
                '=============
            End If
        Next
        RegKey.Close()
    End Sub

    ''' <summary>
    ''' Performs the same vendor-and-product walk over the local machine hive.
    ''' </summary>
    Public Sub GetLocalMachineSoftware(ByVal tnParent As TreeNode, Optional ByVal DenySoftware As String = "")
        Dim RegKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software")
        Dim RegVendor As RegistryKey
        Dim strVendor, strProduct As String
        Dim tnVendor As TreeNode

        For Each strVendor In RegKey.GetSubKeyNames
            If DenySoftware.IndexOf(";" & strVendor & ";") = -1 Then
                tnVendor = New TreeNode(strVendor)
                tnParent.Nodes.Add(tnVendor)
                '=== Vendor ===
                RegVendor = RegKey.OpenSubKey(strVendor)
                For Each strProduct In RegVendor.GetSubKeyNames
                    tnVendor.Nodes.Add(strProduct)
                Next
                RegVendor.Close()
                '=============
            End If
        Next
        RegKey.Close()
    End Sub

    Private Sub tvRegistry_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvRegistry.AfterCheck
        Dim node As TreeNode
        For Each node In e.Node.Nodes
            ' Setting Checked on a child raises AfterCheck for that child too, so the change
            ' spreads to every descendant, not just one level.
            node.Checked = e.Node.Checked
        Next
    End Sub
    Public Sub LoadRegistry()
        Dim DenySoftware As String = ";Classes;"

        tvRegistry.BeginUpdate()
        '=========================================================
        Dim tnCurrentUserRoot As New TreeNode("HKEY_CURRENT_USER\SOFTWARE")
        tvRegistry.Nodes.Add(tnCurrentUserRoot)
        GetCurrentUserSoftware(tnCurrentUserRoot, DenySoftware)
        '=========================================================
        Dim tnLocalMachineRoot As New TreeNode("HKEY_LOCAL_MACHINE\SOFTWARE")
        tvRegistry.Nodes.Add(tnLocalMachineRoot)
        GetLocalMachineSoftware(tnLocalMachineRoot, DenySoftware)
        '=========================================================
        tvRegistry.EndUpdate()

        ' Selects and expands the HKEY_CURRENT_USER root, which is the first node added.
        tvRegistry.SelectedNode = tvRegistry.Nodes(0)
        tvRegistry.SelectedNode.Expand()
    End Sub
    ''' <summary>
    ''' Returns Nothing when no node is checked, because the function then ends without reaching a
    ''' Return.
    ''' </summary>
    Public Function GetCheckedPath(Optional ByRef SpliterChar As String = "|", Optional ByVal IncludeCheckedSubDir As Boolean = False) As String
        Dim I As Integer
        Dim sb As New Text.StringBuilder

        For I = 0 To tvRegistry.Nodes.Count - 1
            AppendCheckedPaths(tvRegistry.Nodes(I), sb, SpliterChar, IncludeCheckedSubDir)
        Next

        If sb.Length Then
            ' Each entry was appended with a leading separator, so Substring(1) drops the first
            ' one; this removes it completely only when SpliterChar is a single character. For
            ' example, two checked vendors give
            ' "HKEY_CURRENT_USER\SOFTWARE\VendorA|HKEY_LOCAL_MACHINE\SOFTWARE\VendorB".
            Return sb.ToString.Substring(1)
        End If
    End Function
    Private Sub AppendCheckedPaths(ByVal TN As TreeNode, ByRef sb As Text.StringBuilder, Optional ByRef SpliterChar As String = "|", Optional ByVal IncludeCheckedSubDir As Boolean = False)
        Dim Node As TreeNode
        ' A checked node is listed, and unless IncludeCheckedSubDir is True its subtree is
        ' skipped. Because checks cascade, a checked vendor yields one entry rather than one per
        ' product. An unchecked node is never listed, but its children are still searched.
        If TN.Checked = True Then
            sb.Append(SpliterChar & TN.FullPath)
            If IncludeCheckedSubDir = False Then
                Exit Sub
            End If
            For Each Node In TN.Nodes
                AppendCheckedPaths(Node, sb, SpliterChar, IncludeCheckedSubDir)
            Next
        Else
            For Each Node In TN.Nodes
                AppendCheckedPaths(Node, sb, SpliterChar, IncludeCheckedSubDir)
            Next
        End If
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The tree is filled before the base OnLoad raises Load, so Load handlers already see the
        ' nodes.
        LoadRegistry()
        MyBase.OnLoad(e)
    End Sub
    Private Sub tvRegistry_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvRegistry.AfterSelect
    End Sub
End Class
