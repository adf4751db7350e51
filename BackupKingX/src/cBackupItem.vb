' Defines one backup job that is saved to XML, fired by its own schedule timer and run by a shared
' manager loop. Each item's System.Threading.Timer calls TimerItem about once a minute; on a
' schedule match it sets _IWantToBackup, and BackupManage, looping over BackupCollecion, clears
' that flag and calls BackupNow on its own thread. BackupNow resolves moved drive letters, checks
' the paths, resets status and dispatches on ActionType to the backup, restore, synchronize or
' auto-adjust routine. Each routine fills FileCollection with source-to-target FileInfo pairs, and
' StartCopyFile copies them, writes the log and updates LastTime, NextTime and the time estimate.
' Restore, synchronize and auto-adjust rewrite _Source, _Destination or KeepPath for the run and
' put them back at the end, while the worker loops poll _PauseAction and _StopAction between
' steps.
Imports System.IO
Imports System.Xml.Serialization
Imports System.Text.RegularExpressions

Partial Public Class cBackupItem
    Implements ICloneable
#Region "API&逾時備份資料"
    ''' <summary>
    ''' Chooses which of the shared colors PrintTortbLog gives to the text it appends.
    ''' </summary>
    Public Enum eRtbLogColor
        AlertColor = 0
        ErrorColor = 1
        MsgColor = 2
        TextColor = 3
    End Enum
    ''' <summary>
    ''' Image indices that the state properties assign to lviMe so the list row shows whether the
    ''' item is idle, running, paused or stopped.
    ''' </summary>
    Public Enum eLvImageIndex
        Normal = 0
        Backuping = 1
        PauseBack = 2
        StopBack = 2 'Last time forget to change ......
    End Enum

    ''' <summary>
    ''' Selects the routine BackupNow runs; its name, not its number, is what the ActionType setter
    ''' writes into the list column.
    ''' </summary>
    Public Enum eActionType
        Backup = 0
        Restore = 1
        Synchronize = 2
        AutoAdjust = 3
    End Enum
    Private Const NotifyBigFileLength As Long = &H6400000
    ''' <summary>
    ''' Gate shared by all items: TimerItem and BackupManage do nothing until it is set to True, so
    ''' items being loaded cannot start a run halfway through loading.
    ''' </summary>
    Public Shared AllHaveLoadedOver As Boolean = False
    Private Declare Function GetForegroundWindow Lib "user32" Alias "GetForegroundWindow" () As IntPtr
    ''' <summary>
    ''' Used only by GetDriveID, to read the volume serial number of a drive root.
    ''' </summary>
    Private Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Long, ByVal lpMaximumComponentLength As Integer, ByVal lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer
#Region "Id相關資料 [ 10.10.2005 ]"
    ''' <summary>
    ''' Taken from the persisted counter in New; serialized, so a loaded item gets back its saved
    ''' value after the constructor has run.
    ''' </summary>
    Public Id As Integer
    ''' <summary>
    ''' In-memory copy of the counter; the lasting value lives in the Visual Basic settings store
    ''' under "BackupItem\NowId", which New reads and writes.
    ''' </summary>
    <XmlIgnoreAttribute()> Public Shared NowId As Integer
    ''' <summary>
    ''' One-shot switch: when True, BackupNow runs a restore and afterwards puts ActionType back to
    ''' ExecuteRestoreCommandTemporarilyOldActionType and clears this flag, so the item's usual
    ''' action is kept.
    ''' </summary>
    <XmlIgnoreAttribute()> Public ExecuteRestoreCommandTemporarily As Boolean
    <XmlIgnoreAttribute()> Public ExecuteRestoreCommandTemporarilyOldActionType As eActionType
    ''' <summary>
    ''' Returns the volume serial number for a root such as "E:\". BackupNow compares it with
    ''' SourceVolume or DestinationVolume to find the letter a removable volume is mounted at now.
    ''' The volume and file-system name buffers are filled but not read.
    ''' </summary>
    Public Shared Function GetDriveID(ByVal driveChar As String) As Long
        Dim serialNumber As Long
        Dim l1, l2 As Integer
        Dim volname As String = New String(Chr(0), 255)
        Dim FSName As String = New String(Chr(0), 255)

        Dim result As Integer = GetVolumeInformation(driveChar, volname, 256, serialNumber, l1, l2, FSName, 256)
        Return serialNumber
    End Function
    ''' <summary>
    ''' Builds the shared CPU counter on first use, then gives this item the next persisted Id.
    ''' XmlSerializer also calls this constructor when loading, so every load moves the counter
    ''' forward even though the loaded Id then replaces the one given here.
    ''' </summary>
    Public Sub New()
        If pcCPU Is Nothing Then
            pcCPU = New PerformanceCounter
            pcCPU.CategoryName = "Processor"
            pcCPU.CounterName = "% Processor Time"
            pcCPU.InstanceName = "_Total"
        End If
        ' GetSetting returns a string, converted to Integer on assignment; with "5" stored, this
        ' item gets Id 5 and 6 is saved for the next item.
        NowId = GetSetting(Application.ProductName, "BackupItem", "NowId", "0")
        Id = NowId
        NowId += 1
        SaveSetting(Application.ProductName, "BackupItem", "NowId", NowId)
    End Sub

    ''' <summary>
    ''' Same as New, and also binds the box that PrintTortbLog writes this item's run log into.
    ''' </summary>
    Public Sub New(ByVal txt As RichTextBox)
        Me.New()
        rtbLog = txt
    End Sub
#End Region

#Region "一般資料 [ 05.05.2005 ]"
    'Property是一起的，必須同一個屬性用get/set定義的，不然不同屬性間不能只利用其中之一的Get/Set，何謂不同屬性間不能，即使用不同階層的同一個屬性(實際上存在兩份資料)
    Dim _ActionType As eActionType
    Dim _Destination As String
    Dim _Enable As Boolean = True
    ''' <summary>
    ''' Placeholder shown until a time is known; CalculateNextTime also returns it when it cannot
    ''' compute a time.
    ''' </summary>
    Dim _LastTime As String = "######"
    Dim _Name As String = ""
    Dim _NextTime As String = "######"
    Dim _Source As String = ""
    Dim _PauseAction As Boolean
    Dim _StopAction As Boolean
    Dim _IWantToBackup As Boolean
    Dim _IsBackuping As Boolean
    <XmlIgnoreAttribute()> Public ContinueBackup As Boolean
    <XmlIgnoreAttribute()> Public EstimationTimeString As String
    ''' <summary>
    ''' Set per source folder in BackupWithBackup, always ending in a separator; when KeepPath is
    ''' off, GetNeedBackupFile and CreateDetinationFolder cut it from full paths to get the part
    ''' below the source.
    ''' </summary>
    Dim OriginalSource As String
    ''' <summary>
    ''' Counts subfolders visited during a scan; reset at the start of backup and synchronize and
    ''' reported in the log header and tooltip.
    ''' </summary>
    Dim DirectoryCount As Long
    ''' <summary>
    ''' Split from FormatAllow and FormatDeny before every scan; CheckFileIsValid reads these
    ''' arrays, so they must be set before any scan or single-file check runs.
    ''' </summary>
    Dim AllowPattern() As String
    Dim DenyPattern() As String
    ''' <summary>
    ''' Length each log builder reached last run, used as the starting capacity of the next run's
    ''' builder.
    ''' </summary>
    Dim LogStringLength As Integer = 128
    Dim LogTitleLength As Integer = 128
    <XmlIgnoreAttribute()> Public BackupInterval As String
    ''' <summary>
    ''' Seconds spent in pause loops; StartCopyFile subtracts them from the elapsed time it stores
    ''' as the estimate basis.
    ''' </summary>
    <XmlIgnoreAttribute()> Dim PauseSecond As Integer 'For 計算備份時間的變數
    ''' <summary>
    ''' Maps the FileInfo to copy from (key) to the FileInfo to copy to (value). FileInfo does not
    ''' override equality, so keys are matched by object, not by path.
    ''' </summary>
    <XmlIgnoreAttribute()> Public FileCollection As Hashtable
    <XmlIgnoreAttribute()> Private LogString, LogTitle As Text.StringBuilder 'For 紀錄紀錄
    ''' <summary>
    ''' Full folder paths used as keys; a source folder or subfolder whose path is a key is skipped
    ''' by every scan.
    ''' </summary>
    <XmlIgnoreAttribute()> Public DenyFolder As Hashtable
    ''' <summary>
    ''' Bytes queued in the current run; it feeds the time estimate and the logged KB total, and
    ''' goes back to 1 when IsBackuping is cleared.
    ''' </summary>
    <XmlIgnoreAttribute()> Public SourceSize As Long
    <XmlIgnoreAttribute()> Public GatherFileLen As Long
    <XmlIgnoreAttribute()> Dim StartBackupTime As Date
    <XmlIgnoreAttribute()> Public ActionSuccessCount As Long
    <XmlIgnoreAttribute()> Public ActionFailCount As Long
#End Region
#Region "直接存取資料 [ 05.05.2005 ]"
    'FileInfo
    Public CreateTime As String = ""
    Public Copies As Byte
    ''' <summary>
    ''' Ticks the last run took, pauses excluded, kept as text; with EstimationBackupSize it gives a
    ''' ticks-per-byte rate for the next run's estimate.
    ''' </summary>
    Public EstimationBackupTicks As String = ""
    Public EstimationBackupSize As Long

    'BackupInfo
    'Foler = Source,Destination
    Public FormatAllow As String = ""
    Public FormatDeny As String = ""
    ''' <summary>
    ''' Compared with eFreqWeek.FQOnce in TimerItem; for any other value, a scheduled run happens
    ''' only when the count of matched cycles, divided down, is a multiple of FreqWeek + 1.
    ''' CalculateNextTime also adds FreqWeek extra weeks in some cases.
    ''' </summary>
    Public FreqWeek As Integer = 0
    ''' <summary>
    ''' Counts schedule matches for FreqWeek; it is serialized, so the skip cycle continues across
    ''' restarts.
    ''' </summary>
    Public FreqWeekCount As Integer
    Public Hidden As Boolean = True
    Public IncludeSub As Boolean = True
    Public KeepPath As Boolean = True
    ''' <summary>
    ''' Largest file size in bytes that is still copied; 0 means no limit.
    ''' </summary>
    Public MaxFileLenToDeny As Long
    Public OverWrite As Boolean = True
    Public AutoAdjustFile As String = ""
    Public AutoAdjustFileReserveOldCopy As Boolean = True
    ''' <summary>
    ''' Pipe-separated schedule. The first field is compared with eScheduleType.STDaily; in daily
    ''' mode the fields after it are "HH:mm" times, otherwise the text is day/time pairs where day +
    ''' 1 equals Weekday(Now), so 0 is Sunday.
    ''' </summary>
    Public Schedule As String = "7|20:00"
    Public StartBackup As Boolean
