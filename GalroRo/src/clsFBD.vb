''' <summary>
''' The folder browser of MFilePath.SelectFolder, over WinForms' FolderBrowserDialog.
''' </summary>
Public Class clsFBD
    Implements IDisposable

    ''' <summary>
    ''' The numbers are Environment.SpecialFolder's, which MFilePath passes in.
    ''' </summary>
    Public Enum eRootFolder
        Desktop = Environment.SpecialFolder.Desktop
        MyComputer = Environment.SpecialFolder.MyComputer
    End Enum

    Public Enum eBrowseType
        Folders
    End Enum

    Private m_Dialog As New FolderBrowserDialog
    Public BrowseFor As eBrowseType = eBrowseType.Folders
    Public RootFolder As eRootFolder = eRootFolder.Desktop
    Public Message As String = ""
    Public ShowEditBox As Boolean
    Public UseNewUI As Boolean = True
    Public StartDir As String = ""
    ''' <summary>
    ''' "" when the dialog was cancelled.
    ''' </summary>
    Public SelectedPath As String = ""

    Public Function ShowDialog() As DialogResult
        m_Dialog.RootFolder = CType(RootFolder, Environment.SpecialFolder)
        m_Dialog.Description = Message
        m_Dialog.ShowNewFolderButton = UseNewUI
        m_Dialog.SelectedPath = StartDir
        ShowDialog = m_Dialog.ShowDialog()
        SelectedPath = IIf(ShowDialog = DialogResult.OK, m_Dialog.SelectedPath, "")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Dialog.Dispose()
    End Sub
End Class
