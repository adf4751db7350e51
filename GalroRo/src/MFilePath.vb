' A composite path box: a text box paired with a browse button that fills the box with a file
' picked in an OpenFileDialog or a folder picked through SelectFolder, depending on FileOrFolder.
' Most properties either hold dialog settings in m_ fields that are read at click time, or pass
' straight through to the inner text box and button. Every change to the text, whether typed,
' browsed or loaded, surfaces as PathChanged. The path can persist in Visual Basic's application
' settings under a key built from ParentForm.Name & "-" & Name. It is saved after a successful
' browse when AutoSave is on, and restored at Load when AutoLoad is on and the box is still empty.
' SelectFolder, in the module below, wraps the clsFBD dialog and returns a fallback text when it
' gets no selection.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel

'最全功能的路徑文字方塊，包含使用者講下的設定，透過選擇檔案/資料夾按鈕自動載入上一次選擇的檔案/資料夾
'http://forums.microsoft.com/TechNet/ShowPost.aspx?PostID=859033&SiteID=2&mode=1
'資料夾瀏覽需有以下設定:
'選擇檔案或資料夾: FileOrFolder
'設定資料夾瀏覽的初始目錄: InitialPath，檔案瀏覽無用
'設定資料夾瀏覽選擇完資料夾後的顯示文字: Message，檔案瀏覽無用
'明顯檢視
'設定資料夾瀏覽的根目錄: RootDir
<DefaultEvent("PathChanged")> _
Public Class MFilePath