#End Region
    ''' <summary>
    ''' TimerItem ignores the item while this is True, so a newly created item never starts on its
    ''' own.
    ''' </summary>
    Public IsNewItem As Boolean = True
    ''' <summary>
    ''' Starting capacity of FileCollection; after a scan it is set to the number of files queued,
    ''' so the next run starts near the right size.
    ''' </summary>
    Public SourceFileBuffer As Integer = 100
#End Region

#Region "控制項用資料控制 [ 05.05.2005 ]"
    ''' <summary>
    ''' Box the run log is written into; may be Nothing, in which case PrintTortbLog writes nothing.
    ''' </summary>
    <XmlIgnoreAttribute()> Public rtbLog As RichTextBox
    ''' <summary>
    ''' Created lazily by BackupEnable or BackupDisable; its callback is TimerItem.
    ''' </summary>
    <XmlIgnoreAttribute()> Public tmrSchedule As System.Threading.Timer '加註釋 [04-26-07 15:27]
    ''' <summary>
    ''' Row that shows this item; every property setter below updates it only when it is not
    ''' Nothing.
    ''' </summary>
    <XmlIgnoreAttribute()> Public lviMe As ListViewItem '加註釋 [04-26-07 15:27]
    <XmlIgnoreAttribute()> Public Shared BackupManageThread As Threading.Thread '加註釋 [04-26-07 15:29]
    <XmlIgnoreAttribute()> Public Shared pcCPU As PerformanceCounter '加註釋 [04-26-07 15:29]
    <XmlIgnoreAttribute()> Public ProcessingFilename As String '加註釋 [04-26-07 15:29]
    ''基本資料
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value
            If lviMe IsNot Nothing Then lviMe.Text = _Name
        End Set
    End Property
    ''' <summary>
    ''' One or more paths separated by "|", each a folder or a single file.
    ''' </summary>
    Public Property Source() As String
        Get
            Return _Source
        End Get
        Set(ByVal Value As String)
            _Source = Value
            ' The column index comes from the main form's column header, so the row layout follows
            ' that form's columns.
            If lviMe IsNot Nothing Then OnUIThread(Sub() lviMe.SubItems.Item(g_frmMain.chSource.Index).Text = _Source)
        End Set
    End Property
    Public Property LastTime() As String
        Get
            Return _LastTime
        End Get
        Set(ByVal Value As String)
            _LastTime = Value
            If lviMe IsNot Nothing Then OnUIThread(Sub() lviMe.SubItems.Item(g_frmMain.chLastTime.Index).Text = _LastTime)
        End Set
    End Property
    Public Property NextTime() As String
        Get
            Return _NextTime
        End Get
        Set(ByVal Value As String)
            _NextTime = Value
            If lviMe IsNot Nothing Then OnUIThread(Sub() lviMe.SubItems.Item(g_frmMain.chNextTime.Index).Text = _NextTime)
        End Set
    End Property
    ''' <summary>
    ''' The setter writes the enum member's name, for example "Synchronize", into the action column.
    ''' </summary>
    Public Property ActionType() As eActionType
        Get
            Return _ActionType
        End Get
        Set(ByVal Value As eActionType)
            _ActionType = Value
            If lviMe IsNot Nothing Then OnUIThread(Sub() lviMe.SubItems.Item(g_frmMain.chActionType.Index).Text = System.Enum.GetName(GetType(eActionType), _ActionType))
        End Set
    End Property
    Public Property Destination() As String
        Get
            Return _Destination
        End Get
        Set(ByVal Value As String)
            _Destination = Value
            If lviMe IsNot Nothing Then OnUIThread(Sub() lviMe.SubItems(g_frmMain.chDestination.Index).Text = _Destination)
        End Set
    End Property

    ''' <summary>
    ''' With KeepPath, each source keeps its path below the drive root inside the destination:
    ''' Source "C:\Docs|D:\Pics" with Destination "F:\Bak" gives "F:\Bak\Docs|F:\Bak\Pics". Every
    ''' source must be at least three characters long, since the first three (the drive root) are
    ''' cut off. Without KeepPath the destination is returned unchanged.
    ''' </summary>
    Public ReadOnly Property ReallyDestination() As String
        Get
            If Not KeepPath Then Return _Destination
            Dim sb As New System.Text.StringBuilder
            For Each source As String In _Source.Split(CChar("|"))
                sb.Append("|" & IO.Path.Combine(_Destination, source.Substring(3)))
            Next
            ' Drops the "|" put before the first entry.
            Return sb.ToString.Substring(1)
        End Get
    End Property
    ''' <summary>
    ''' Turning the item on starts its schedule timer and turning it off stops it. XmlSerializer
    ''' sets this property while loading, so each loaded item's timer is started during the load,
    ''' which is why TimerItem waits for AllHaveLoadedOver.
    ''' </summary>
    Public Property Enable() As Boolean
        Get
            Return _Enable
        End Get
        Set(ByVal Value As Boolean)
            _Enable = Value
            If _Enable Then
                BackupEnable()
            Else
                BackupDisable()
            End If
        End Set
    End Property
    ''' <summary>
    ''' BackupManage reads and clears the backing field directly, so only callers that go through
    ''' this property change the row image.
    ''' </summary>
    <XmlIgnoreAttribute()> Public Property IWantToBackup() As Boolean
        Get
            Return _IWantToBackup
        End Get
        Set(ByVal Value As Boolean)
            _IWantToBackup = Value
            If _IWantToBackup AndAlso lviMe IsNot Nothing Then
                lviMe.ImageIndex = eLvImageIndex.Backuping
            ElseIf lviMe IsNot Nothing Then
                lviMe.ImageIndex = eLvImageIndex.Normal
            End If
        End Set
    End Property
    ''' <summary>
    ''' Going idle also clears ProcessingFilename and sets SourceSize back to 1, but only when the
    ''' item has a row, because the method leaves early otherwise.
    ''' </summary>
    <XmlIgnoreAttribute()> Public Property IsBackuping() As Boolean
        Get
            Return _IsBackuping
        End Get
        Set(ByVal Value As Boolean)
            _IsBackuping = Value
            If lviMe Is Nothing Then Exit Property
            If _IsBackuping Then
                OnUIThread(Sub() lviMe.ImageIndex = eLvImageIndex.Backuping)
            Else
                ProcessingFilename = ""
                SourceSize = 1
                OnUIThread(Sub() lviMe.ImageIndex = eLvImageIndex.Normal)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The image follows the order pause, then running, then idle; the worker loops poll
    ''' _PauseAction and sleep in one-second steps while it is set.
    ''' </summary>
    <XmlIgnoreAttribute()> Public Property PauseAction() As Boolean
        Get
            Return _PauseAction
        End Get
        Set(ByVal Value As Boolean)
            _PauseAction = Value
            If lviMe Is Nothing Then Exit Property
            If _PauseAction Then
                lviMe.ImageIndex = eLvImageIndex.PauseBack
            ElseIf IsBackuping Then
                lviMe.ImageIndex = eLvImageIndex.Backuping
            Else
                lviMe.ImageIndex = eLvImageIndex.Normal
            End If
        End Set
    End Property
    ''' <summary>
    ''' The worker loops check _StopAction between files and folders; a set flag ends the scan or
    ''' the copy at the next check.
    ''' </summary>
    <XmlIgnoreAttribute()> Public Property StopAction() As Boolean
        Get
            Return _StopAction
        End Get
        Set(ByVal Value As Boolean)
            _StopAction = Value
            If lviMe Is Nothing Then Exit Property
            If _StopAction Then
                lviMe.ImageIndex = eLvImageIndex.StopBack
            ElseIf IsBackuping Then
                lviMe.ImageIndex = eLvImageIndex.Backuping
            Else
                lviMe.ImageIndex = eLvImageIndex.Normal
            End If
        End Set
    End Property
    Public HasChanged As Boolean
    ''' <summary>
    ''' Volume serial numbers compared with GetDriveID in BackupNow when DynamicDestination or
    ''' DynamicSource is True, so that a drive that changed letter is still found.
    ''' </summary>
    Public DestinationVolume As Long
    Public SourceVolume As Long
    Public DynamicDestination As Boolean
    Public DynamicSource As Boolean
    ''' <summary>
    ''' MemberwiseClone is a shallow copy: the clone shares reference fields such as lviMe, rtbLog,
    ''' tmrSchedule and FileCollection with this item.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Debug.WriteLine("In BackupItem.Clone")
        Return MemberwiseClone()
    End Function
#End Region

