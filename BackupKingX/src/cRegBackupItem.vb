' Describes one registry backup job: its schedule, retention and display settings, saving and
' loading itself as XML, and exporting one registry key to a .reg file with regedit. The shared
' and instance serialize methods run the same XmlSerializer round trip; fields marked XmlIgnore
' (the log box, the menu item and the shared list) are left out of the XML. BackupNow takes its
' destination folder from g_frmMain, so that form must exist before it is called. With OverWrite
' on, BackupNow replaces one file with a fixed name; otherwise it adds a file dated today and
' first deletes dated files older than Deadline days.
Imports System.IO
Imports Microsoft.Win32
Public Class cRegBackupItem
    Implements ICloneable

#Region "自定义枚举"
    Public Enum eRtbLogColor
        AlertColor
        ErrorColor
        MsgColor
        TextColor
    End Enum
#End Region

#Region "基本信息 "

    Public AlertColor As Color = Color.Green
    Public ErrorColor As Color = Color.Red
    Public MsgColor As Color = Color.Purple
    Public TextColor As Color = Color.Black
    Public CreateTime As String
    Public FreqWeek As Integer = 0
    Public FreqWeekCount As Integer
    Public OverWrite As Boolean = True
    Public Schedule As String = "7|20:00"
    Public StartBackup As Boolean = False

#End Region

#Region " 自定义属性 "

    Public HasChanged As Boolean

    Public Enable As Boolean = True
    Private _Name As String = ""
    Public Key As String = ""

    ''' <summary>
    ''' Retention in days, used only on the dated-file path of BackupNow: a file is deleted when its
    ''' age in whole days is greater than this.
    ''' </summary>
    Public Deadline As Integer = 14
    Public IsBackuping As Boolean

    Public IsRegNewItem As Boolean = True
#End Region

#Region " 实例 "
    '不要ToCollection, clone就行, 
    <Xml.Serialization.XmlIgnoreAttribute()> _
    Public Shared RegBackupCollecion As New System.Collections.ArrayList

#End Region

#Region "Public variables"
    <Xml.Serialization.XmlIgnoreAttribute()> _
    Public rtbLog As RichTextBox

    <Xml.Serialization.XmlIgnoreAttribute()> _
    Public mnuMe As MenuItem
#End Region

#Region " 初始化包含一般命令, 属性设置的函数 "

    ''' <summary>
    ''' XmlSerializer needs this public parameterless constructor to build instances. Such items
    ''' have no log box until rtbLog is set.
    ''' </summary>
    Public Sub New()
        CreateTime = Now.ToString
    End Sub

    Public Sub New(ByVal rtb As RichTextBox)

        rtbLog = rtb
        CreateTime = Now.ToString
    End Sub
#End Region

#Region " Properties "

    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value

            If Not mnuMe Is Nothing Then
                ' Keeps the menu text up to and including its first "." and appends the new name,
                ' so "2.Old" becomes "2.New". With no ".", IndexOf gives -1, Substring(0, 0) is
                ' empty, and the text becomes just the name.
                mnuMe.Text = mnuMe.Text.Substring(0, mnuMe.Text.IndexOf(".") + 1) & _Name
            End If
        End Set
    End Property

#End Region

