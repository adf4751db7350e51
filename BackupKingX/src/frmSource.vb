''' <summary>
''' Lets the user tick folders on remote, fixed and removable drives and returns them through the
''' shared g_SelectedFolder: OK stores the checked folders without their subfolders, and Cancel
''' stores an empty string. Load fills the tree, so a caller's preselection in
''' tvsource.HasSelectedFolder must be set before showing.
''' </summary>
Public Class frmSource

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmSource_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tvsource.AddEnumDriveType(MTriStateFolder.eDriveType.FixedDrive)
        tvsource.AddEnumDriveType(MTriStateFolder.eDriveType.Removable)
        tvsource.AddEnumDriveType(MTriStateFolder.eDriveType.Remote)
        tvsource.FillFolderTree()
    End Sub

    ''' <summary>
    ''' The checked folders go back to the caller through g_SelectedFolder, joined by "|".
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        g_SelectedFolder = tvsource.GetCheckedPath("|", False)
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        g_SelectedFolder = ""
        Me.Close()
    End Sub
End Class
