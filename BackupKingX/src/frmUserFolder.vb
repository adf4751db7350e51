' Lets the user view and change the per-user shell folder paths stored under the current user's
' User Shell Folders registry key. Load reads each folder name's raw value into an editable table,
' the combo box picks a name and the text box shows its path, and a typed path is kept only if
' that directory exists. OK writes every non-empty path back to the registry, Cancel closes
' without writing, and Default replaces paths with the built-in defaults where one exists.
Imports System.IO
Imports Microsoft.Win32
Partial Public Class frmUserFolder

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Folder name to default path; an empty string means the name has no default, and Default
    ''' leaves that entry as it is.
    ''' </summary>
    Private DefaultUserFolder As New Hashtable
    ''' <summary>
    ''' Folder name to the path being edited, filled on Load and written back on OK.
    ''' </summary>
    Private RegistryName As New Hashtable

    Private Sub frmUserFolder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tempRegistryName As String

        ' Must run first, because the loop below walks DefaultUserFolder's keys; running it a
        ' second time would throw on duplicate keys.
        SetDefaultUserFolder()
        Dim rkRegistryKey As RegistryKey
        rkRegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders")

        ' Hashtable order is not insertion order, so the combo box lists names in hash order.
        For Each tempRegistryName In DefaultUserFolder.Keys
            cbUserFolder.Items.Add(tempRegistryName)
            ' The "" default keeps ToString from failing on a missing value, and raw reading keeps
            ' %USERPROFILE% unexpanded.
            RegistryName.Add(tempRegistryName, rkRegistryKey.GetValue(tempRegistryName, "", RegistryValueOptions.DoNotExpandEnvironmentNames).ToString)
        Next
        rkRegistryKey.Close()

        ' Raises SelectedIndexChanged, which fills the text box for the first name.
        cbUserFolder.SelectedIndex = 0
    End Sub

    Private Sub SetDefaultUserFolder()
        DefaultUserFolder.Add("AppData", "%USERPROFILE%\Application Data")
        DefaultUserFolder.Add("Desktop", "")
        DefaultUserFolder.Add("Favorites", "")
        DefaultUserFolder.Add("Programs", "")
        DefaultUserFolder.Add("Recent", "%USERPROFILE%\Recent")
        DefaultUserFolder.Add("SendTo", "")
        DefaultUserFolder.Add("Start Menu", "")
        DefaultUserFolder.Add("Startup", "")
        DefaultUserFolder.Add("Personal", "")
        DefaultUserFolder.Add("Templates", "%USERPROFILE%\Templates")
        DefaultUserFolder.Add("My Pictures", "")
        DefaultUserFolder.Add("Local Settings", "%USERPROFILE%\Local Settings")
        DefaultUserFolder.Add("Local AppData", "%USERPROFILE%\Local Settings\Application Data")
        DefaultUserFolder.Add("Cache", "")
        DefaultUserFolder.Add("Cookies", "%USERPROFILE%\Cookies")
        DefaultUserFolder.Add("History", "%USERPROFILE%\Local Settings\History")
        DefaultUserFolder.Add("Fonts", "")
        DefaultUserFolder.Add("My Music", "")
        DefaultUserFolder.Add("My Video", "")
        DefaultUserFolder.Add("CD Burning", "")
    End Sub

    Private Sub cbUserFolder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUserFolder.SelectedIndexChanged
        txtUserFolder.Text = RegistryName.Item(cbUserFolder.SelectedItem.ToString).ToString
    End Sub

    Private Sub txtUserFolder_PathChanged(ByVal sender As System.Object, ByVal MotoPath As System.String) Handles txtUserFolder.PathChanged
        If Directory.Exists(txtUserFolder.Text) Then
            RegistryName.Item(cbUserFolder.SelectedItem.ToString) = txtUserFolder.Text
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim rkRegistryKey As RegistryKey
        Dim tempRegistryName As String
        rkRegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders")
        For Each tempRegistryName In RegistryName.Keys
            ' Every name that has a path is written back, changed or not.
            If RegistryName.Item(tempRegistryName).ToString <> "" Then
                ' ExpandString lets Windows expand variables such as %USERPROFILE% when the path
                ' is read.
                rkRegistryKey.SetValue(tempRegistryName, RegistryName.Item(tempRegistryName).ToString, RegistryValueKind.ExpandString)
            End If
        Next
        rkRegistryKey.Close()
        Me.Close()
    End Sub

    Private Sub cmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault.Click
        Try
            Dim tempRegistryName As String
            ' Enumerating a copy of the keys, because assigning Item on the live Hashtable during
            ' its own enumeration throws.
            For Each tempRegistryName In New ArrayList(RegistryName.Keys)
                If DefaultUserFolder.Item(tempRegistryName).ToString <> "" Then
                    RegistryName.Item(tempRegistryName) = DefaultUserFolder.Item(tempRegistryName).ToString
                End If
            Next
        Catch ex As Exception
            ShowCritical("Error occurs : " & ex.Message, "")
        End Try
    End Sub
End Class