#Region " Functions "

    '克隆自己, 免去一个个赋值的过程
    Public Function Clone() As Object Implements System.ICloneable.Clone
        '使用系统Object提供的MemberwiseClone方法进行复制
        Return Me.MemberwiseClone
    End Function

    ''' <summary>
    ''' 反编码, 动态加载保存过的序列化文件
    ''' </summary>
    ''' <param name="Filename"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function DeSerializeItem(ByVal Filename As String) As cRegBackupItem

        ' The file is opened outside the Try, so a missing or locked file throws to the caller.
        ' Only a failure while deserializing returns Nothing.
        Dim fs As New FileStream( _
           Filename, FileMode.Open)

        Try
            Dim ser As New Xml.Serialization.XmlSerializer( _
               GetType(cRegBackupItem))
            DeSerializeItem = CType( _
               ser.Deserialize(fs), cRegBackupItem)
            fs.Close()
        Catch ex As Exception
            DeSerializeItem = Nothing
        Finally
            ' Also closes the stream on the error path. On success it repeats the Close from the
            ' Try, which has no further effect.
            If Not fs Is Nothing Then fs.Close()
        End Try

    End Function

    ''' <summary>
    ''' 编码, 把对象保存入xml文件中
    ''' </summary>
    ''' <param name="Item"></param>
    ''' <param name="Filename"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SerializeItem(ByVal Item As cRegBackupItem, Optional ByVal Filename As String = "") As Boolean
        Try
            Dim fs As FileStream
            ' An empty name falls back to "<Name>.xml", resolved against the current working
            ' directory.
            If Filename.Length = 0 Then
                Filename = Item.Name & ".xml"
            End If
            Dim_ser:
            Dim ser As New Xml.Serialization.XmlSerializer( _
               GetType(cRegBackupItem))

            '打开文件以便写入序列化数据
            fs = New FileStream( _
               Filename, FileMode.Create)

            '序列化对象,并将结果写入文件
            Try
                ser.Serialize(fs, Item)
            Finally
                fs.Close()
            End Try

        Catch ex As Exception
            ' Any exception, including a null Item or an unwritable path, is reported as False
            ' instead of being thrown. FileMode.Create truncates an existing file.
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' 把自身对象的属性序列化(反编码)还原
    ''' </summary>
    ''' <param name="Filename"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeSerializeMe(ByVal Filename As String) As cRegBackupItem

        ' Returns a new instance and leaves Me unchanged. Errors from opening or reading the file
        ' reach the caller.
        Dim ser As New Xml.Serialization.XmlSerializer( _
           GetType(cRegBackupItem))

        Dim fs As New FileStream( _
           Filename, FileMode.Open)

        Dim Item As cRegBackupItem
        Try
            Item = CType(ser.Deserialize(fs), cRegBackupItem)
        Finally
            fs.Close()
        End Try

        Return Item
    End Function

    ''' <summary>
    ''' 系列化(编码)自身项目设置到文件中
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SerializeMe(Optional ByVal Filename As String = "") As Boolean
        Try
            Dim fs As FileStream
            If Filename.Length = 0 Then
                Filename = Me.Name & ".xml"
            End If
            Dim_ser:
            Dim ser As New Xml.Serialization.XmlSerializer( _
               GetType(cRegBackupItem))

            '打开文件以便写入序列化数据
            fs = New FileStream( _
               Filename, FileMode.Create)

            '序列化对象,并将结果写入文件
            Try
                ser.Serialize(fs, Me)
            Finally
                fs.Close()
            End Try

        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Builds the same file name that SerializeMe uses by default, placed under mPath.
    ''' </summary>
    Public Function GetSerializePath(ByVal mPath As String) As String
        Return System.IO.Path.Combine(mPath, _Name & ".xml")
    End Function

    ''' <summary>
    ''' True only means regedit was started. Process.Start does not wait, so the export may still be
    ''' running or may fail later.
    ''' </summary>
    Public Function BackupNow() As Boolean
        Try

            '创建目录, 避免InvalidPathException
            If Not System.IO.Directory.Exists(g_frmMain.g_RegDestination) Then
                System.IO.Directory.CreateDirectory(g_frmMain.g_RegDestination)
            End If

            '全量更新方式
            Dim regFilename As String = System.IO.Path.Combine(g_frmMain.g_RegDestination, Me._Name) & ".reg"
            If Me.OverWrite OrElse Not System.IO.File.Exists(regFilename) Then
                cBackupItem.PrintTortbLog("Start Backup Registry[" & _Name & "] at " & Now & ".", cBackupItem.eRtbLogColor.MsgColor, rtbLog)
                ' "regedit /e file key" exports the key. The quotes keep paths and key names that
                ' contain spaces together.
                Process.Start("regedit.exe", "/e """ & regFilename & """ """ & Key & """")
            Else
                '增量备份的同时, 删除超出Deadline的备份文件
                '例如: HKLM20090101.reg
                Dim dirInfo As New System.IO.DirectoryInfo(g_frmMain.g_RegDestination)
                For Each fInfo As System.IO.FileInfo In dirInfo.GetFiles("*.reg")
                    ' Matches only "<Name>" followed by 8 digits and ".reg". For Name "HKLM",
                    ' "HKLM20090101.reg" has length 4 + 12 = 16.
                    If fInfo.Name.StartsWith(_Name) AndAlso fInfo.Name.Length = _Name.Length + 12 AndAlso IsNumeric(fInfo.Name.Substring(_Name.Length, 8)) Then
                        ' The length check makes these the same 8 characters that were tested just
                        ' before ".reg".
                        Dim sDate As String = fInfo.Name.Substring(fInfo.Name.Length - 12, 8)
                        ' A digit string that is not a real date, such as "20091399", throws here.
                        ' The outer Catch then returns False before today's export starts.
                        Dim fDate As New Date(CInt(sDate.Substring(0, 4)), CInt(sDate.Substring(4, 2)), CInt(sDate.Substring(6)))
                        Dim DateBak As Date = fDate
                        fDate = Now()
                        ' Days counts only whole days. With Deadline 14, a file 20 days old gives
                        ' 20 and is deleted; one 14 days and some hours old gives 14 and is kept.
                        Dim periodSpan As TimeSpan = fDate.Subtract(DateBak)
                        '删除超过Deadline天数的备份
                        If periodSpan.Days > Me.Deadline Then fInfo.Delete()
                    End If
                Next
                ' Names today's file in the same pattern the pruning loop matches, so later runs
                ' can age it out.
                regFilename = System.IO.Path.Combine(g_frmMain.g_RegDestination, Me._Name) & Now.ToString("yyyyMMdd") & ".reg"
                cBackupItem.PrintTortbLog("Start Backup Registry[" & _Name & "] at " & Now & ".", cBackupItem.eRtbLogColor.MsgColor, rtbLog)
                Process.Start("regedit.exe", "/e """ & regFilename & """ """ & Key & """")
            End If

            Return True
        Catch ex As Exception : Return False
        End Try
    End Function
#End Region

End Class