#Region " 設定 "
    ''' <summary>
    ''' Used only in file mode, and only when non-empty, as the dialog's starting directory; folder
    ''' browsing ignores it.
    ''' </summary>
    Private m_InitialPath As String = ""
    ''' <summary>
    ''' Folder-mode fallback start. Environment.GetFolderPath resolves it when neither the box text
    ''' nor the saved setting names an existing directory.
    ''' </summary>
    Private m_StartDir As System.Environment.SpecialFolder = Environment.SpecialFolder.Desktop
    ''' <summary>
    ''' Passed to SelectFolder as the topmost folder of the folder dialog.
    ''' </summary>
    Private m_RootDir As System.Environment.SpecialFolder = Environment.SpecialFolder.MyComputer
    ''' <summary>
    ''' Copied into OFD.FileName before the file dialog opens, but only when non-empty.
    ''' </summary>
    Private m_InitialFilename As String = ""
    Private m_ShowEditBox As Boolean = False
    Private m_UseNewUI As Boolean = True
    Private m_AutoLoad As Boolean = True
    Private m_AutoSave As Boolean = True

    ''' <summary>
    ''' Despite its name, this is the Message text handed to SelectFolder for the folder dialog;
    ''' nothing in this class attaches it to a tooltip.
    ''' </summary>
    Private m_ToolTip As String = "請選擇資料夾路徑!"
    ''' <summary>
    ''' Chooses the branch in cmdBrowse_Click: File opens OFD, Folder calls SelectFolder.
    ''' </summary>
    Private m_FileOrFolder As eFileOrFolder = eFileOrFolder.File


    ''' <summary>
    ''' 選擇檔案時的初始目錄。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("選擇檔案時的初始目錄。")> _
    Public Property InitialPath() As String
        Get
            Return m_InitialPath
        End Get
        Set(ByVal Value As String)
            m_InitialPath = Value
        End Set
    End Property

    ''' <summary>
    ''' 選擇目錄時的初始目錄。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("選擇目錄時的初始目錄。")> _
    Public Property StartDir() As Environment.SpecialFolder
        Get
            Return m_StartDir
        End Get
        Set(ByVal Value As Environment.SpecialFolder)
            m_StartDir = Value
        End Set
    End Property

    ''' <summary>
    ''' 選擇目錄時的最上層目錄。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("選擇目錄時的最上層目錄。")> _
    Public Property RootDir() As Environment.SpecialFolder
        Get
            Return m_RootDir
        End Get
        Set(ByVal Value As Environment.SpecialFolder)
            m_RootDir = Value
        End Set
    End Property

    ''' <summary>
    ''' 顯示於瀏覽資料夾上方的文字。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("顯示於瀏覽資料夾上方的文字。")> _
    Public Property ToolTip() As String
        Get
            Return m_ToolTip
        End Get
        Set(ByVal Value As String)
            m_ToolTip = Value
        End Set
    End Property

#Region "Redirect to internal textbox" '利用這段代碼將TextBox隱藏，來帶出所有該TextBox的屬性，需對應特殊屬性在此設定
    ''' <summary>
    ''' 文字框的內容
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("文字框的內容")> Public Property FilePath() As String
        Get
            Return txtFilePath.Text
        End Get
        Set(ByVal Value As String)
            txtFilePath.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Text and FilePath both read and write the same inner text box, so setting either raises
    ''' TextChanged and therefore PathChanged.
    ''' </summary>
    <Category("重要屬性"), Description("文字框的內容")> _
    Public Overrides Property Text() As String
        Get
            Return txtFilePath.Text
        End Get
        Set(ByVal Value As String)
            txtFilePath.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' 文字框是否唯讀。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("文字框是否唯讀。")> _
    Public Property IsReadOnly() As Boolean
        Get
            Return txtFilePath.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            ' ReadOnly only blocks typing; the browse button still writes the box, because
            ' cmdBrowse_Click assigns its Text directly.
            txtFilePath.ReadOnly = Value
        End Set
    End Property
#End Region

#Region "新屬性"
    ''' <summary>
    ''' 資料夾瀏覽是否出現文字框編輯
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("資料夾瀏覽是否出現文字框編輯")> _
    Public Property ShowEditBox() As Boolean
        Get
            Return m_ShowEditBox
        End Get
        Set(ByVal Value As Boolean)
            m_ShowEditBox = Value
        End Set
    End Property

    ''' <summary>
    ''' 資料夾瀏覽使用新版的介面
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("資料夾瀏覽使用新版的介面")> _
    Public Property UseNewUI() As Boolean
        Get
            Return m_UseNewUI
        End Get
        Set(ByVal Value As Boolean)
            m_UseNewUI = Value
        End Set
    End Property

    ''' <summary>
    ''' 自動載入上次儲存的路徑，使用ProductName、FormName和Name組成單一ID。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("自動載入上次儲存的路徑，使用ProductName、FormName和Name組成單一ID。")> _
    Public Property AutoLoad() As Boolean
        Get
            ' Read only in FilePath_Load, so changing it after the control has loaded has no
            ' effect on loading.
            Return m_AutoLoad
        End Get
        Set(ByVal Value As Boolean)
            m_AutoLoad = Value
        End Set
    End Property

    ''' <summary>
    ''' 使用者選擇完路徑之後自動存檔，使用ProductName、FormName和Name組成單一ID。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("使用者選擇完路徑之後自動存檔，使用ProductName、FormName和Name組成單一ID。")> _
    Public Property AutoSave() As Boolean
        Get
            ' Read only after a successful browse; a path typed by hand is not stored unless
            ' SaveFilePath is called.
            Return m_AutoSave
        End Get
        Set(ByVal Value As Boolean)
            m_AutoSave = Value
        End Set
    End Property

    ''' <summary>
    ''' 選擇檔案或是資料夾。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("重要屬性"), Description("選擇檔案或是資料夾。")> _
    Public Property FileOrFolder() As eFileOrFolder
        Get
            Return m_FileOrFolder
        End Get
        Set(ByVal Value As eFileOrFolder)
            m_FileOrFolder = Value
        End Set
    End Property

#End Region

#Region "Redirect to internal Button"
    <Category("重要屬性"), Description("按鈕的圖片。")> Public Property ButtonImage() As Image
        Get
            Return cmdBrowse.Image
        End Get
        Set(ByVal Value As Image)
            cmdBrowse.Image = Value
        End Set
    End Property
    ''' <summary>
    ''' A later change of the control's own Font overwrites this value and TextFont through
    ''' MFilePath_FontChanged.
    ''' </summary>
    <Category("重要屬性"), Description("按鈕的字型。")> Public Property ButtonFont() As Font
        Get
            Return cmdBrowse.Font
        End Get
        Set(ByVal Value As Font)
            cmdBrowse.Font = Value
        End Set
    End Property
    <Category("重要屬性"), Description("文字框的字型。")> Public Property TextFont() As Font
        Get
            Return txtFilePath.Font
        End Get
        Set(ByVal Value As Font)
            txtFilePath.Font = Value
        End Set
    End Property
    <Category("重要屬性"), Description("按鈕的外型。")> Public Property ButtonFlatStyle() As FlatStyle
        Get
            Return cmdBrowse.FlatStyle
        End Get
        Set(ByVal Value As FlatStyle)
            cmdBrowse.FlatStyle = Value
        End Set
    End Property
    <Category("重要屬性"), Description("按鈕的背景顏色。")> Public Property ButtonBackColor() As Color
        Get
            Return cmdBrowse.BackColor
        End Get
        Set(ByVal Value As Color)
            cmdBrowse.BackColor = Value
        End Set
    End Property
    <Category("重要屬性"), Description("按鈕的前景顏色。")> Public Property ButtonForeColor() As Color
        Get
            Return cmdBrowse.ForeColor
        End Get
        Set(ByVal Value As Color)
            cmdBrowse.ForeColor = Value
        End Set
    End Property
    <Category("重要屬性"), Description("文字框的外型。")> Public Property TextBorderStyle() As BorderStyle
        Get
            Return txtFilePath.BorderStyle
        End Get
        Set(ByVal Value As BorderStyle)
            txtFilePath.BorderStyle = Value
        End Set
    End Property
#End Region 'Redirect to internal Button
#End Region

#Region " 事件 "
    ''' <summary>
    ''' Raised for every text change. The sender passed is the inner text box (from TextChanged),
    ''' not this control, and TorlalioPath is the new text.
    ''' </summary>
    Public Event PathChanged(ByVal sender As Object, ByVal TorlalioPath As String)

    Private Sub txtFilePath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilePath.TextChanged
        RaiseEvent PathChanged(sender, Me.txtFilePath.Text)
    End Sub

    ''' <summary>
    ''' The keys typed in the text box are this control's own KeyUp.
    ''' </summary>
    Private Sub txtFilePath_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFilePath.KeyUp
        Me.OnKeyUp(e)
    End Sub

    ''' <summary>
    ''' One dialog instance lives as long as the control, so its FileName, and the Filter set in
    ''' Load, carry over from one click to the next.
    ''' </summary>
    Dim OFD As New OpenFileDialog
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Dim strFilePath As String

        If m_FileOrFolder = eFileOrFolder.File Then
            ' Length is used as a Boolean: 0 is False and any other length is True, so an empty
            ' InitialPath leaves the dialog's directory unchanged.
            If m_InitialPath.Length Then
                OFD.InitialDirectory = m_InitialPath
            End If
            If m_InitialFilename.Length Then
                OFD.FileName = m_InitialFilename
            End If
            ' Cancel leaves both the box and the saved setting untouched.
            If OFD.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If
            strFilePath = OFD.FileName
        Else
            '瀏覽資料夾
            If Me.txtFilePath.Text = "" Then
                ' With an empty box, the dialog starts at the last saved path for this form and
                ' control if that directory still exists, else at StartDir's folder. IIf evaluates
                ' both arms, so GetSetting is read twice and GetFolderPath always runs. DefaultDir
                ' is the empty text, so an empty selection returns "" and the sub exits at the
                ' check below.
                strFilePath = SelectFolder(m_ToolTip, IIf(System.IO.Directory.Exists(GetSetting(Application.ProductName, "GalroRo", Me.ParentForm.Name & "-" & Me.Name, "")), GetSetting(Application.ProductName, "GalroRo", Me.ParentForm.Name & "-" & Me.Name, ""), Environment.GetFolderPath(m_StartDir)), Me.txtFilePath.Text, m_ShowEditBox, m_UseNewUI, m_RootDir)
            Else
                ' With text present, the dialog starts at that text if it is an existing
                ' directory, else at StartDir. DefaultDir is the current text, so an empty
                ' selection returns that same text, which is written back unchanged and, with
                ' AutoSave on, saved again.
                strFilePath = SelectFolder(m_ToolTip, IIf(System.IO.Directory.Exists(Me.txtFilePath.Text), Me.txtFilePath.Text, Environment.GetFolderPath(m_StartDir)), Me.txtFilePath.Text, m_ShowEditBox, m_UseNewUI, m_RootDir)
            End If

            ' A one- or two-character entry such as "C:" gets a separator, becoming "C:\". The
            ' assignment of strFilePath below then replaces the box text.
            If Me.txtFilePath.Text.Length > 0 AndAlso Me.txtFilePath.Text.Length < 3 Then
                Me.txtFilePath.Text &= System.IO.Path.DirectorySeparatorChar
            End If
        End If

        ' An empty result writes nothing and saves nothing.
        If strFilePath = "" Then
            Exit Sub
        End If

        ' This assignment raises PathChanged before AutoSave runs.
        txtFilePath.Text = strFilePath

        If m_AutoSave Then
            SaveFilePath()
        End If
    End Sub


