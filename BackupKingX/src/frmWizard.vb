' Defines a wizard form that works on the cBackupItem handed to its constructor. The wizard's
' steps are six panels, each paired with a button. The constructor stores the item, builds the
' designer controls, then fills two lists in matching order: one with the step panels and one with
' their buttons. Only after that does it call LoadConfig and then AddButtonEvent, so both calls
' see the item and the complete lists.
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form


#Region " Windows 窗体设计器生成的代码 "

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents cmdSource As System.Windows.Forms.Button
    Friend WithEvents cbActionType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents pName As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pSource As System.Windows.Forms.Panel
    Friend WithEvents pExecute As System.Windows.Forms.Panel
    Friend WithEvents pDestination As System.Windows.Forms.Panel
    Friend WithEvents pActionType As System.Windows.Forms.Panel
    Friend WithEvents pSchedule As System.Windows.Forms.Panel
    Friend WithEvents llExecute As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdName As System.Windows.Forms.Button
    Friend WithEvents cmdSelectSource As System.Windows.Forms.Button
    Friend WithEvents cmdDestination As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmdActionType As System.Windows.Forms.Button
    Friend WithEvents cbFreqWeek As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSchedule As System.Windows.Forms.Button
    Public WithEvents txtHour As System.Windows.Forms.TextBox
    Friend WithEvents cmdExecute As System.Windows.Forms.Button
    Public WithEvents txtMinute As System.Windows.Forms.TextBox
    Public WithEvents cmdTimeAdd As System.Windows.Forms.Button
    Public WithEvents cmdTimeOut As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents lstDate As System.Windows.Forms.CheckedListBox
    Public WithEvents lstTime As System.Windows.Forms.ListBox
    Friend WithEvents txtDestination As GalroRo.MFilePath
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label

    ''' <summary>
    ''' Set from the constructor argument before InitializeComponent, so it is already available
    ''' during the rest of setup.
    ''' </summary>
    Friend BackupItem As cBackupItem
    Dim HasAdded As Boolean = False

    ''' <summary>
    ''' VB runs the field initializers right after MyBase.New(), so PageArray and ButtonArray exist
    ''' before they are filled below.
    ''' </summary>
    Sub New(ByVal bi As cBackupItem)
        MyBase.New()

        BackupItem = bi

        '此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

        PageArray.Add(pName)
        ' Pages are appended in wizard order, so pName ends at index 0 and pExecute at index 5.
        PageArray.Add(pSource)
        PageArray.Add(pDestination)
        PageArray.Add(pActionType)
        PageArray.Add(pSchedule)
        PageArray.Add(pExecute)
        ' Buttons go in the same order as the pages, so index i pairs a button with its page; for
        ' example, cmdSchedule and pSchedule both sit at index 4.
        ButtonArray.Add(cmdName)
        ButtonArray.Add(cmdSource)
        ButtonArray.Add(cmdDestination)
        ButtonArray.Add(cmdActionType)
        ButtonArray.Add(cmdSchedule)
        ButtonArray.Add(cmdExecute)

        ' Runs only after BackupItem is set and both lists hold all six entries.
        LoadConfig()

        AddButtonEvent()

    End Sub

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, and only if a container was
        ' created.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' ArrayList is untyped, so entries come back as Object and must be cast to Panel or Button.
    ''' </summary>
    Dim PageArray As New ArrayList
    Dim ButtonArray As New ArrayList
    ''' <summary>
    ''' Starts as Nothing until some code assigns it.
    ''' </summary>
    Dim NowPage As Panel
End Class
