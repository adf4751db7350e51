' Shows logical drives and their folders (and files when ShowFile is set) in a TreeView with
' three-state checkboxes, drawn from a state image list attached through Win32 tree-view messages.
' FillFolderTree adds an optional root node, then one node per logical drive whose type is in
' DriveType, and Fill loads each drive's first level. A folder with content gets a "*" placeholder
' child, which OnBeforeExpand swaps for its real children. A mouse-up on a state icon, or Space,
' sets the node and its loaded descendants, then recomputes each ancestor. HasSelectedFolder marks
' nodes as they are added, and GetCheckedPath turns checked nodes back into file-system paths.
Imports System
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports Microsoft.VisualBasic

Imports System.Windows.Forms
Imports System.Drawing


Public Class MTriStateFolder
    Inherits TreeView
    ''' <summary>
    ''' Offsets inside a group of four icons; the image index used is IconGroup * 4 + offset, so
    ''' group n uses indexes 4n+1 to 4n+4, e.g. group 2's file icon is 2 * 4 + 4 = 12.
    ''' </summary>
    Enum IconIndex
        IMG_COMPUTER = 1
        IMG_DRIVE = IMG_COMPUTER + 1
        IMG_FOLDER = IMG_COMPUTER + 2
        IMG_FILE = IMG_COMPUTER + 3
    End Enum
    ''' <summary>
    ''' The values are the codes GetDriveType returns, so they can be compared directly with the
    ''' keys of DriveType.
    ''' </summary>
    Enum eDriveType
        Unknow = 0
        NoRootDir = 1
        Removable = 2
        FixedDrive = 3
        Remote = 4
        CdRom = 5
        RamDisk = 6
    End Enum
    ''' <summary>
    ''' When set, AddTreeNode writes and flushes the FullPath of every node it adds, except "*"
    ''' placeholders.
    ''' </summary>
    Public SW As System.IO.StreamWriter
    ''' <summary>
    ''' ANSI call taking a root path such as "C:\" as returned by Directory.GetLogicalDrives.
    ''' </summary>
    Declare Function GetDriveType Lib "kernel32" Alias "GetDriveTypeA" (ByVal nDrive As String) As eDriveType

    Private m_ShowFile As Boolean = False
    Private m_ShowComputer As Boolean = True


    Private _ShowFloppy As Boolean = False
    ''' <summary>
    ''' Multiplied by 4 to pick one of the icon groups; the IconGroup setter keeps it in 0 to 2.
    ''' </summary>
    Private m_IconGroup As Integer = 0

    ''' <summary>
    ''' Used as a set: only the keys matter and every value is Nothing. It starts empty, so no drive
    ''' is listed until a type is added.
    ''' </summary>
    Public DriveType As New Hashtable
    ''' <summary>
    ''' Keys are paths in the form GetCheckedPath returns. A new node whose path equals a key is
    ''' Checked, and one whose path appears in a key is Indeterminate. When Nothing, nodes keep the
    ''' state their caller passes.
    ''' </summary>
    Public HasSelectedFolder As Hashtable
    ' *****************************************************************************
    Private Const TV_FIRST As Int32 = &H1100&

    ''' <summary>
    ''' Each message is an offset from TV_FIRST, e.g. TVM_SETIMAGELIST is &amp;H1100 + 9 =
    ''' &amp;H1109.
    ''' </summary>
    Private Const TVM_SETIMAGELIST As Int32 = (TV_FIRST + 9)
    Private Const TVM_GETITEM As Int32 = (TV_FIRST + 12)
    Private Const TVM_SETITEM As Int32 = (TV_FIRST + 13)
    Private Const TVM_HITTEST As Int32 = (TV_FIRST + 17)

    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As IntPtr) As Int32
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByRef lParam As TVITEM) As Int32
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByRef lParam As TVHITTESTINFO) As Int32

    Private Structure POINTAPI
        Dim x As Int32
        Dim y As Int32
    End Structure
    Private Structure TVHITTESTINFO
        Dim Pt As POINTAPI
        Dim Flags As Int32
        Dim hItem As IntPtr
    End Structure

    ''' <summary>
    ''' Only Mask, hItem, State and StateMask are filled or read; the other fields stay zero.
    ''' </summary>
    Private Structure TVITEM
        Dim Mask As Int32
        Dim hItem As IntPtr
        Dim State As Int32
        Dim StateMask As Int32
        Dim pszText As Int32
        Dim cchTextMax As Int32
        Dim iImage As Int32
        Dim iSelectedImage As Int32
        Dim cChildren As Int32
        Dim lParam As Int32
    End Structure

    Private Const TVSIL_STATE As Int32 = 2

    Private Const TVIF_STATE As Int32 = &H8
    Private Const TVIF_HANDLE As Int32 = &H10

    ''' <summary>
    ''' The state image index sits in bits 12 to 15 of an item's state, which is why indexes are
    ''' multiplied by &amp;H1000 when set.
    ''' </summary>
    Public Const TVIS_STATEIMAGEMASK As Int32 = &HF000

    Public Const TVHT_ONITEMSTATEICON As Int32 = 64

    ''' <summary>
    ''' The values match eCheckImageIndex one for one (0 to 3), so a state maps straight to its
    ''' position in the state image list.
    ''' </summary>
    Public Enum eCheckBoxState
        None = 0
        Unchecked = 1
        Checked = 2
        Indeterminate = 3
    End Enum

    Public Enum eCheckImageIndex
        m_IMG_CHECKBOX_NONE
        m_IMG_CHECKBOX_UNCHECKED
        m_IMG_CHECKBOX_CHECKED
        m_IMG_CHECKBOX_INDETERMINATE
    End Enum
    ' ****************************************************************************************

    <Description("顯示檔案。"), Category("重要屬性")> _
    Public Property ShowFile() As Boolean
        Get
            Return m_ShowFile
        End Get
        Set(ByVal Value As Boolean)
            m_ShowFile = Value
        End Set
    End Property


    <Category("重要屬性"), Description("顯示A:\。")> _
        Public Property ShowFloppy() As Boolean
        Get
            Return _ShowFloppy
        End Get
        Set(ByVal Value As Boolean)
            _ShowFloppy = Value
        End Set
    End Property


    <Description("總有三組圖示可選擇(0~2)。"), Category("重要屬性")> _
        Public Property IconGroup() As Integer
        Get
            Return m_IconGroup
        End Get
        Set(ByVal Value As Integer)
            ' Out-of-range values fall back to 0, e.g. 5 or -1 give group 0.
            m_IconGroup = IIf(Value < 3 AndAlso Value >= 0, Value, 0)
        End Set
    End Property


    <Description("顯示我的電腦。"), Category("重要屬性")> _
        Public Property ShowComputer() As Boolean
        Get
            Return m_ShowComputer
        End Get
        Set(ByVal Value As Boolean)
            m_ShowComputer = Value
        End Set
    End Property

    ' ****************************************************************************************
    Public Sub New(ByVal ctlStateImageList As System.Windows.Forms.ImageList)
        MyBase.New()
        ' Reading Me.Handle makes the native window exist before the message is sent; the caller's
        ' list supplies the checkbox images and IconsImageList the folder icons.
        Dim ret As Int32 = SendMessage(Me.Handle, TVM_SETIMAGELIST, TVSIL_STATE, ctlStateImageList.Handle)
        Me.ImageList = Me.IconsImageList
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' InitializeComponent must run first because it builds the StateImageList attached here.
        Dim ret As Int32 = SendMessage(Me.Handle, TVM_SETIMAGELIST, TVSIL_STATE, Me.StateImageList.Handle)
        Me.ImageList = Me.IconsImageList
    End Sub

    ''' <summary>
    ''' A type already present is ignored, so repeated calls do not throw.
    ''' </summary>
    Public Sub AddEnumDriveType(ByVal DT As eDriveType)

        If DriveType.ContainsKey(DT) Then Exit Sub
        DriveType.Add(DT, Nothing)
    End Sub

    Public Sub RemoveEnumDriveType(ByVal DT As eDriveType)
        If DriveType.ContainsKey(DT) Then DriveType.Remove(DT)

    End Sub
    Public Sub RemoveAllEnumDriveType()
        DriveType.Clear()
    End Sub

    Public Sub AddAllEnumDriveType()
        ' 0 To 6 covers every eDriveType member, Unknow through RamDisk.
        For Index As Integer = 0 To 6
            If DriveType.ContainsKey(CType(Index, eDriveType)) Then Continue For
            DriveType.Add(CType(Index, eDriveType), Nothing)
        Next
    End Sub
    ''' <summary>
    ''' Reaches only nodes already loaded; an unexpanded folder holds just its "*" placeholder, and
    ''' Fill later gives new children Checked when their parent is Checked.
    ''' </summary>
    Private Sub SetTreeNodeAndChildrenStateRecursively(ByVal objTreeNode As TreeNode, ByVal eCheckBoxState As eCheckBoxState)
        If (objTreeNode Is Nothing = False) Then
            SetTreeNodeState(objTreeNode, eCheckBoxState)
            Dim objTreeNode2 As TreeNode
            For Each objTreeNode2 In objTreeNode.Nodes
                SetTreeNodeAndChildrenStateRecursively(objTreeNode2, eCheckBoxState)
            Next
        End If
    End Sub

    ''' <summary>
    ''' All children Checked gives Checked, all Unchecked gives Unchecked, anything else
    ''' Indeterminate; None children count toward neither, so with no children or only None children
    ''' Checked is chosen. The loop exits once both flags are false, e.g. children Checked then
    ''' Unchecked. A parent in None state stops the walk upward.
    ''' </summary>
    Private Sub SetParentTreeNodeStateRecursively(ByVal objParentTreeNode As TreeNode)
        Dim bAllChildrenAreChecked As Boolean = True
        Dim bAllChildrenAreUnchecked As Boolean = True
        If (objParentTreeNode Is Nothing = False) Then
            If GetTreeNodeState(objParentTreeNode) <> eCheckBoxState.None Then
                Dim objChildTreeNode As TreeNode
                For Each objChildTreeNode In objParentTreeNode.Nodes
                    Select Case GetTreeNodeState(objChildTreeNode)
                        Case eCheckBoxState.Checked
                            bAllChildrenAreUnchecked = False
                        Case eCheckBoxState.Indeterminate
                            bAllChildrenAreUnchecked = False
                            bAllChildrenAreChecked = False
                        Case eCheckBoxState.Unchecked
                            bAllChildrenAreChecked = False
                    End Select
                    If (bAllChildrenAreChecked = False And bAllChildrenAreUnchecked = False) Then Exit For
                Next
                If (bAllChildrenAreChecked) Then
                    SetTreeNodeState(objParentTreeNode, eCheckBoxState.Checked)
                ElseIf (bAllChildrenAreUnchecked) Then
                    SetTreeNodeState(objParentTreeNode, eCheckBoxState.Unchecked)
                Else
                    SetTreeNodeState(objParentTreeNode, eCheckBoxState.Indeterminate)
                End If
                If (objParentTreeNode.Parent Is Nothing = False) Then
                    SetParentTreeNodeStateRecursively(objParentTreeNode.Parent)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks the control for the item's state image bits; a zero return from TVM_GETITEM leaves the
    ''' result None.
    ''' </summary>
    Public Function GetTreeNodeState(ByVal objTreeNode As TreeNode) As eCheckBoxState
        Dim GetTreeNodeState_Result As eCheckBoxState = eCheckBoxState.None
        Dim objTVITEM As TVITEM
        objTVITEM.Mask = TVIF_STATE Or TVIF_HANDLE
        objTVITEM.hItem = objTreeNode.Handle
        objTVITEM.StateMask = TVIS_STATEIMAGEMASK
        objTVITEM.State = 0
        Dim ret As Int32 = SendMessage(Me.Handle, TVM_GETITEM, 0, objTVITEM)
        If (ret) Then
            ' Integer division by &HFFF recovers the index, e.g. Checked is stored as &H2000 =
            ' 8192 and 8192 \ 4095 = 2; &H3000 = 12288 gives 3.
            Select Case objTVITEM.State \ &HFFF
                Case eCheckImageIndex.m_IMG_CHECKBOX_NONE
                    GetTreeNodeState_Result = eCheckBoxState.None
                Case eCheckImageIndex.m_IMG_CHECKBOX_UNCHECKED
                    GetTreeNodeState_Result = eCheckBoxState.Unchecked
                Case eCheckImageIndex.m_IMG_CHECKBOX_CHECKED
                    GetTreeNodeState_Result = eCheckBoxState.Checked
                Case eCheckImageIndex.m_IMG_CHECKBOX_INDETERMINATE
                    GetTreeNodeState_Result = eCheckBoxState.Indeterminate
            End Select
        End If
        Return GetTreeNodeState_Result
    End Function

    Public Sub SetTreeNodeState(ByVal objTreeNode As TreeNode, ByVal eCheckBoxState As eCheckBoxState)
        If (objTreeNode Is Nothing = False) Then
            Dim eCheckImageIndex As eCheckImageIndex
            Select Case eCheckBoxState
                Case eCheckBoxState.None
                    eCheckImageIndex = eCheckImageIndex.m_IMG_CHECKBOX_NONE
                Case eCheckBoxState.Unchecked
                    eCheckImageIndex = eCheckImageIndex.m_IMG_CHECKBOX_UNCHECKED
                Case eCheckBoxState.Checked
                    eCheckImageIndex = eCheckImageIndex.m_IMG_CHECKBOX_CHECKED
                Case eCheckBoxState.Indeterminate
                    eCheckImageIndex = eCheckImageIndex.m_IMG_CHECKBOX_INDETERMINATE
            End Select
            Dim objTVITEM As New TVITEM
            objTVITEM.Mask = TVIF_STATE Or TVIF_HANDLE
            objTVITEM.hItem = objTreeNode.Handle
            objTVITEM.StateMask = TVIS_STATEIMAGEMASK
            ' Moves the index into bits 12 to 15, e.g. Checked 2 * &H1000 = &H2000; StateMask
            ' limits the change to those bits.
            objTVITEM.State = eCheckImageIndex * &H1000
            Dim ret As Int32 = SendMessage(Me.Handle, TVM_SETITEM, 0, objTVITEM)
        End If
    End Sub

    ''' <summary>
    ''' Unchecked becomes Checked, Checked or Indeterminate becomes Unchecked, and None does
    ''' nothing. BeginUpdate and EndUpdate stop redrawing while many nodes change.
    ''' </summary>
    Private Sub ToggleTreeNodeState(ByVal objTreeNode As TreeNode)
        Dim eCheckBoxState As eCheckBoxState = GetTreeNodeState(objTreeNode)
        Me.BeginUpdate()
        Select Case eCheckBoxState
            Case eCheckBoxState.Unchecked
                SetTreeNodeAndChildrenStateRecursively(objTreeNode, eCheckBoxState.Checked)
                SetParentTreeNodeStateRecursively(objTreeNode.Parent)
            Case eCheckBoxState.Checked, eCheckBoxState.Indeterminate
                SetTreeNodeAndChildrenStateRecursively(objTreeNode, eCheckBoxState.Unchecked)
                SetParentTreeNodeStateRecursively(objTreeNode.Parent)
        End Select
        Me.EndUpdate()
    End Sub

    ''' <summary>
    ''' Used by the expand and collapse handlers, whose event arguments carry no mouse position, so
    ''' the cursor's screen position is converted to client coordinates first.
    ''' </summary>
    Private Function GetTreeNodeHitAtCheckBoxByScreenPosition(ByVal iXScreenPos As Int32, ByVal iYScreenPos As Int32) As TreeNode
        Dim GetTreeNodeHitAtCheckBoxByScreenPosition_Result As TreeNode = Nothing
        Dim screenPoint As Point = New Point(iXScreenPos, iYScreenPos)
        Dim clientPoint As Point = Me.PointToClient(screenPoint)
        GetTreeNodeHitAtCheckBoxByScreenPosition_Result = Me.GetTreeNodeHitAtCheckBoxByClientPosition(clientPoint.X, clientPoint.Y)
        Return GetTreeNodeHitAtCheckBoxByScreenPosition_Result
    End Function

    Private Function GetTreeNodeHitAtCheckBoxByClientPosition(ByVal iXClientPos As Int32, ByVal iYClientPos As Int32) As TreeNode
        Dim GetTreeNodeHitAtCheckBoxByClientPosition_Result As TreeNode = Nothing
        Dim objTVHITTESTINFO As New TVHITTESTINFO()
        objTVHITTESTINFO.Pt.x = iXClientPos
        objTVHITTESTINFO.Pt.y = iYClientPos
        ' TVM_HITTEST returns the handle of the item under the point, or zero; only hits on the
        ' state icon count, so clicking the text does not toggle.
        Dim ret As Int32 = SendMessage(Me.Handle, TVM_HITTEST, 0, objTVHITTESTINFO)
        If ((ret <> 0) AndAlso ((objTVHITTESTINFO.Flags And TVHT_ONITEMSTATEICON) <> 0)) Then
            GetTreeNodeHitAtCheckBoxByClientPosition_Result = TreeNode.FromHandle(Me, New IntPtr(ret))
        End If
        Return GetTreeNodeHitAtCheckBoxByClientPosition_Result
    End Function


    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' The base handler runs first; a release anywhere but over a checkbox leaves states alone.
        Dim objTreeNode As TreeNode = Me.GetTreeNodeHitAtCheckBoxByClientPosition(e.X, e.Y)
        If Not (objTreeNode Is Nothing) Then
            Me.ToggleTreeNodeState(objTreeNode)
        End If
    End Sub

    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
        MyBase.OnKeyUp(e)
        ' Space toggles the selected node, so checking also works from the keyboard.
        If (e.KeyCode = Keys.Space AndAlso Not Me.SelectedNode Is Nothing) Then
            Me.ToggleTreeNodeState(Me.SelectedNode)
        End If
    End Sub


    Protected Overrides Sub OnBeforeExpand(ByVal e As System.Windows.Forms.TreeViewCancelEventArgs)
        ' A click on a checkbox can also expand or collapse the node; cancelling when the cursor
        ' is over a state icon keeps that click to a toggle.
        If (Me.GetTreeNodeHitAtCheckBoxByScreenPosition(MousePosition.X, MousePosition.Y) Is Nothing = False) Then
            e.Cancel = True
        End If
        ' A "*" first child marks a folder not yet loaded; once Fill replaces it, later expansions
        ' skip this block.
        If e.Node.Nodes(0).Text = "*" Then
            MyBase.BeginUpdate()
            e.Node.Nodes.Clear()
            Me.Fill(e.Node)
            MyBase.EndUpdate()
        End If


    End Sub
    Protected Overrides Sub OnBeforeCollapse(ByVal e As System.Windows.Forms.TreeViewCancelEventArgs)
        If (Me.GetTreeNodeHitAtCheckBoxByScreenPosition(MousePosition.X, MousePosition.Y) Is Nothing = False) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Callers pass an icon index computed from IconGroup for iImageIndex, not a checkbox index.
    ''' The state is set after the Add because the native item it addresses exists only once the
    ''' node is in the control.
    ''' </summary>
    Public Function AddTreeNode(ByRef colNodes As TreeNodeCollection, ByVal sNodeText As String, ByVal iImageIndex As eCheckImageIndex, ByVal eCheckBoxState As eCheckBoxState) As TreeNode
        Dim AddTreeNode_Result As TreeNode = New TreeNode(sNodeText)
        AddTreeNode_Result.ImageIndex = iImageIndex
        AddTreeNode_Result.SelectedImageIndex = iImageIndex
        colNodes.Add(AddTreeNode_Result)
        ' Placeholders are left out so the log holds only real drives, folders and files.
        If SW IsNot Nothing AndAlso AddTreeNode_Result.Text <> "*" Then
            SW.WriteLine(AddTreeNode_Result.FullPath)
            SW.Flush()
        End If

        SetTreeNodeState(AddTreeNode_Result, eCheckBoxState)
        ' Keys are compared in the form GetCheckedPath returns. The drive's separator and the
        ' tree's ("\\" on Windows, "/\" under Mono) become one, with ShowComputer the root text
        ' plus separator is removed, and the tree's separator becomes the system's. For example,
        ' "我的電腦\C:\\Windows" becomes "C:\Windows", and "我的電腦\/\usr\lib" under Mono "/usr/lib".
        If HasSelectedFolder IsNot Nothing AndAlso _
            HasSelectedFolder.ContainsKey(IIf(ShowComputer, AddTreeNode_Result.FullPath.Replace(Path.DirectorySeparatorChar & Me.PathSeparator, Path.DirectorySeparatorChar).Replace(Me.Nodes(0).Text & Me.PathSeparator, "").Replace(Me.PathSeparator, Path.DirectorySeparatorChar).ToString, AddTreeNode_Result.FullPath.Replace(Path.DirectorySeparatorChar & Me.PathSeparator, Path.DirectorySeparatorChar).Replace(Me.PathSeparator, Path.DirectorySeparatorChar).ToString)) Then
            SetTreeNodeState(AddTreeNode_Result, eCheckBoxState.Checked)
        Else
            ' The state passed in survives when no key matches, or when HasSelectedFolder is
            ' Nothing.
            If HasSelectedFolder IsNot Nothing Then
                ' Each key plus a separator is searched for the node's converted path, e.g. key
                ' "C:\Data\A" gives "C:\Data\A\", which contains "C:\Data", so node C:\Data
                ' becomes Indeterminate. The first hit ends the search.
                For Each s As String In HasSelectedFolder.Keys
                    Dim ss As String = s & System.IO.Path.DirectorySeparatorChar
                    If ss.IndexOf(IIf(ShowComputer, AddTreeNode_Result.FullPath.Replace(Path.DirectorySeparatorChar & Me.PathSeparator, Path.DirectorySeparatorChar).Replace(Me.Nodes(0).Text & Me.PathSeparator, "").Replace(Me.PathSeparator, Path.DirectorySeparatorChar).ToString, AddTreeNode_Result.FullPath.Replace(Path.DirectorySeparatorChar & Me.PathSeparator, Path.DirectorySeparatorChar).Replace(Me.PathSeparator, Path.DirectorySeparatorChar).ToString)) <> -1 Then
                        SetTreeNodeState(AddTreeNode_Result, eCheckBoxState.Indeterminate)

                        Exit For
                    End If
                Next
            Else
                SetTreeNodeState(AddTreeNode_Result, eCheckBoxState)
            End If

        End If
        Return AddTreeNode_Result

    End Function

    Public Sub FillFolderTree()
        ' Chooses between a tree with a single root above the drives and one listing the drives at
        ' the top level.
        If Me.m_ShowComputer Then
            Me.FillFolderTreeWithMyComputer()
        Else
            Me.FillFolderTreeWithoutMyComputer()
        End If
    End Sub
    
    ''' <summary>
    ''' With no collection the tree is cleared and drives become top-level nodes; otherwise they go
    ''' under the given collection and the first top-level node is expanded.
    ''' </summary>
    Public Sub FillFolderTreeWithoutMyComputer(Optional ByRef tnCollection As TreeNodeCollection = Nothing)
        If tnCollection Is Nothing Then Me.Nodes.Clear()
        For Each sDrive As String In Directory.GetLogicalDrives
            ' Drive strings starting with "A" are skipped unless ShowFloppy is set.
            If Me._ShowFloppy = False AndAlso sDrive.StartsWith("A") = True Then Continue For
            ' Only drive types added to DriveType are listed; with DriveType empty nothing is
            ' added.
            If DriveType.ContainsKey(GetDriveType(sDrive)) = False Then Continue For
            Dim di As System.IO.DirectoryInfo = New DirectoryInfo(sDrive)
            ' Drives start Unchecked unless HasSelectedFolder says otherwise, and Fill runs at
            ' once so each drive shows its first level.
            Dim diNode As TreeNode = Me.AddTreeNode(IIf(tnCollection Is Nothing, Me.Nodes, tnCollection), sDrive, CType((Me.m_IconGroup * 4) + IconIndex.IMG_DRIVE, eCheckImageIndex), eCheckBoxState.Unchecked)
            Me.Fill(diNode)
        Next
        If tnCollection Is Nothing = False Then Me.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' Sets m_ShowComputer so GetCheckedPath and AddTreeNode strip the root text from paths. The
    ''' root starts Indeterminate when HasSelectedFolder has entries, since some folder below it
    ''' will be checked.
    ''' </summary>
    Public Sub FillFolderTreeWithMyComputer(Optional ByVal MyComputerString As String = "我的電腦")
        Me.Nodes.Clear()
        Me.m_ShowComputer = True
        Dim Computer As TreeNode
        If HasSelectedFolder Is Nothing OrElse HasSelectedFolder.Count = 0 Then
            Computer = Me.AddTreeNode(Me.Nodes, MyComputerString, CType((Me.m_IconGroup * 4) + IconIndex.IMG_COMPUTER, eCheckImageIndex), eCheckBoxState.Unchecked)
        Else
            Computer = Me.AddTreeNode(Me.Nodes, MyComputerString, CType((Me.m_IconGroup * 4) + IconIndex.IMG_COMPUTER, eCheckImageIndex), eCheckBoxState.Indeterminate)

        End If
        

        Me.FillFolderTreeWithoutMyComputer(Computer.Nodes)
    End Sub

    Public Sub Fill(ByVal dirNode As TreeNode)
        ' Each failing statement is skipped, so a folder that cannot be read adds fewer nodes
        ' instead of raising an error.
        On Error Resume Next  'handle the folder is protected. which will get an Exception.

        ' The path starts one character before the first ":", so the drive letter is kept and any
        ' root text is dropped. For example, "我的電腦\C:\\Windows" gives "C:\\Windows". Under Mono the
        ' volume separator is the root "/" itself: the path starts there, its "/\" made one and its
        ' "\" made "/".
        Dim sPath As String = dirNode.FullPath.Replace(Path.DirectorySeparatorChar & Me.PathSeparator, Path.DirectorySeparatorChar)
        Dim di As New DirectoryInfo(sPath.Substring(sPath.IndexOf(Path.VolumeSeparatorChar) - IIf(Path.VolumeSeparatorChar = Path.DirectorySeparatorChar, 0, 1)).Replace(Me.PathSeparator, Path.DirectorySeparatorChar))
        For Each dChild As DirectoryInfo In di.GetDirectories()
            ' These two system folders are never shown.
            If dChild.Name = "System Volume Information" Then Continue For
            If dChild.Name = "RECYCLER" Then Continue For
            ' A child is Checked only when its parent is Checked; an Indeterminate parent gives
            ' Unchecked children unless HasSelectedFolder marks them.
            Dim nodeDir As TreeNode = Me.AddTreeNode(dirNode.Nodes, dChild.Name, CType((Me.m_IconGroup * 4) + IconIndex.IMG_FOLDER, eCheckImageIndex), CType(IIf(Me.GetTreeNodeState(dirNode) = eCheckBoxState.Checked, eCheckBoxState.Checked, eCheckBoxState.Unchecked), eCheckBoxState))
            ' The placeholder makes the folder expandable without loading it; it is added only
            ' when the child has subfolders, or files when ShowFile is set.
            If (dChild.GetDirectories().Length > 0) OrElse (Me.m_ShowFile AndAlso dChild.GetFiles().Length > 0) Then
                Me.AddTreeNode(nodeDir.Nodes, "*", CType((Me.m_IconGroup * 4) + IconIndex.IMG_FOLDER, eCheckImageIndex), eCheckBoxState.Unchecked)
            End If
        Next
        ' Files come after folders, use the file icon and never get a placeholder.
        If Me.m_ShowFile Then
            For Each fi As FileInfo In di.GetFiles()
                Dim nodeDir As TreeNode = Me.AddTreeNode(dirNode.Nodes, fi.Name, CType((Me.m_IconGroup * 4) + IconIndex.IMG_FILE, eCheckImageIndex), CType(IIf(Me.GetTreeNodeState(dirNode) = eCheckBoxState.Checked, eCheckBoxState.Checked, eCheckBoxState.Unchecked), eCheckBoxState))
            Next
        End If

    End Sub


    ''' <summary>
    ''' Walks every top-level node and joins checked paths with SpliterChar, e.g. checked C:\A and
    ''' D:\ give "C:\A|D:\". Without IncludeCheckedSubDir a checked folder's descendants are not
    ''' listed, since the folder already covers them.
    ''' </summary>
    Public Function GetCheckedPath(Optional ByRef SpliterChar As String = "|", Optional ByRef IncludeCheckedSubDir As Boolean = False) As String
        Dim GetCheckedPath_Result As String
        Dim sb As New StringBuilder()
        For index As Integer = 0 To Me.Nodes.Count - 1
            AppendCheckedPaths(Me.Nodes(index), sb, SpliterChar, IncludeCheckedSubDir)
        Next
        ' Substring(1) drops the leading separator that AppendCheckedPaths puts before each path. When
        ' nothing is checked, the function returns Nothing.
        If sb.Length Then Return IIf(ShowComputer, sb.Replace(Path.DirectorySeparatorChar & Me.PathSeparator, Path.DirectorySeparatorChar).Replace(Me.Nodes(0).Text & Me.PathSeparator, "").Replace(Me.PathSeparator, Path.DirectorySeparatorChar).ToString.Substring(1), sb.Replace(Path.DirectorySeparatorChar & Me.PathSeparator, Path.DirectorySeparatorChar).Replace(Me.PathSeparator, Path.DirectorySeparatorChar).ToString.Substring(1))
        Return GetCheckedPath_Result
    End Function


    ''' <summary>
    ''' Checked appends the path, then stops unless IncludeCheckedSubDir is set; Indeterminate and
    ''' None descend to the children; Unchecked skips the whole subtree.
    ''' </summary>
    Private Sub AppendCheckedPaths(ByVal TN As TreeNode, ByRef sb As StringBuilder, Optional ByRef SpliterChar As String = "|", Optional ByRef IncludeCheckedSubDir As Boolean = False)
        Dim bState As eCheckBoxState = Me.GetTreeNodeState(TN)
        If bState = eCheckBoxState.Checked Then
            sb.Append(SpliterChar & TN.FullPath)
            If Not IncludeCheckedSubDir Then Exit Sub
            For cindex As Integer = 0 To TN.Nodes.Count - 1
                AppendCheckedPaths(TN.Nodes(cindex), sb, SpliterChar, IncludeCheckedSubDir)
            Next

        ElseIf bState = eCheckBoxState.Indeterminate OrElse bState = eCheckBoxState.None Then
            For cindex As Integer = 0 To TN.Nodes.Count - 1
                AppendCheckedPaths(TN.Nodes(cindex), sb, SpliterChar, IncludeCheckedSubDir)
            Next
        End If

    End Sub

End Class