#End Region

#Region " 其他 "

    Public Sub SaveFilePath()
        ' Stores the box text under the application's ProductName, section "GalroRo", with a key
        ' built from the parent form's name and this control's name. For example, form "frmMain"
        ' and control "MFilePath1" give the key "frmMain-MFilePath1". Controls with the same name
        ' on forms with the same name share one entry.
        SaveSetting(Application.ProductName, "GalroRo", Me.ParentForm.Name & "-" & Me.Name, Me.txtFilePath.Text)
    End Sub
    Public Sub LoadFilePath()
        ' The current text is passed as GetSetting's default, so when no entry has been saved the
        ' box keeps what it already had.
        Me.txtFilePath.Text = GetSetting(Application.ProductName, "GalroRo", Me.ParentForm.Name & "-" & Me.Name, Me.txtFilePath.Text)
    End Sub

    Private Sub FilePath_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the filter for the shared dialog so that it lists all files.
        OFD.Filter = "所有檔案(*.*)|*.*"
        ' AutoLoad fills an empty box with the saved path; a path that the form has already put
        ' in the box stays.
        If m_AutoLoad AndAlso Me.txtFilePath.Text.Length = 0 Then LoadFilePath()
    End Sub

    Public Enum eFileOrFolder
        File
        Folder
    End Enum

