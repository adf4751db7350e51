' Sets up the main window and holds its shared settings. The constructor builds the controls,
' fills the page and button lists, and then wires the buttons. The public g_ fields hold backup,
' registry and log settings that other code can read and change. Setting pValue stores an integer
' and repaints the progress picture box.
Imports YuanFeiXPControls
Imports Raccoom.Windows.Forms
Imports System.Math
Imports GalroRo.RS485
Imports System.Management
Imports System.Drawing.Drawing2D
Imports BackupKingX.clsREG
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Pages and buttons are added in the same order, so a page and its button share an index
        ' in PageArray and ButtonArray.
        PageArray.Add(Me.pLanguage)
        PageArray.Add(Me.pMailBackup)
        PageArray.Add(Me.pDefault)

        ButtonArray.Add(Me.cmdLanguage)
        ButtonArray.Add(Me.cmdMailBackup)
        ButtonArray.Add(Me.cmdDefault)

        ' Runs after InitializeComponent and after both lists are filled, so every control it
        ' reaches already exists.
        Me.AddButtonEvent(Me)
    End Sub

    Public WithEvents SysIcon As clsSysTrayIcon

    Public Property pValue() As Object
        Get
            Return _pValue
        End Get
        Set(ByVal Value As Object)
            ' CInt rounds half to even, so 2.5 is stored as 2. A value that cannot be converted
            ' throws before the repaint.
            _pValue = CInt(Value)
            picProgress.Invalidate()
        End Set
    End Property

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose. MyBase.Dispose runs in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    Private ocxCollection As New Hashtable
    Public Record As New clsRecord("BackupKingX.frmMain", Me)
    Private WM_ButtonDetect As Integer = 1123
    Private aListViewItem As New ArrayList
    Private PageArray As New ArrayList
    Private ButtonArray As New ArrayList
    Public ViewTypeIsRadio As Boolean = True
    Public DataStorUI As Boolean = True

#Region "一般参数"
    ''' <summary>
    ''' The initial values here are the defaults until other code assigns new ones.
    ''' </summary>
    Public g_ActionType As cBackupItem.eActionType = cBackupItem.eActionType.Backup
    Public g_Source As String
    Public g_Copies As Integer = 2
    Public g_Destination As String = "D:\"
    Public g_Enable As Boolean = True
    Public g_Filters As String
    Public g_Hidden As Boolean = True
    Public g_IncludeSub As Boolean = True
    Public g_KeepPath As Boolean = True
    Public g_MaxFileLen As Long = 10240
    Public g_OverWrite As Boolean = True
    Public g_StartBackup As Boolean = False
    Public g_DynamicSource As Boolean = False
    Public g_DynamicDestination As Boolean = False

    Public g_BackupItemFolder As String = ""
    Public g_RegFolder As String = ""
    Public g_RegDestination As String = ""

    Public g_LogFolder As String = ""
    Public g_LogMaxLength As Long = 65535
    Public g_AutoRun As Boolean = True
    Public g_GenLog As Boolean = True
    Public g_CopyBufferSize As Integer = 4096
    Public g_RegStartBackup As Boolean = False
    Public g_RegEnable As Boolean = True
    Public g_RegOverWrite As Boolean = True
    Public g_RegDeadline As Integer = 14
#End Region

    Private pBar_Bar_LineColor As Color
End Class