#Region "時間控制 [ 05.05.2005 ]"
    '向前項目已備份，根據BackupItem的Schedule計算下個備份時間
    Public ShutdownWhenComplete As Boolean
    ''' <summary>
    ''' Starts the timer at once and then every 55 seconds. Because the period is under a minute,
    ''' each clock minute gets at least one tick, which TimerItem needs for its "HH:mm" match; some
    ''' minutes get two.
    ''' </summary>
    Public Sub BackupEnable()
        If tmrSchedule Is Nothing Then tmrSchedule = New System.Threading.Timer(New Threading.TimerCallback(AddressOf TimerItem), Nothing, Threading.Timeout.Infinite, Threading.Timeout.Infinite) ''初始化
        tmrSchedule.Change(0, 55 * 1000)
        _Enable = True
    End Sub
    ''' <summary>
    ''' Stops the timer without disposing of it, so BackupEnable can restart the same one.
    ''' </summary>
    Public Sub BackupDisable()
        If tmrSchedule Is Nothing Then tmrSchedule = New System.Threading.Timer(New Threading.TimerCallback(AddressOf TimerItem), Nothing, Threading.Timeout.Infinite, Threading.Timeout.Infinite)
        tmrSchedule.Change(Threading.Timeout.Infinite, Threading.Timeout.Infinite)
        _Enable = False
    End Sub
    '檢查IsBackuping==False後，計算Boolean值決定
    Public Sub TimerItem(ByVal state As Object)
        If AllHaveLoadedOver = False Then Exit Sub
        If Not IsBackuping Then
            If IsNewItem Then Exit Sub
            Dim ItemSchedule() As String = Schedule.Split(CChar("|"))
            Dim i As Byte
            Dim accessBakWeek As Boolean
            Dim CanBack As Boolean
            Dim Day As Short
            Dim Fre As Integer
            ' Daily mode: a tick matches when any listed time equals the current "HH:mm".
            If CDbl(ItemSchedule(0)) = eScheduleType.STDaily Then
                For i = 1 To ItemSchedule.Length - 1 Step 2
                    '同星期幾...時間
                    If ItemSchedule(i) = Now.ToString("HH:mm") Then
                        accessBakWeek = True : Exit For
                    End If
                Next
                If accessBakWeek Then
                    FreqWeekCount += 1
                    If FreqWeek = eFreqWeek.FQOnce Then
                        CanBack = True
                    Else
                        ' The divisor is the field count halved times 7; for "7|20:00" that is 7.
                        ' With FreqWeek 1, matches 1 to 6 give Fre 0 and run, 7 to 13 give Fre 1
                        ' and are skipped, and 14 to 20 run again.
                        Day = CShort(ItemSchedule.Length / 2 * 7)
                        Fre = FreqWeekCount \ Day
                        If Fre Mod (Me.FreqWeek + 1) = 0 Then
                            CanBack = True
                        End If
                    End If
                End If
            Else
                ' Weekly mode: a pair matches when its day + 1 equals today's Weekday and its time
                ' equals now; "1|09:00|3|09:00" matches Monday and Wednesday at 09:00.
                For i = 0 To ItemSchedule.Length - 1 Step 2
                    If CDbl(ItemSchedule(i)) + 1 = Weekday(Now) AndAlso _
                        ItemSchedule(i + 1) = Now.ToString("HH:mm") Then
                        accessBakWeek = True : Exit For
                    End If
                Next
                FreqWeekCount += 1
                If FreqWeek = eFreqWeek.FQOnce Then
                    CanBack = True
                Else
                    ' The divisor here is the number of day/time pairs, so FreqWeekCount is
                    ' grouped per pair rather than per day.
                    Day = CShort(ItemSchedule.Length / 2)
                    Fre = FreqWeekCount \ Day
                    If Fre Mod (Me.FreqWeek + 1) = 0 Then
                        CanBack = True
                    End If
                End If
            End If
            ' Both the schedule match and the frequency rule must hold; the field is set directly,
            ' so the row image does not change until BackupNow sets IsBackuping.
            If Not (CanBack AndAlso accessBakWeek) Then Exit Sub
            Me._IWantToBackup = True
        End If
    End Sub
    '計算下次備份時間
    Public Function CalculateNextTime() As String
        Dim ItemSchedule() As String = Schedule.Split(CChar("|"))
        Dim BackTimeStr As String = "######"
        ''計算下次備份時間
        If CDbl(ItemSchedule(0)) = eScheduleType.STDaily Then
            Try
                Dim i As Object
                For i = 1 To ItemSchedule.Length - 1 Step 2
                    ' Both sides are parsed as times on the same day, so a positive minute
                    ' difference means the listed time is still ahead today; a time equal to the
                    ' current minute counts as passed.
                    If DateDiff(DateInterval.Minute, CDate(Now.ToString("HH:mm")), CDate(ItemSchedule(i))) > 0 Then
                        BackTimeStr = Now.ToString.Substring(0, Now.ToString.IndexOf(" ") + 1) & ItemSchedule(i)
                        GoTo TimeFinded
                    End If
                Next
                Dim tempStr As String
                ' Only on a Friday are FreqWeek extra weeks added to the next daily time.
                If Weekday(Now) = FirstDayOfWeek.Friday Then
                    ' The Date is turned into its default string so its date part can be cut off
                    ' and joined to the first listed time, which is used for any following day.
                    tempStr = Now.AddDays(1 + FreqWeek * 7)
                Else
                    tempStr = Now.AddDays(1)
                End If
                BackTimeStr = tempStr.Substring(0, tempStr.IndexOf(" ") + 1) & ItemSchedule(1)
            Catch ex As Exception
                ShowCritical("計算下次備份時間1發生錯誤：" & ex.Message, "")
            End Try
        Else
            Try
                ' Weekday counts Sunday as 1, so NowWeekDay runs from 1 to 7.
                Dim NowWeekDay As Short = Weekday(Now)
                Dim i As Object
                For i = 0 To ItemSchedule.Length - 1 Step 2
                    ' Only pairs on today or a later day this week are tried. On a Wednesday (4)
                    ' with "1|09:00|5|20:00", the Monday pair is skipped and the Friday pair gives
                    ' today plus 2 days at 20:00.
                    If CDbl(ItemSchedule(i)) + 1 >= NowWeekDay Then
                        Dim Tempstr As String = Now.AddDays(CDbl(ItemSchedule(i)) + 1 - NowWeekDay)
                        Dim TempTime As Object = Tempstr.Substring(0, Tempstr.IndexOf(" ") + 1) & ItemSchedule(i + 1)
                        If DateDiff(DateInterval.Minute, Now, CDate(TempTime)) > 0 Then
                            BackTimeStr = CStr(TempTime)
                            GoTo TimeFinded
                        End If
                    End If
                Next
                ' Nothing left this week, so the first pair's day next week is used, plus FreqWeek
                ' extra weeks; from Wednesday with "1|09:00" that is 1 + 1 + 7 - 4 = 5 days ahead,
                ' Monday, at 09:00.
                BackTimeStr = Now.AddDays(CDbl(ItemSchedule(0)) + 1 + 7 - NowWeekDay + FreqWeek * 7)
                BackTimeStr = BackTimeStr.Substring(0, BackTimeStr.IndexOf(" ") + 1) & ItemSchedule(1)
            Catch ex As Exception
                ShowCritical("計算下次備份時間2發生錯誤：" & ex.Message, "")
            End Try
        End If
TimeFinded:
        Return BackTimeStr
    End Function
#End Region