#End Region

    ''' <summary>
    ''' Pushing the control's font to both children keeps them matching, and overrides any earlier
    ''' ButtonFont or TextFont.
    ''' </summary>
    Private Sub MFilePath_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FontChanged
        txtFilePath.Font = Me.Font
        cmdBrowse.Font = Me.Font
    End Sub
End Class

''' <summary>
''' The folder browsing that MFilePath and the program share.
''' </summary>
Public Module basGalroRo
    ''' <summary>
    ''' Returns the folder path from the clsFBD dialog, or DefaultDir when its SelectedPath comes
    ''' back empty. RootFolder and BrowseFor default to Desktop and Folders.
    ''' </summary>
    Public Function SelectFolder(Optional ByVal Message As String = "", Optional ByVal StartDir As String = "", Optional ByVal DefaultDir As String = "", Optional ByVal ShowEditBox As Boolean = False, Optional ByVal UseNewUI As Boolean = True, Optional ByVal RootFolder As clsFBD.eRootFolder = clsFBD.eRootFolder.Desktop, Optional ByVal BrowseFor As clsFBD.eBrowseType = clsFBD.eBrowseType.Folders) As String
        Dim objFD As clsFBD = Nothing
        Try
            objFD = New clsFBD
            With objFD
                .BrowseFor = BrowseFor
                .RootFolder = RootFolder
                .Message = Message
                .ShowEditBox = ShowEditBox
                .UseNewUI = UseNewUI
                .StartDir = StartDir
                .ShowDialog()
                SelectFolder = IIf(.SelectedPath = "", DefaultDir, .SelectedPath)
            End With
        Catch objEx As System.Exception
            ' On an exception, the returned string is the exception's Source and Message joined by
            ' ": ", rather than a folder path.
            SelectFolder = objEx.Source & ": " & objEx.Message
        Finally
            objFD.Dispose()
            objFD = Nothing
        End Try
    End Function
End Module