#Region "序列化 [ 05.05.2005 ]"
    ''' <summary>
    ''' Loads one item from XML; it returns Nothing when the file is missing or cannot be read. On a
    ''' read failure the user is asked, and on Yes the stream is closed first, because the file
    ''' cannot be deleted while it is open. Loading runs New, so it moves the Id counter forward.
    ''' </summary>
    Public Shared Function DeSerializeItem(ByVal Filename As String) As cBackupItem
        If File.Exists(Filename) Then
            Dim fsIn As FileStream
            Try
                fsIn = New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.Read)
                Dim ItemReader As New Xml.Serialization.XmlSerializer(GetType(cBackupItem))
                Return CType(ItemReader.Deserialize(fsIn), cBackupItem)
            Catch ex As Exception
                DeSerializeItem = Nothing
                If MsgBox(MyResources.GetString("ResStr038") & Path.GetFileNameWithoutExtension(Filename) & MyResources.GetString("ResStr039"), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If fsIn IsNot Nothing Then fsIn.Close() : fsIn = Nothing
                    File.Delete(Filename)
                End If
            Finally
                If fsIn IsNot Nothing Then fsIn.Close()
            End Try
        End If
    End Function
    ''' <summary>
    ''' Writes the public read/write properties and public fields not marked XmlIgnore; ReadOnly
    ''' properties and private fields are not saved. Without a file name, Name plus ".xml" is used,
    ''' relative to the current directory. FileMode.Create replaces any existing file.
    ''' </summary>
    Public Shared Function SerializeItem(ByVal Item As cBackupItem, Optional ByVal Filename As String = "") As Boolean
        Dim fsOut As FileStream
        Try
            If Filename.Length = 0 Then Filename = Item.Name & ".xml"
            Dim ItemWriter As XmlSerializer = New XmlSerializer(GetType(cBackupItem))
            fsOut = New FileStream(Filename, FileMode.Create)
            ItemWriter.Serialize(fsOut, Item)
        Catch ex As Exception
            ShowCritical(MyResources.GetString("ResStr040") & Item.Name & "]! " & ex.Message, "")
            Return False
        Finally
            If fsOut IsNot Nothing Then fsOut.Close()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Reads a new item from the file and returns it; Me itself is not changed. It behaves like
    ''' DeSerializeItem otherwise.
    ''' </summary>
    Public Function DeSerializeMe(ByVal Filename As String) As cBackupItem
        If File.Exists(Filename) Then
            Dim fsIn As New FileStream(Filename, FileMode.Open)
            Try
                Dim ItemReader As New Xml.Serialization.XmlSerializer(GetType(cBackupItem))
                Dim Item As cBackupItem = CType(ItemReader.Deserialize(fsIn), cBackupItem)
                fsIn.Close()
                Return Item
            Catch ex As Exception
                DeSerializeMe = Nothing
                If MsgBox(MyResources.GetString("ResStr038") & Path.GetFileNameWithoutExtension(Filename) & MyResources.GetString("ResStr039"), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If fsIn IsNot Nothing Then fsIn.Close() : fsIn = Nothing
                    File.Delete(Filename)
                End If
            Finally
                If fsIn IsNot Nothing Then fsIn.Close()
            End Try
        End If
    End Function
    ''' <summary>
    ''' Same as SerializeItem, but for this item.
    ''' </summary>
    Public Function SerializeMe(Optional ByVal Filename As String = "") As Boolean
        Dim fsOut As FileStream
        Try
            If Filename.Length = 0 Then Filename = Me.Name & ".xml"
            Dim ItemWriter As New XmlSerializer(GetType(cBackupItem))
            fsOut = New FileStream(Filename, FileMode.Create)
            ItemWriter.Serialize(fsOut, Me)
        Catch ex As Exception
            ShowCritical(MyResources.GetString("ResStr040") & _Name & "]! " & ex.Message, "")
            Return False
        Finally
            If fsOut IsNot Nothing Then fsOut.Close()
        End Try
        Return True
    End Function
#End Region

#Region "檢驗資料 [ 10.17.2005 ]"
    Public Shared Sub StartBackupManage()
    End Sub
    ''' <summary>
    ''' Runs the requested items one after another on this thread, so two items never run at once
    ''' through this loop. It waits one second after a pass that started a run and three seconds
    ''' otherwise. An exception ends the current pass quietly, such as the collection changing while
    ''' it is being walked.
    ''' </summary>
    Public Shared Sub BackupManage()
        '有下列需求要處理
        '1.因時間控制的Sub Timerltem選擇是否要開始執行備份，開始執行備份時設定_IWantoBackup
        '2.更新時間事由開始BackupNow執行備份時更新
        '3所有要顯示在畫面上的東西計算出來，再給主程式更新現在狀況
        '4.BackupNow執行時檢查是否可執行，然後執行備份
        '總結：不停的搜尋所有BackupItem _IWantToBackup == True時開始執行備份，每次開始迴圈需要數秒更新畫面
        While ProgramExit = False
            Dim SleepTimer As Integer = 3000
            Try
                Dim item As cBackupItem
                For Each item In BackupCollecion
                    If item._IWantToBackup AndAlso AllHaveLoadedOver Then
                        SleepTimer = 1000
                        ' The flag is cleared before the run, so a request set by the timer during
                        ' the run is kept for a later pass.
                        item._IWantToBackup = False
                        item.BackupNow()
                    End If
                Next
            Catch ex As Exception
            End Try
            ' The loop also ends once the main form is gone, even if ProgramExit is still False.
            If g_frmMain Is Nothing Then Exit While '表示離開程式
            System.Threading.Thread.Sleep(SleepTimer)
        End While
    End Sub
    ''' <summary>
    ''' Uses the same file name rule as SerializeItem's default, inside the given folder.
    ''' </summary>
    Public Function GetSerializePath(ByVal DirPath As String) As String
        Return IO.Path.Combine(DirPath, _Name & ".xml")
    End Function
    ''' <summary>
    ''' Every "|" entry must be an existing folder or file; an empty entry, such as one left by a
    ''' trailing "|", fails the whole check.
    ''' </summary>
    Public Shared Function CheckIsValidSource(ByVal p As String) As Boolean
        For Each source As String In p.Split(CChar("|"))
            If source.Length = 0 OrElse (Not Directory.Exists(source) AndAlso Not File.Exists(source)) Then Return False
        Next
        Return True
    End Function
#End Region

#Region "開始備份 [ 05.05.2005 ]"
    <XmlIgnoreAttribute()> Friend Shared BackupQueue As New Queue
    ''' <summary>
    ''' List scanned by BackupManage; only items in it can be started by their schedule.
    ''' </summary>
    <XmlIgnoreAttribute()> Public Shared BackupCollecion As New ArrayList
    ''' <summary>
    ''' Overload with one Object argument so the method fits a delegate that passes a state object;
    ''' the argument is ignored.
    ''' </summary>
    Friend Sub BackupNow(ByVal O As Object)
        BackupNow()
    End Sub
    ''' <summary>
    ''' Entry point for one run; it returns at once if this item is already running. Every path,
    ''' including early jumps and errors, passes through Finally, which resets the running state and
    ''' the tray and status displays.
    ''' </summary>
    Friend Sub BackupNow()
        '''1.檢查Destination，如果是Dynamic，則檢查Destination的Dest&Serial
        '''2.檢查Source，如果是Dynamic，則檢查Source的Dest&Serial
        '''3.檢查Destination，如果不存在檢查根目錄
        '''4.檢查Source，如果不存在檢查根目錄
        '''5.根據ActionType分配正確的備份實現函數
        '''6.根據Thread與否分配調用函數
        If _IsBackuping Then Exit Sub
        ' Resources are looked up with the current UI culture, so this thread takes the culture
        ' stored in the "Config\Culture" setting, "en-US" when unset.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(GetSetting(Application.ProductName, "Config", "Culture", "en-US"))
        Try
            Try
                If DynamicSource Then
                    For Each Dst As String In Directory.GetLogicalDrives
                        ' "A:\" is never probed. On a serial match the path's drive, in each of
                        ' its sources, becomes the new one. For example, "E:\Data|E:\Edit" becomes
                        ' "F:\Data|F:\Edit" when the volume now mounts at F:.
                        If Dst <> "A" & Path.VolumeSeparatorChar & Path.DirectorySeparatorChar AndAlso GetDriveID(Dst) = SourceVolume Then
                            ' The value goes through the Source property, not the field, so the
                            ' list column also shows the new drive.
                            Source = _Source.Replace(_Source.Substring(0, 1) & Path.VolumeSeparatorChar, Dst.Substring(0, 1) & Path.VolumeSeparatorChar)
                            GoTo TempDone1
                        End If
                    Next
                    ' No mounted volume has the saved serial, so the run is abandoned; the jump
                    ' skips the dispatch but Finally still runs.
                    ShowCritical(MyResources.GetString("ResStr026"), "")
                    GoTo TempDone4
                End If
TempDone1:
                If DynamicDestination Then
                    For Each Dst As String In Directory.GetLogicalDrives
                        If Dst <> "A" & Path.VolumeSeparatorChar & Path.DirectorySeparatorChar AndAlso GetDriveID(Dst) = DestinationVolume Then
                            Destination = _Destination.Replace(_Destination.Substring(0, 1) & Path.VolumeSeparatorChar, Dst.Substring(0, 1) & Path.VolumeSeparatorChar)
                            GoTo TempDone2
                        End If
                    Next
                    ShowCritical(MyResources.GetString("ResStr025"), "")
                    GoTo TempDone4
                End If

TempDone2:
                ' Only the drive of the text's first two characters is checked, so with several
                ' sources only the first entry's drive is confirmed here.
                If Not Directory.Exists(_Destination.Substring(0, 2)) Then
                    ShowCritical(MyResources.GetString("ResStr025"), "")
                    GoTo TempDone4
                End If

                If Not Directory.Exists(_Source.Substring(0, 2)) Then
                    ShowCritical(MyResources.GetString("ResStr026"), "")
                    GoTo TempDone4
                End If

            Catch ex As Exception
                MsgBox("Source Or Destination Error: " & ex.Message)
                GoTo TempDone4
            End Try

            ' A restore writes into the source, so that side may not exist yet and is not
            ' required.
            If Not Me.ActionType = eActionType.Restore AndAlso Not CheckIsValidSource(_Source) Then '必須檢驗來源存在
                ShowCritical(MyResources.GetString("ResStr027"), "")
                PrintTortbLog(Environment.NewLine & MyResources.GetString("ResStr027") & "--[" & _Source & "]", eRtbLogColor.AlertColor, rtbLog)
                Exit Sub
            End If

            '設定基本屬性
            Me.ActionSuccessCount = 0
            Me.ActionFailCount = 0
            ' Set through the property so the row image changes; pause and stop are cleared on the
            ' fields, leaving the image as running.
            Me.IsBackuping = True
            Me._StopAction = False
            Me._PauseAction = False
            ' This method runs on the manager thread, so form controls are only touched through
            ' OnUIThread.
            OnUIThread(Sub()
                           g_frmMain.sbpAction.Text = "[" & _Name & MyResources.GetString("ResStr001")
                           If Me.rtbLog IsNot Nothing Then Me.rtbLog.Clear()
                           If Me.lviMe IsNot Nothing Then lviMe.SubItems(g_frmMain.chProgressBar.Index).Text = "0%"
                           g_frmMain.pValue = 0
                           g_frmProgress.pbProgress.Value = 0
                           g_frmProgress.SetMyTip(MyResources.GetString("ResStr002"))
                       End Sub)
            Select Case Me.ActionType
                Case eActionType.Backup
                    BackupWithBackup()
                Case eActionType.Restore
                    BackupWithRestore()
                    If ExecuteRestoreCommandTemporarily Then
                        Me.ActionType = ExecuteRestoreCommandTemporarilyOldActionType
                        ExecuteRestoreCommandTemporarily = False
                    End If
                Case eActionType.Synchronize
                    BackupWithSynchronize()
                Case eActionType.AutoAdjust
                    BackupWithAutoAdjust()
            End Select
' Target of the jumps taken when a drive or path cannot be resolved.
TempDone4:
            '以上錯誤導致無法備份時
        Catch ex As Exception
            If ex Is Nothing Then
                ShowCritical(MyResources.GetString("ResStr023"), "")
                If rtbLog IsNot Nothing Then
                    PrintTortbLog(Environment.NewLine & MyResources.GetString("ResStr003"), eRtbLogColor.ErrorColor, rtbLog)
                End If
                If g_frmMain.SysIcon IsNot Nothing Then
                    g_frmMain.SysIcon.ShowBalloon(MyResources.GetString("ResStr005"), clsSysTrayIcon.eIconType.NIIF_ERROR, ex.Message, 5000)
                End If
            Else
                ShowCritical(MyResources.GetString("ResStr024") & ex.Message, "")
                If rtbLog IsNot Nothing Then
                    PrintTortbLog(Environment.NewLine & MyResources.GetString("ResStr004") & ex.Message & Environment.NewLine & MyResources.GetString("ResStr003"), eRtbLogColor.ErrorColor, rtbLog)
                End If
                If g_frmMain.SysIcon IsNot Nothing Then
                    g_frmMain.SysIcon.ShowBalloon(MyResources.GetString("ResStr005") & ex.Message, clsSysTrayIcon.eIconType.NIIF_ERROR, ex.Message, 5000)
                End If
            End If
        Finally
            '不論成功或失敗都要還原狀態
            If g_frmMain.SysIcon IsNot Nothing Then g_frmMain.SysIcon.UpdateTooltip(MyResources.GetString("ResStr006"))
            With g_frmMain
                If g_frmMain.SysIcon IsNot Nothing Then .SysIcon.UpdateIcon(.Icon)
            End With
            ' The end-of-run balloon is shown only on OS version 5.1, saying whether the run was
            ' stopped or finished.
            If Environment.OSVersion.Version.Major = 5 AndAlso Environment.OSVersion.Version.Minor = 1 AndAlso g_frmMain.SysIcon IsNot Nothing Then
                g_frmMain.SysIcon.ShowBalloon("BackupKingX", clsSysTrayIcon.eIconType.NIIF_INFO, IIf(_StopAction, MyResources.GetString("ResStr041"), MyResources.GetString("ResStr017")), 10000)
            End If
            ' Drops the FileInfo pairs so they are not held until the next run.
            If Me.FileCollection IsNot Nothing Then Me.FileCollection.Clear()
            ' Through the property, going idle also resets SourceSize and ProcessingFilename and
            ' sets the idle image.
            Me.IsBackuping = False
            Me._StopAction = False
            Me._PauseAction = False
            OnUIThread(Sub()
                           g_frmMain.sbpAction.Text = "[" & _Name & MyResources.GetString("ResStr007")
                           g_frmProgress.Visible = False
                       End Sub)
        End Try
    End Sub
    ''' <summary>
    ''' One-way copy from each source to _Destination. It scans to fill FileCollection and
    ''' SourceSize, builds the log header and time estimate, then calls StartCopyFile. Restore and
    ''' auto-adjust reuse it after swapping the paths.
    ''' </summary>
    Private Sub BackupWithBackup()
        ' The total starts at 1, not 0, so it is never zero; the logged KB total and the estimate
        ' include this extra byte.
        Me.SourceSize = 1 'Must do it .
        '需要設定的屬性
        '	_PauseAction,_StopAction
        '	Enable,LogString,LogTitle,Lastitme,NextTime,Backupinterval
        '	sbpMsg.Text,Listview Item,SysIcon的Msg
        Me.DirectoryCount = 0
        ''顯示在狀態的播放時間
        OnUIThread(Sub() g_frmMain.SetMsg(MyResources.GetString("ResStr008") & Now()))
        Dim fi, fi2 As FileInfo
        Dim TempTimeSpan As TimeSpan
        Dim temp As Double
        ''檢查會不會被備份正確
        Me.FileCollection = New Hashtable(SourceFileBuffer)
        Me.AllowPattern = Me.FormatAllow.Split(CChar("|"))
        Me.DenyPattern = Me.FormatDeny.Split(CChar("|"))
        For Each SourceFolder As String In _Source.Split(CChar("|"))
            If Directory.Exists(SourceFolder) Then
                If Not DenyFolder Is Nothing AndAlso DenyFolder.ContainsKey(SourceFolder) Then Continue For
                ' The trailing separator matters: removing "C:\Docs\" from "C:\Docs\a\b.txt"
                ' leaves "a\b.txt", and Path.Combine with the destination then gives
                ' "F:\Bak\a\b.txt". A leftover leading "\" would make Path.Combine return that
                ' rooted part alone.
                Me.OriginalSource = IIf(SourceFolder.EndsWith(Path.DirectorySeparatorChar), SourceFolder, SourceFolder & Path.DirectorySeparatorChar) '計算修正 [ 11.18.2005 ]
                Me.SourceSize += GetNeedBackupFile(New DirectoryInfo(SourceFolder), Me.FileCollection)
            ElseIf File.Exists(SourceFolder) Then
                fi = New FileInfo(SourceFolder)
                If Me.KeepPath Then
                    ' The first three characters are the drive root, so "C:\x.txt" becomes
                    ' "F:\Bak\x.txt".
                    fi2 = New FileInfo(IO.Path.Combine(_Destination, fi.FullName.Substring(3))) '計算修正 [ 11.18.2005 ]
                Else
                    fi2 = New FileInfo(IO.Path.Combine(_Destination, fi.Name))
                End If
                ' A single-file source is queued when no copy exists. Otherwise only an equal
                ' timestamp with OverWrite on is skipped, after its attributes are copied; every
                ' other case is queued, including a destination copy that is newer.
                If fi.Exists AndAlso Not fi2.Exists Then
                    Me.FileCollection.Add(fi, fi2)
                    Me.SourceSize += fi.Length
                Else
                    fi2.Directory.Create()
                    If Not Directory.Exists(fi2.DirectoryName) Then Continue For
                    If Me.OverWrite AndAlso fi2.Exists Then
                        If fi2.LastWriteTime = fi.LastWriteTime Then
                            fi2.Attributes = fi.Attributes
                            Continue For
                        Else
                            '' 如果檔案日期相同或早：不用備份
                            '' 如果相比新較晚：首先檢查檔案大小，如果相同則不備份
                            '' All else: save
                            temp = CInt((fi2.LastWriteTime - fi.LastWriteTime).TotalSeconds)
                            ' A negative difference means the destination copy is older; it is
                            ' deleted before being queued again.
                            If temp < 0 Then fi2.Delete()
                        End If
                    End If
                    Me.FileCollection.Add(fi, fi2)
                    Me.SourceSize += fi.Length
                End If
                ''檢查目錄的時候，同時計算大小
            End If
        Next
        Try
            If Me.EstimationBackupSize = 0 Then
                Me.EstimationTimeString = MyResources.GetString("ResStr009")
            Else
                ' Scales the last run's time by the new size: 6,000,000,000 ticks for 1,000 MB
                ' last time and 500 MB now gives 3,000,000,000 ticks, shown as "00:05:00".
                TempTimeSpan = New TimeSpan(CType(CDbl(Me.EstimationBackupTicks) * Me.SourceSize, Long) \ Me.EstimationBackupSize)
                Me.EstimationTimeString = MyResources.GetString("ResStr010") & TempTimeSpan.ToString.Substring(0, TempTimeSpan.ToString.IndexOf("."))
            End If
        Catch ex As Exception
            Me.EstimationTimeString = MyResources.GetString("ResStr042")
        End Try
        ' The number of queued files becomes the starting capacity for the next run.
        Me.SourceFileBuffer = Me.FileCollection.Count
        Me.LogString = New Text.StringBuilder(Me.LogStringLength)
        Me.LogTitle = New Text.StringBuilder(Me.LogTitleLength)
        ' Start of the run; StartCopyFile measures the elapsed time from here.
        StartBackupTime = Date.Now
        Me.LogTitle.Append(New String("=", 20) & "開始備份「" & Me.Name & "」" & New String("=", 20) & Environment.NewLine)
        Me.LogTitle.Append("來源目錄====>""" & _Source & """" & IIf(Hidden, " ------(Include Hidden Files.)", "") & Environment.NewLine)
        Me.LogTitle.Append("目的目錄====>""" & _Destination & """" & Environment.NewLine)
        Me.LogTitle.Append("開始備份時間====> """ & StartBackupTime & """" & Environment.NewLine)
        Me.LogTitle.Append("總共有 " & FileCollection.Count & " 個檔案和 " & DirectoryCount & " 個目錄進入排程--總容量為 " & (SourceSize \ 1024) & " KB" & Environment.NewLine)
        Me.LogTitle.Append(Me.EstimationTimeString & Environment.NewLine)
        If g_frmMain.SysIcon IsNot Nothing Then
            g_frmMain.SysIcon.UpdateTooltip(MyResources.GetString("ResStr011") & _Name & Environment.NewLine & MyResources.GetString("ResStr012") & DirectoryCount & MyResources.GetString("ResStr013") & Me.FileCollection.Count & MyResources.GetString("ResStr014") & Me.SourceSize \ 1024 & "KB/ 0%" & Environment.NewLine & Me.EstimationTimeString)
        End If
        Dim msg As String = Me.FileCollection.Count & MyResources.GetString("ResStr015") & Me.DirectoryCount & MyResources.GetString("ResStr016") & (Me.SourceSize \ 1024) & MyResources.GetString("ResStr030") & Date.Now
        OnUIThread(Sub()
                       g_frmMain.SetMsg(msg)
                       g_frmProgress.SetMyTip("[" & _Name & "]" & g_frmMain.sbpMsg.Text)
                   End Sub)
        Me.LogTitle.Append(New String("=", 20) & "以下為檔案列表" & New String("=", 20))
        ' The header is shown once and copied into LogString, which is written to the log file
        ' after the copy. Its length is then kept as next run's capacity and the builder is
        ' released.
        PrintTortbLog(Environment.NewLine & Me.LogTitle.ToString, eRtbLogColor.MsgColor, rtbLog)
        Me.LogString.Append(Environment.NewLine & Me.LogTitle.ToString)
        Me.LogTitleLength = Me.LogTitle.Length
        Me.LogTitle = Nothing

        ''開始備份檔案( for fi ---> Try --->if msgcopyfile)
        Me.StartCopyFile()
    End Sub
    ''' <summary>
    ''' Scans one folder and, when IncludeSub is on, its subfolders, adding pairs to FileCollection;
    ''' it returns the bytes queued. A new file is queued. The same time and size only copies
    ''' attributes. A newer source replaces the destination. Any other conflict replaces the
    ''' destination when OverWrite is on, otherwise the user chooses. After a stop it returns 0, but
    ''' pairs already added stay queued.
    ''' </summary>
    Public Function GetNeedBackupFile(ByVal d As DirectoryInfo, ByVal FileCollection As Hashtable) As Long
        Dim fi, fi2 As FileInfo
        Dim di2 As DirectoryInfo
        Dim dr As DialogResult
        Dim TotalLen As Long
        For Each fi In d.GetFiles("*.*")
            If Not Me.CheckFileIsValid(fi) Then Continue For
            If Me.KeepPath Then
                ' With KeepPath the whole path below the drive root is rebuilt under the
                ' destination; without it only the part below OriginalSource is.
                fi2 = New FileInfo(IO.Path.Combine(_Destination, fi.FullName.Substring(3))) '計算修正 [ 11.18.2005 ]
            Else
                fi2 = New FileInfo(IO.Path.Combine(_Destination, fi.FullName.Replace(Me.OriginalSource, "")))
            End If
            If fi.Exists AndAlso Not fi2.Exists Then
                FileCollection.Add(fi, fi2)
                TotalLen += fi.Length
            Else
                fi2.Directory.Create() '416
                If Not Directory.Exists(fi2.DirectoryName) Then Continue For
                If Not fi2.Exists Then
                    FileCollection.Add(fi, fi2)
                    TotalLen += fi.Length
                ElseIf fi2.LastWriteTime = fi.LastWriteTime AndAlso fi2.Length = fi.Length Then
                    '當檔案存在，且最後變更時間與大小相同--->不處理，保留這個檔案（檔案應該相同）
                    fi2.Attributes = fi.Attributes
                ElseIf (fi.LastWriteTime - fi2.LastWriteTime).Ticks > 0 Then
                    '當檔案存在，且來源檔案最後變更時間較新，備份新檔，再把目的檔給刪除
                    fi2.Delete()
                    FileCollection.Add(fi, fi2)
                    TotalLen += fi.Length
                Else
                    If Not Me.OverWrite Then
                        ' Yes replaces the destination copy. No deletes the source file and queues
                        ' the copy to be written back over it, so the reverse pair is added.
                        dr = MsgBox("""" & fi2.FullName & MyResources.GetString("ResStr031") & fi.FullName & """." & Environment.NewLine & MyResources.GetString("ResStr032") & Environment.NewLine & MyResources.GetString("ResStr033") & Environment.NewLine & MyResources.GetString("ResStr034") & Environment.NewLine & MyResources.GetString("ResStr037"), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton3, "File Conflict~")
                        If dr = DialogResult.Cancel Then Continue For
                    End If
                    ' When OverWrite is on the dialog is not shown and dr keeps its default value,
                    ' so the OrElse decides.
                    If Me.OverWrite OrElse dr = DialogResult.Yes Then
                        fi2.Delete()
                        FileCollection.Add(fi, fi2)
                        TotalLen += fi.Length
                    ElseIf dr = DialogResult.No Then
                        fi.Delete()
                        FileCollection.Add(fi2, fi)
                        TotalLen += fi2.Length
                    End If
                End If
            End If
        Next
        ' Stop and pause are checked once per folder, after its files and before its subfolders.
        If _StopAction Then Return 0
        While _PauseAction
            System.Threading.Thread.Sleep(1000) : Me.PauseSecond += 1
            If _StopAction Then GoTo EndFunction
        End While
        If Me.IncludeSub Then
            For Each di2 In d.GetDirectories
                System.Windows.Forms.Application.DoEvents()
                If Not (Not Me.DenyFolder Is Nothing AndAlso Me.DenyFolder.ContainsKey(di2.FullName)) Then
                    Me.DirectoryCount += 1
                    ' The matching destination folder is made even if none of its files are
                    ' queued, so empty folders are copied as well.
                    CreateDetinationFolder(di2)
                    ''檢查目錄的時候，同時計算大小
                    TotalLen += Me.GetNeedBackupFile(di2, FileCollection)
                End If
            Next
        End If
        Return TotalLen
EndFunction:
        Return 0
    End Function
    ''' <summary>
    ''' Builds the destination folder path with the same rule as GetNeedBackupFile's file targets,
    ''' creates it, and copies the source folder's attributes onto it.
    ''' </summary>
    Private Sub CreateDetinationFolder(ByVal di As DirectoryInfo)
        Dim dipath As String
        If Me.KeepPath Then
            dipath = IO.Path.Combine(Me._Destination, di.FullName.Substring(3))
        Else
            dipath = IO.Path.Combine(Me._Destination, di.FullName.Replace(Me.OriginalSource, ""))
        End If
        Dim di2 As New DirectoryInfo(dipath)
        di2.Create()
        ' Refresh reloads the folder's state after Create, before its attributes are set.
        di2.Refresh()
        di2.Attributes = di.Attributes
    End Sub
    ''' <summary>
    ''' Restores by running the backup with the direction reversed and puts _Source, _Destination
    ''' and KeepPath back in Finally. Without KeepPath, several sources would all have been copied
    ''' into the same folder, so there is no way to split them back and the run is refused.
    ''' </summary>
    Private Sub BackupWithRestore()
        '還原跟備份的不同點在於，他需要比較來源與目的
        '還原以備份來源為來源，備份目資料夾為目的
        '為了節省計算比較麻煩，只有完全一樣時(制定時間與大小)才不會複寫
        '檔案名非從檔案時，判斷為錯誤
        If Not Me.KeepPath AndAlso Me.Source.Split(CChar("|")).Length > 1 Then
            PrintTortbLog(MyResources.GetString("ResStr027"), eRtbLogColor.AlertColor, rtbLog)
            ShowCritical(MyResources.GetString("ResStr027"), "")
            Exit Sub
        End If
        Dim TempSource As String = Me._Source
        Dim TempTarget As String = Me._Destination
        Dim TempKeepPath As Boolean = Me.KeepPath
        REM ===================
        Try
            If Me.KeepPath Then
                '還原資料夾複範例：原始資料夾：「c:\test1」 原始資料：「c:\test1\dir1\*.* | c:\test1\dir2\*.*」 備份資料夾：「f:\bak」 備份資料：「f:\bak\test1\dir1\*.* | f:\bak\test1\dir2\*.*」
                Me.KeepPath = False '保證可以會利用Backupwithbackup
                Me.AllowPattern = Me.FormatAllow.Split(CChar("|"))
                Me.DenyPattern = Me.FormatDeny.Split(CChar("|"))
                For Each SF As String In TempSource.Split(CChar("|"))
                    If SF.Length = 0 Then Continue For
                    ' The backup copy of "C:\test1" under "F:\bak" is "F:\bak\test1"; that becomes
                    ' the source of this pass and "C:\test1" its destination.
                    Me._Source = IO.Path.Combine(TempTarget, SF.Substring(3)) '變更 [ 04.14.2005 ]
                    If Directory.Exists(Me._Source) Then
                        Me._Destination = SF
                        ' Called once per source entry, so each entry fills its own
                        ' FileCollection, writes its own log and updates LastTime and NextTime.
                        Me.BackupWithBackup()
                    ElseIf File.Exists(Me._Source) Then
                        Dim SFileInfo As New FileInfo(Me._Source)
                        Dim DFileInfo As New FileInfo(SF)
                        If Me.CheckFileIsValid(SFileInfo) Then
                            ' A single file is restored directly when it is missing or differs in
                            ' length, attributes or time; it does not go through FileCollection,
                            ' so it is not in the run log.
                            If Not DFileInfo.Exists OrElse DFileInfo.Length <> SFileInfo.Length OrElse DFileInfo.Attributes <> SFileInfo.Attributes OrElse DFileInfo.LastWriteTime <> SFileInfo.LastWriteTime Then
                                If DFileInfo.Exists Then DFileInfo.Delete()
                                MotoFileCopy(SFileInfo.FullName, DFileInfo.FullName, False)
                            End If
                        End If
                    End If
                Next
            Else
                ' Without KeepPath the source and destination are simply exchanged.
                Dim TempS As String = Me._Source
                Me._Source = Me._Destination
                Me._Destination = TempS
                Me.BackupWithBackup()
            End If
        Catch ex As Exception
            '還原失敗，錯誤訊息：
            MsgBox("還原失敗，錯誤訊息：" & ex.Message)
        Finally
            REM ===================
            Me._Source = TempSource
            Me._Destination = TempTarget
            Me.KeepPath = TempKeepPath
        End Try
    End Sub
    ''' <summary>
    ''' Two-way copy between the source and _Destination. HandleSource queues source files that are
    ''' missing or differ on the other side, HandleDestination queues destination files the source
    ''' lacks, and both add to one FileCollection that a single StartCopyFile copies.
    ''' </summary>
    Private Sub BackupWithSynchronize()
        '找出來源和目的資料夾
        '計算來源異動資料夾的
        '計算目的異動資料夾的
        '開始工作只能依樣一個一個複寫，除非是資料夾碰到資料夾才能合併
        If Not Me.KeepPath AndAlso Me.Source.Split(CChar("|")).Length > 1 Then
            PrintTortbLog(MyResources.GetString("ResStr029"), eRtbLogColor.AlertColor, rtbLog)
            ShowCritical(MyResources.GetString("ResStr029"), "")
            Exit Sub
        End If
        Dim di As DirectoryInfo
        Dim fi As FileInfo
        Dim fi2 As FileInfo
        Me.DirectoryCount = 0
        ''顯示在狀態的播放時間
        OnUIThread(Sub() g_frmMain.SetMsg(MyResources.GetString("ResStr008") & Date.Now))
        ''檢查會不會被備份正確
        Me.AllowPattern = Me.FormatAllow.Split(CChar("|"))
        Me.DenyPattern = Me.FormatDeny.Split(CChar("|"))
        Me.FileCollection = New Hashtable(SourceFileBuffer)
        Dim TempDestination As String = Me._Destination
        If Me.KeepPath Then
            ' The separator added here lets HandleDestination strip the destination prefix
            ' cleanly. For example, with "E:\Bak\", the file "E:\Bak\Docs\a.txt" becomes
            ' "Docs\a.txt", which is then placed under the source drive root as "C:\Docs\a.txt".
            ' _Destination is put back at EndFunction.
            Me._Destination = IIf(Me._Destination.EndsWith(Path.DirectorySeparatorChar), Me._Destination, Me._Destination & Path.DirectorySeparatorChar) '計算修正 [ 11.18.2005 ]
            For Each SourceFolder As String In Me._Source.Split(CChar("|"))
                If SourceFolder.Length = 0 Then Continue For
                If IO.Directory.Exists(SourceFolder) Then
                    di = New DirectoryInfo(SourceFolder) '計算修正 [ 11.18.2005 ]
                    ' HandleSource writes into the destination tree, creating subfolders as it
                    ' goes.
                    Me.SourceSize = Me.HandleSource(Me.FileCollection, di, Me._Destination)
                    ' The destination side of this source entry is walked separately, with the
                    ' source entry passed as the other side.
                    di = New DirectoryInfo(IO.Path.Combine(Me._Destination, SourceFolder.Substring(3)))
                    Me.SourceSize += Me.HandleDestination(Me.FileCollection, di, SourceFolder)
                ElseIf File.Exists(SourceFolder) Then
                    fi = New FileInfo(SourceFolder)
                    If Me.CheckFileIsValid(fi) Then
                        fi2 = New FileInfo(IO.Path.Combine(Me._Destination, SourceFolder.Substring(3)))
                        If Not fi2.Exists OrElse fi2.Length <> fi.Length OrElse fi2.Attributes <> fi.Attributes OrElse fi2.LastWriteTime <> fi.LastWriteTime Then
                            If fi2.Exists Then fi2.Delete()
                            Me.FileCollection.Add(fi, fi2)
                            Me.SourceSize += fi.Length
                        End If
                    End If
                End If
            Next
        Else
            If Directory.Exists(Me._Source) Then
                di = New DirectoryInfo(Me._Source)
                Me.SourceSize = Me.HandleSource(Me.FileCollection, di, Me._Destination)
                ' Without KeepPath the destination folder is walked directly against the single
                ' source.
                di = New DirectoryInfo(Me._Destination)
                Me.SourceSize += Me.HandleDestination(Me.FileCollection, di, Me._Source)
            ElseIf File.Exists(Me._Source) Then
                fi = New FileInfo(Me._Source)
                If Me.CheckFileIsValid(fi) Then
                    fi2 = New FileInfo(IO.Path.Combine(Me._Destination, fi.Name))
                    If Not fi2.Exists OrElse fi2.Length <> fi.Length OrElse fi2.Attributes <> fi.Attributes OrElse fi2.LastWriteTime <> fi.LastWriteTime Then
                        If fi2.Exists Then fi2.Delete()
                        Me.FileCollection.Add(fi, fi2)
                        Me.SourceSize += fi.Length
                    End If
                End If
            End If
        End If
        If _StopAction Then GoTo EndFunction ''停止
        While _PauseAction
            System.Threading.Thread.Sleep(1000) : Me.PauseSecond += 1
            If _StopAction Then GoTo EndFunction
        End While
        ''開始備份
        If Me.FileCollection.Count <> 0 Then
            Dim temp As TimeSpan
            Me.SourceFileBuffer = Me.FileCollection.Count
            Try
                If Me.EstimationBackupSize = 0 Then
                    Me.EstimationTimeString = MyResources.GetString("ResStr009")
                Else
                    temp = New TimeSpan(CType(CDbl(Me.EstimationBackupTicks) * Me.SourceSize, Long) \ Me.EstimationBackupSize)
                    Me.EstimationTimeString = MyResources.GetString("ResStr010") & temp.ToString.Substring(0, temp.ToString.IndexOf("."))
                End If
            Catch ex As Exception
                Me.EstimationTimeString = "估計備份時間失敗～"
            End Try
            Me.LogString = New Text.StringBuilder(Me.LogStringLength)
            Me.LogTitle = New Text.StringBuilder(Me.LogTitleLength)
            Me.StartBackupTime = Date.Now
            Me.LogTitle.Append(New String("=", 20) & "開始備份「" & Me.Name & "」" & New String("=", 20) & Environment.NewLine)
            Me.LogTitle.Append("來源目錄====>""" & Me._Source & """" & IIf(Me.Hidden, " Include Hidden Files.", "") & Environment.NewLine)
            Me.LogTitle.Append("目的目錄====>""" & Me._Destination & """" & Environment.NewLine)
            Me.LogTitle.Append("開始備份時間====> """ & Me.StartBackupTime & """" & Environment.NewLine)
            Me.LogTitle.Append("總共有" & Me.FileCollection.Count & "個檔案進入排程--總容量為" & (Me.SourceSize \ 1024) & "KB" & Environment.NewLine)
            Me.LogTitle.Append(Me.EstimationTimeString & Environment.NewLine)
            If g_frmMain.SysIcon IsNot Nothing Then g_frmMain.SysIcon.UpdateTooltip(MyResources.GetString("ResStr018") & _Name & Environment.NewLine & MyResources.GetString("ResStr019") & Me.FileCollection.Count & MyResources.GetString("ResStr014") & Me.SourceSize \ 1024 & "KB/ 0%" & Environment.NewLine & Me.EstimationTimeString)
            Dim msg As String = Me.FileCollection.Count & MyResources.GetString("ResStr015") & Me.DirectoryCount & MyResources.GetString("ResStr016") & (Me.SourceSize \ 1024) & MyResources.GetString("ResStr030") & Date.Now
            OnUIThread(Sub()
                           g_frmMain.SetMsg(msg)
                           g_frmProgress.SetMyTip("[" & _Name & "] " & g_frmMain.sbpMsg.Text)
                       End Sub)
            Me.LogTitle.Append(New String("=", 20) & "以下為檔案列表" & New String("=", 20)) : PrintTortbLog(Environment.NewLine & Me.LogTitle.ToString, eRtbLogColor.MsgColor, rtbLog) : Me.LogString.Append(Environment.NewLine & Me.LogTitle.ToString) : Me.LogTitleLength = Me.LogTitle.Length : Me.LogTitle = Nothing
            ''開始備份檔案( for fi ---> Try --->if msgcopyfile)
            Me.StartCopyFile()
        End If
EndFunction:
        ' Reached on both normal completion and stop, so the separator added for the scan never
        ' stays in _Destination, and one that the destination had, as a drive root has, stays.
        Me._Destination = TempDestination '計算修正 [ 11.18.2005 ]
    End Sub
    ''' <summary>
    ''' Compares one source folder with its destination side. A missing target is queued, and the
    ''' same time and size only copies attributes. For a conflict the newer file wins: a newer
    ''' source replaces the destination, otherwise the source file is deleted and the destination
    ''' copy is queued back. Equal times with different sizes fall in the second branch. The return
    ''' value is the bytes queued, or 0 after a stop.
    ''' </summary>
    Private Function HandleSource(ByVal FileCollection As Hashtable, ByVal d As DirectoryInfo, ByVal DestinationFolder As String) As Long
        Dim fi As FileInfo
        Dim fi2 As FileInfo
        Dim d2, d3 As DirectoryInfo
        Dim dyn As DialogResult
        Dim TotalLen As Long
        For Each fi In d.GetFiles("*.*")
            If Not Me.CheckFileIsValid(fi) Then Continue For
            If Me.KeepPath Then
                fi2 = New FileInfo(Path.Combine(DestinationFolder, fi.FullName.Substring(3)))
            Else
                fi2 = New FileInfo(Path.Combine(DestinationFolder, fi.Name))
            End If
            If Not fi2.Exists Then
                '情況一-檔案在另一邊不存在，備份
                FileCollection.Add(fi, fi2)
                TotalLen += fi.Length
            ElseIf fi2.LastWriteTime = fi.LastWriteTime AndAlso fi2.Length = fi.Length Then
                '情況二-檔案存在，最後變更時間與大小相同於來源--->不處理，保留這個檔案（檔案應該相同）
                fi2.Attributes = fi.Attributes
            Else
                If Not Me.OverWrite Then
                    Dim tempstr As String = """"
                    ' The dialog names the newer file first and the older one second.
                    tempstr &= IIf((fi.LastWriteTime - fi2.LastWriteTime).Ticks > 0, fi.FullName, fi2.FullName) & MyResources.GetString("ResStr031") & IIf((fi.LastWriteTime - fi2.LastWriteTime).Ticks > 0, fi2.FullName, fi.FullName) & """." & Environment.NewLine & MyResources.GetString("ResStr032") & Environment.NewLine & MyResources.GetString("ResStr033") & Environment.NewLine & MyResources.GetString("ResStr034") & Environment.NewLine & MyResources.GetString("ResStr035")
                    dyn = MsgBox(tempstr, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
                    ' No skips this file; Cancel sets OverWrite to True on the item itself, so
                    ' later conflicts in this run, and later runs, are not asked.
                    If dyn = DialogResult.No Then
                        Continue For
                    ElseIf dyn = DialogResult.Cancel Then
                        Me.OverWrite = True
                    End If
                End If
                If (fi.LastWriteTime - fi2.LastWriteTime).Ticks > 0 Then
                    '情況三-檔案存在，且來源檔案最後變更時間較新，備份新檔，再把目的檔給刪除
                    If Me.OverWrite OrElse dyn = DialogResult.Yes Then
                        fi2.Delete()
                        FileCollection.Add(fi, fi2)
                        TotalLen += fi.Length
                    End If
                Else
                    '最後checkbox加上同時或較晚的時間擇一縮入
                    If Me.OverWrite OrElse dyn = DialogResult.Yes Then
                        fi.Delete()
                        FileCollection.Add(fi2, fi)
                        TotalLen += fi2.Length
                    End If
                End If
            End If
        Next
        ' While paused, control loops between PauseCheck and All, sleeping one second per turn; a
        ' stop during the wait returns 0.
        If _StopAction Then Return 0 Else GoTo All
PauseCheck:
        System.Threading.Thread.Sleep(1000) : Me.PauseSecond += 1
        If _StopAction Then GoTo EndFunction
All:
        If _PauseAction Then GoTo PauseCheck
        If Me.IncludeSub Then
            For Each d2 In d.GetDirectories
                System.Windows.Forms.Application.DoEvents()
                If Not Me.DenyFolder Is Nothing AndAlso Me.DenyFolder.ContainsKey(d2.FullName) Then Continue For
                If Me.KeepPath Then
                    d3 = New DirectoryInfo(Path.Combine(DestinationFolder, d2.FullName.Substring(3)))
                Else
                    d3 = New DirectoryInfo(Path.Combine(DestinationFolder, d2.Name))
                End If
                ' Every subfolder visited is counted, whether or not its destination existed.
                Me.DirectoryCount += 1
                If Not d3.Exists Then d3.Create() : d3.Refresh()
                d3.Attributes = d2.Attributes
                ' With the path kept, the targets come from the root; without it, from the sub-folder.
                TotalLen += HandleSource(FileCollection, d2, IIf(Me.KeepPath, DestinationFolder, d3.FullName))
            Next
        End If
        Return TotalLen
EndFunction:
        Return 0
    End Function
    ''' <summary>
    ''' Walks the destination tree and queues files that the source side lacks, to be copied back.
    ''' Files with the same time and size only get their attributes copied, and every other
    ''' difference is left to HandleSource. The folder is created first, so a first sync with an
    ''' empty destination still works.
    ''' </summary>
    Private Function HandleDestination(ByVal FileCollection As Hashtable, ByVal d As DirectoryInfo, ByVal DestinationFolder As String) As Long
        If Not d.Exists Then d.Create()
        Dim fi As FileInfo
        Dim fi2 As FileInfo
        Dim d2, d3 As DirectoryInfo
        Dim TotalLen As Long
        For Each fi In d.GetFiles("*.*")
            If Not Me.CheckFileIsValid(fi) Then Continue For
            If Me.KeepPath Then
                ' The source drive root plus the path left after removing _Destination, which ends
                ' in a separator, gives the matching source path.
                fi2 = New FileInfo(Path.Combine(DestinationFolder.Substring(0, 3), fi.FullName.Replace(Me._Destination, ""))) '計算修正 [ 11.18.2005 ]
            Else
                fi2 = New FileInfo(Path.Combine(DestinationFolder, fi.Name))
            End If
            If Not fi2.Exists Then
                '情況一-檔案在另一邊不存在，備份
                FileCollection.Add(fi, fi2)
                TotalLen += fi.Length
            ElseIf fi2.LastWriteTime = fi.LastWriteTime AndAlso fi2.Length = fi.Length Then
                '情況二-檔案存在，最後變更時間與大小相同於來源--->不處理，保留這個檔案（檔案應該相同）
                fi2.Attributes = fi.Attributes
            Else
                Continue For
            End If
        Next
        If _StopAction Then Return 0 Else GoTo All
PauseCheck:
        System.Threading.Thread.Sleep(1000) : Me.PauseSecond += 1
        If _StopAction Then GoTo EndFunction
All:
        If _PauseAction Then GoTo PauseCheck
        If Me.IncludeSub Then
            For Each d2 In d.GetDirectories
                System.Windows.Forms.Application.DoEvents()
                If Not Me.DenyFolder Is Nothing AndAlso Me.DenyFolder.ContainsKey(d2.FullName) Then Continue For
                If Me.KeepPath Then
                    d3 = New DirectoryInfo(Path.Combine(DestinationFolder.Substring(0, 3), d2.FullName.Replace(Me._Destination, "")))
                Else '計算修正 [ 11.18.2005 ]
                    d3 = New DirectoryInfo(Path.Combine(DestinationFolder, d2.Name))
                End If
                If Not d3.Exists Then
                    ' Only folders newly created on the source side are counted.
                    Me.DirectoryCount += 1
                    '當資料夾不存在時，建立存在的資料夾
                    If Not d3.Exists Then d3.Create() : d3.Refresh()
                    d3.Attributes = d2.Attributes
                End If
                TotalLen += HandleDestination(FileCollection, d2, IIf(Me.KeepPath, DestinationFolder, d3.FullName))
            Next
        End If
        Return TotalLen
EndFunction:
        Return 0
    End Function
    ''' <summary>
    ''' Keeps one control file in step with its copy in the destination. Whichever side is newer
    ''' decides the direction. The folder being overwritten is first moved aside or emptied, and
    ''' BackupWithBackup then copies with KeepPath off. Any runtime error jumps to EndFunction,
    ''' which always puts Source, Destination and KeepPath back.
    ''' </summary>
    Private Sub BackupWithAutoAdjust()
        On Error GoTo EndFunction
        '進行兩個動作
        '1.根據設定更新來源和目的資料夾
        '2.再把AdjustFile拷貝到目的資料夾，再根據AdjustFile所在目錄備之
        If Me.AutoAdjustFile Is Nothing OrElse Me.AutoAdjustFile.Length = 0 OrElse Not IO.File.Exists(Me.AutoAdjustFile) Then
            '控制檔案不存在，自動備份無法進行
            PrintTortbLog(MyResources.GetString("ResStr036"), eRtbLogColor.AlertColor, rtbLog)
            ShowCritical(MyResources.GetString("ResStr036"), "")
            Exit Sub
        End If
        Dim TempSource As String = Me._Source
        Dim TempDes As String = Me._Destination
        Dim TempKeep As Boolean = Me.KeepPath
        Me.KeepPath = False
        Dim firsttime As New FileInfo(Me.AutoAdjustFile)
        Dim secondtime As FileInfo
        If TempKeep Then
            ' With KeepPath on, control file "C:\Work\plan.xls" and destination "F:\Bak" give the
            ' copy "F:\Bak\Work\plan.xls".
            secondtime = New FileInfo(IO.Path.Combine(Me._Destination, Me.AutoAdjustFile.Substring(3)))
        Else '計算修正 [ 11.18.2005 ]
            secondtime = New FileInfo(IO.Path.Combine(Me._Destination, firsttime.Name))
        End If
        Me.KeepPath = False
        ' The direction follows the difference in seconds between the copy and the
        ' control file. Anything other than a missing copy, a negative value or a positive value
        ' skips the run.
        If Not secondtime.Exists OrElse (secondtime.LastWriteTime - firsttime.LastWriteTime).TotalSeconds < 0 Then
            ' The copy is missing or older, so the copy's folder becomes the destination while the
            ' source stays the item's Source.
            Me._Destination = secondtime.DirectoryName
        ElseIf (secondtime.LastWriteTime - firsttime.LastWriteTime).TotalSeconds > 0 Then
            ' The copy is newer, so the copy's folder becomes the source and the control file's
            ' folder the destination.
            Me._Destination = firsttime.DirectoryName
            Me._Source = secondtime.DirectoryName
        Else
            GoTo EndFunction
            '不用備份 
        End If
        '清空目標檔案所在目錄的內容
        If Me.AutoAdjustFileReserveOldCopy Then
            ' For example, "F:\Bak\Work" is renamed to "F:\Bak\WorkOld" after any earlier
            ' "WorkOld" is deleted, so only one old copy is kept and the backup writes into a
            ' fresh folder.
            Dim tempstring As String = Me._Destination & "Old"
            If Directory.Exists(tempstring) Then Directory.Delete(tempstring, True)
            Directory.Move(Me._Destination, tempstring)
        Else
            ' KeepPath is off at this point, so ReallyDestination is just the adjusted
            ' _Destination, which is emptied.
            DeleteDestinationAllBackup()
        End If
        If Me._StopAction Then GoTo EndFunction Else GoTo All
PauseCheck:
        System.Threading.Thread.Sleep(1000) : Me.PauseSecond += 1
        If Me._StopAction Then GoTo EndFunction
All:
        If Me._PauseAction Then GoTo PauseCheck
        BackupWithBackup()
EndFunction:
        ' Restored through the properties so the list columns show the item's saved paths again.
        Me.Source = TempSource
        Me.Destination = TempDes
        Me.KeepPath = TempKeep
    End Sub
    ''' <summary>
    ''' A file passes when its name matches an allow pattern, matches no deny pattern, is within
    ''' MaxFileLenToDeny and is not hidden unless Hidden is on. An empty FormatAllow leaves no
    ''' usable pattern, so no file passes. Matching is case-sensitive.
    ''' </summary>
    Private Function CheckFileIsValid(ByVal fi As FileInfo) As Boolean
        For Each pattern As String In Me.AllowPattern
            If pattern Is Nothing OrElse pattern.Length = 0 Then Continue For
            ' In allow patterns a "." is optional, so "*.txt" matches "a.txt" and also "atxt", and
            ' "*.*" matches every name, including names without a dot.
            If Regex.Match(fi.Name, "^" & pattern.Replace(".", "\.{0,1}").Replace("?", ".").Replace("*", ".*") & "$").Success Then GoTo Include
        Next
        GoTo Exclude
Include:
        For Each pattern As String In Me.DenyPattern
            If pattern Is Nothing OrElse pattern.Length = 0 Then Continue For
            ' Deny patterns need a real dot: "*.tmp" matches "x.tmp" but not "xtmp".
            If Regex.Match(fi.Name, "^" & pattern.Replace(".", "\.").Replace("?", ".").Replace("*", ".*") & "$").Success Then GoTo Exclude
        Next
        '計算修正"[ 11.18.2005 ]"
        If Me.MaxFileLenToDeny <> 0 AndAlso fi.Length > Me.MaxFileLenToDeny Then GoTo Exclude
        ' Hidden files are accepted only when Hidden is on; other files always pass this step.
        If Me.Hidden OrElse (fi.Attributes And FileAttributes.Hidden) <> FileAttributes.Hidden Then '以善用 [ 11.14.2005 ]
            Return True '的檔案屬性判斷
        End If
Exclude:
        Return False
    End Function
    ''' <summary>
    ''' Empties every entry of ReallyDestination: a folder is deleted with its contents and made
    ''' again empty, and a file is deleted. On Error Resume Next skips any entry that fails and goes
    ''' on with the rest.
    ''' </summary>
    Public Sub DeleteDestinationAllBackup()
        On Error Resume Next
        Dim TempStr As String
        For Each TempStr In Me.ReallyDestination.Split(CChar("|"))
            If Directory.Exists(TempStr) Then
                Directory.Delete(TempStr, True)
                Directory.CreateDirectory(TempStr)
            ElseIf File.Exists(TempStr) Then
                File.Delete(TempStr)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends to the end of the box and colors the appended text. Nothing is written or kept when
    ''' the box is Nothing or hidden. appendStart is Static, so one copy is shared by every item and
    ''' every caller.
    ''' </summary>
    Shared Sub PrintTortbLog(ByVal MyStr As String, ByVal TextForeColor As eRtbLogColor, ByVal rtbLogDestination As RichTextBox)
        Static appendStart As Integer
        If rtbLogDestination Is Nothing = False AndAlso rtbLogDestination.Visible Then
            ' The caret is left at the end by the previous call and by Clear, so its position is
            ' where the new text starts; the appended span is selected afterwards to color it.
            appendStart = rtbLogDestination.SelectionStart ''訊息
            rtbLogDestination.SelectionStart = rtbLogDestination.TextLength '寫入文字，計算修正"[ 09.20.2005 ]"
            rtbLogDestination.SelectedText &= MyStr
            rtbLogDestination.SelectionStart = appendStart
            rtbLogDestination.SelectionLength = MyStr.Length
            Select Case TextForeColor
                Case eRtbLogColor.AlertColor : rtbLogDestination.SelectionColor = AlertColor
                Case eRtbLogColor.ErrorColor : rtbLogDestination.SelectionColor = ErrorColor
                Case eRtbLogColor.MsgColor : rtbLogDestination.SelectionColor = MsgColor
                Case eRtbLogColor.TextColor : rtbLogDestination.SelectionColor = TextColor
            End Select
            rtbLogDestination.SelectionStart = rtbLogDestination.TextLength
        End If
    End Sub
    ''' <summary>
    ''' Shared colors, one for each eRtbLogColor value, used by PrintTortbLog for every item.
    ''' </summary>
    <XmlIgnoreAttribute()> Public Shared AlertColor As Color = Color.Purple
    <XmlIgnoreAttribute()> Public Shared ErrorColor As Color = Color.Red
    <XmlIgnoreAttribute()> Public Shared MsgColor As Color = Color.Green
    <XmlIgnoreAttribute()> Public Shared TextColor As Color = Color.Black
    ''' <summary>
    ''' Copies each queued pair, so every scanning routine ends here. Hashtable keys come in no
    ''' fixed order, so files are not copied in scan order. A failing file is reported and the loop
    ''' moves on. Afterwards it records the estimate basis, LastTime and NextTime, and writes the
    ''' log file when logging is on.
    ''' </summary>
    Private Sub StartCopyFile()
        'FileCollection--暫存檔：FileCollection,Logstring--計算時間 --
        'LastTime,NextTime, 紀錄檔 
        'Me.EstimationBackupSize & Ticks
        Me.GatherFileLen = 0
        Dim fi, fi2 As FileInfo
        Dim value As Integer
        For Each fi In Me.FileCollection.Keys
            Try
                If Not g_frmMain.SysIcon Is Nothing Then
                    ' Switches the tray icon on each file, so it blinks while copying.
                    If value Mod 2 = 0 Then
                        g_frmMain.SysIcon.UpdateIcon(g_frmMain.Icon)
                    Else
                        g_frmMain.SysIcon.UpdateIcon(g_frmMain.g_SysIcon)
                    End If
                End If
                value += 1
                If Me._StopAction Then Exit For
                While Me._PauseAction
                    System.Threading.Thread.Sleep(1000) : Me.PauseSecond += 1
                    ' Exit For leaves the file loop itself, not only the pause wait.
                    If Me._StopAction Then Exit For
                End While
                fi2 = CType(Me.FileCollection.Item(fi), FileInfo)
                If Not Directory.Exists(fi2.Directory.FullName) Then fi2.Directory.Create() '416
                ' Attributes are copied and the pair is logged only when MotoFileCopy reports
                ' success.
                If MotoFileCopy(fi.FullName, fi2.FullName, False) Then
                    fi2.Refresh()
                    fi2.Attributes = fi.Attributes
                    System.Windows.Forms.Application.DoEvents()
                    PrintTortbLog(Environment.NewLine & "Backup """ & fi.FullName & """ as """ & fi2.FullName & """", eRtbLogColor.MsgColor, rtbLog)
                    Me.LogString.Append(Environment.NewLine & "Backup """ & fi.FullName & """ as """ & fi2.FullName & """")
                End If
            Catch ex As Exception
                ShowCritical(MyResources.GetString("ResStr005") & ex.Message, "")
                If Not g_frmMain.SysIcon Is Nothing Then g_frmMain.SysIcon.ShowBalloon(MyResources.GetString("ResStr005") & ex.Message, clsSysTrayIcon.eIconType.NIIF_ERROR, ex.Message, 5000)
            End Try
        Next
        If Not Me._StopAction Then
            OnUIThread(Sub()
                           g_frmProgress.lblProgress.Text = "100 %"
                           g_frmMain.pValue = 100
                           g_frmProgress.pbProgress.Value = 100
                           If Me.lviMe IsNot Nothing Then lviMe.SubItems(g_frmMain.chProgressBar.Index).Text = "100 %"
                       End Sub)
        End If
        OnUIThread(AddressOf g_frmProgress.Hide)
        ' Elapsed time minus paused seconds: a 10-minute run with 60 seconds paused stores the
        ' ticks of 9 minutes, 5,400,000,000, paired with this run's SourceSize for the next
        ' estimate. This is also recorded after a stopped run.
        Me.EstimationBackupTicks = ((Date.Now - StartBackupTime) - New TimeSpan(0, 0, Me.PauseSecond)).Ticks
        Me.EstimationBackupSize = Me.SourceSize
        Me.LastTime = Date.Now
        ' Set through the properties so the list columns show the new times.
        Me.NextTime = CalculateNextTime()
        Me.BackupInterval = (Date.Now - StartBackupTime).ToString
        Try
            ' A span such as "00:05:03.1234567" is cut to "00:05:03"; a whole-second span has no
            ' ".", so one is appended first to keep the Substring valid.
            If Me.BackupInterval.LastIndexOf(".") = -1 Then Me.BackupInterval &= "."
            Dim tempstr As String = New String("=", 10) & "完成備份項目「" & Me.Name & "」於" & Date.Now & """(" & Me.BackupInterval.Substring(0, Me.BackupInterval.LastIndexOf(".")) & ")" & New String("="c, 10)
            PrintTortbLog(Environment.NewLine & tempstr, eRtbLogColor.MsgColor, rtbLog)
            Me.LogString.Append(Environment.NewLine & tempstr)
        Catch ex As Exception
            ShowCritical("備份完成時發生錯誤： " & ex.Message, "")
        End Try
        Try
            With g_frmMain
                If .g_GenLog Then
                    If .g_LogFolder.Length = 0 Then .g_LogFolder = IO.Path.Combine(Application.StartupPath, "LogItem")
                    If Not Directory.Exists(.g_LogFolder) Then Directory.CreateDirectory(.g_LogFolder)
                    Dim LogFile As String = Path.Combine(.g_LogFolder, _Name & ".txt")
                    Dim inf As New FileInfo(LogFile)
                    ' The limit is in KB: with 512 set, a log over 524,288 bytes is deleted and a
                    ' new one is started by the append below; 0 means no limit.
                    If Not .g_LogMaxLength = 0 AndAlso inf.Exists AndAlso inf.Length > .g_LogMaxLength * 1024 Then
                        inf.Delete()
                    End If
                    ' Appends using the system's default ANSI encoding.
                    Dim logWriter As New StreamWriter(LogFile, True, System.Text.Encoding.Default)
                    logWriter.WriteLine(Me.LogString.ToString)
                    logWriter.Close()
                End If
            End With
            ' Keeps the log length as next run's starting capacity and releases the builder.
            Me.LogStringLength = Me.LogString.Length
            Me.LogString = Nothing
        Catch ex As Exception
            ShowCritical("寫入紀錄檔發生錯誤： " & ex.Message, "")
        End Try
    End Sub
#End Region
End Class
