' Edits one cBackupItem through this form. SetNewBI or the Load handler fills a new item with
' defaults from g_frmMain, and LoadItemToOCX then copies the item into the controls. The handlers
' edit the time list, the allowed and denied format lists, and the excluded-subfolder list.
' cmdOK_Click validates the input, writes the controls back into the item as pipe-joined strings,
' and saves several values under "Config-NewItem" as defaults for the next new item. OK and Cancel
' both hide the form rather than close it, so one instance can be loaded again with another item;
' g_SelectedFolder carries the source list to and from frmSource.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmNewItem
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Gives the form the item to edit: a new item first takes the main form's defaults, then every
	''' control is refilled from it. The Load handler runs the same two steps when the form is first
	''' shown.
	''' </summary>
	Public Sub SetNewBI(ByVal bi As cBackupItem)
		
		BackupItem = bi
		If BackupItem.IsNewItem Then
			LoadDefaultToItem()
		End If
		
		LoadItemToOCX()
		
		' The auto-adjust controls are shown only for AutoAdjust.
		txtAutoAdjustFile.Visible = cbActionType.SelectedIndex = cBackupItem.eActionType.AutoAdjust
		lblAutoAdjustFile.Visible = cbActionType.SelectedIndex = cBackupItem.eActionType.AutoAdjust
		chkAutoAdjustFileReserveOldCopy.Visible = cbActionType.SelectedIndex = cBackupItem.eActionType.AutoAdjust
		' Directory.Exists fails for a pipe-joined list such as "C:\A|D:\B", so the initial path
		' is set only when the source is a single existing folder.
		If cbActionType.SelectedIndex = cBackupItem.eActionType.AutoAdjust AndAlso IO.Directory.Exists(Me.txtSource.Text) Then
			txtAutoAdjustFile.InitialPath = Me.txtSource.Text
		End If
		
	End Sub
	
	''' <summary>
	''' g_SelectedFolder carries the pipe-separated source list into frmSource, and the choice comes
	''' back through it. Each current path becomes a Hashtable key so the tree can mark it as
	''' already selected.
	''' </summary>
	Private Sub cmdSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSource.Click
		
		g_SelectedFolder = Me.txtSource.Text
		Dim d As New Hashtable
		Dim f As String
		Dim frm As New frmSource
		
		If g_SelectedFolder.Length <> 0 Then
			For Each f In g_SelectedFolder.Split("|")
				d(f) = Nothing
			Next
			frm.tvsource.HasSelectedFolder = d
		End If
		
		frm.ShowDialog(Me)
		' An empty result after the dialog leaves the source box unchanged.
		If g_SelectedFolder <> "" Then
			Me.txtSource.Text = g_SelectedFolder
		End If
		
		' The item is named after its source only while the name box is still empty.
		If Me.txtName.Text <> "" Then Exit Sub
		cmdUseSourceName.PerformClick()
	End Sub
	
	
	Private Sub txtHour_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHour.TextChanged
		On Error Resume Next
		' Val reads the leading number, so "25" becomes 1 and "47" becomes 23. Assigning Text
		' raises this event again, but the new value is at most 23, so it stops there.
		If VB.Val(txtHour.Text) > 23 Then
			txtHour.Text = CStr(VB.Val(txtHour.Text) Mod 24)
		End If
	End Sub
	Private Sub txtHour_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtHour.KeyPress
		' Lets through digits (48 to 57), Enter (13), '.' (46) and Backspace (8), and swallows
		' every other key by marking it handled; Enter also adds the current time to the list.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii < 48 Or KeyAscii > 57 Then
			If KeyAscii <> 13 And KeyAscii <> 46 And KeyAscii <> 8 Then
				KeyAscii = 0
			Else
				If KeyAscii = 13 Then
					cmdTimeAdd.PerformClick()
				End If
			End If
		End If
		
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtMinute_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMinute.TextChanged
		On Error Resume Next
		
		If VB.Val(txtMinute.Text) > 59 Then
			txtMinute.Text = CStr(VB.Val(txtMinute.Text) Mod 60)
		End If
	End Sub
	Private Sub txtMinute_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMinute.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii < 48 Or KeyAscii > 57 Then
			If KeyAscii <> 13 And KeyAscii <> 46 And KeyAscii <> 8 Then
				KeyAscii = 0
			Else
				If KeyAscii = 13 Then
					' Same key filter as the hour box, except that Enter calls the click handler
					' directly instead of PerformClick.
					cmdTimeAdd_Click(cmdTimeAdd, New System.EventArgs())
				End If
			End If
		End If
		
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub cmdTimeAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTimeAdd.Click
		
		' Each part is left-padded to two digits: hour "7" and minute "5" give "07:05", and an
		' empty box gives "00". The exact string is then checked so the list holds no duplicate.
		Dim Time As String = VB.Right("00" & txtHour.Text, 2) & ":" & VB.Right("00" & txtMinute.Text, 2)
		
		For Each i As String In lstTime.Items
			If i = Time Then Exit Sub
		Next
		lstTime.Items.Add(Time)
		
	End Sub
	
	Private Sub cmdTimeOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTimeOut.Click
		
		' Removes the selected time, or the first time when nothing is selected; focus returns to
		' the hour box when the list is or becomes empty.
		If lstTime.Items.Count = 0 Then
			txtHour.Focus()
			Exit Sub
		End If
		If lstTime.SelectedIndex = -1 Then
			lstTime.Items.RemoveAt(0)
		Else
			lstTime.Items.RemoveAt(lstTime.SelectedIndex)
		End If
		If lstTime.Items.Count = 0 Then
			txtHour.Focus()
			
		End If
		
	End Sub
	
	Private Sub cmdClearAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearAll.Click
		Dim i As Object
		' Only unchecks the folders; the list itself stays filled.
		For i = 0 To lstDenyFolder.Items.Count - 1
			lstDenyFolder.SetItemChecked(i, False)
		Next
	End Sub
	
	Private Sub lblDenyFolder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblDenyFolder.Click
		
		
		' Subfolders are listed only when IncludeSub is on and there is a source.
		If chkIncludeSub.Checked = False Or txtSource.Text = "" Then
			ShowCritical("Please select source , check IncludeSub and select source.", MyResources.GetString("frmNewItemResStr003"))
			Exit Sub
		End If
		
		Dim str As String
		Dim t As String = lblDenyFolder.Text
		
		' The label shows a busy text while the folders are read, and DoEvents repaints it before
		' the long recursive walk starts.
		lblDenyFolder.Text = MyResources.GetString("frmNewItemResStr001")
		Application.DoEvents()
		lstDenyFolder.Items.Clear()
		
		lstDenyFolder.BeginUpdate()
		For Each str In txtSource.Text.Split("|")
			' Dir returns a non-empty name only when the path exists as a folder, so missing
			' sources in the list are skipped.
			If Dir(str, FileAttribute.Directory) <> "" Then
				Call GetSubFolder(str)
			End If
		Next
		
		lstDenyFolder.EndUpdate()
		lblDenyFolder.Text = t
		If lstDenyFolder.Items.Count = 0 Then
			ShowInformation("The source doesn't have any sub folders.", "")
		End If
	End Sub
	
	''' <summary>
	''' Walks depth first, adding each folder before its own descendants, so every folder is
	''' followed by its subtree in the list. DoEvents on each call keeps the window responsive
	''' during large scans.
	''' </summary>
	Private Sub GetSubFolder(ByVal FolderName As String)
		
		Application.DoEvents()
		Try
			For Each tFolder As String In IO.Directory.GetDirectories(FolderName)
				lstDenyFolder.Items.Add(tFolder)
				Call GetSubFolder(tFolder)
			Next
		Catch ex As UnauthorizedAccessException
			' A folder that may not be read, such as a protected system folder, lists none.
		End Try
	End Sub
	
	''' <summary>
	''' Adds the trimmed pattern to the allowed list. A pattern already in that list is ignored
	''' silently, and one already in the denied list is refused with an error; both comparisons are
	''' exact and case-sensitive.
	''' </summary>
	Private Sub cmdAddGrandList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddGrandList.Click
		Dim str As String
		For Each str In lstAllow.Items
			If str = txtFormat.Text.Trim Then Exit Sub
		Next
		For Each str In lstDeny.Items
			If str = txtFormat.Text.Trim Then
				ShowCritical(MyResources.GetString("frmNewItemResStr004"), "")
				Exit Sub
			End If
		Next
		
		lstAllow.Items.Add(txtFormat.Text.Trim)
		
	End Sub
	
	Private Sub cmdRemoveGrandList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveGrandList.Click
		
		' Removes the selected pattern, or the first pattern when nothing is selected.
		If lstAllow.Items.Count = 0 Then Exit Sub
		If lstAllow.SelectedIndex = -1 Then
			lstAllow.Items.RemoveAt(0)
		Else
			lstAllow.Items.RemoveAt(lstAllow.SelectedIndex)
		End If
		
	End Sub
	
	''' <summary>
	''' Mirror of the allow handler: a pattern can be in only one of the two lists.
	''' </summary>
	Private Sub cmdAddDenyList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddDenyList.Click
		Dim str As String
		For Each str In lstDeny.Items
			If str = txtFormat.Text.Trim Then Exit Sub
		Next
		For Each str In lstAllow.Items
			If str = txtFormat.Text.Trim Then
				ShowCritical(MyResources.GetString("frmNewItemResStr004"), "")
				Exit Sub
			End If
		Next
		
		lstDeny.Items.Add(txtFormat.Text.Trim)
	End Sub
	
	Private Sub cmdRemovedenyList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveDenyList.Click
		
		' Removes the selected pattern, or the first pattern when nothing is selected.
		If lstDeny.Items.Count = 0 Then Exit Sub
		If lstDeny.SelectedIndex = -1 Then
			lstDeny.Items.RemoveAt(0)
		Else
			lstDeny.Items.RemoveAt(lstDeny.SelectedIndex)
		End If
		
	End Sub
	''' <summary>
	''' Copies the defaults held on the main form into the new item; without a main form, the item
	''' keeps its own values. Name and Source are not set here.
	''' </summary>
	Private Sub LoadDefaultToItem()
		
		If g_frmMain Is Nothing Then Exit Sub
		With g_frmMain
			BackupItem.Destination = .g_Destination
			BackupItem.Copies = .g_Copies
			BackupItem.OverWrite = .g_OverWrite
			BackupItem.Enable = .g_Enable
			BackupItem.StartBackup = .g_StartBackup
			BackupItem.Hidden = .g_Hidden
			BackupItem.KeepPath = .g_KeepPath
			BackupItem.IncludeSub = .g_IncludeSub
			BackupItem.ActionType = .g_ActionType
			BackupItem.DynamicDestination = .g_DynamicDestination
			BackupItem.DynamicSource = .g_DynamicSource
			BackupItem.CreateTime = Now.ToString
			BackupItem.AutoAdjustFileReserveOldCopy = True
		End With
	End Sub
	
	Private Sub frmNewItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		' Pages and their buttons are added in the same order, so entries at equal positions in
		' the two lists go together.
		PageArray.Add(pNormal)
		PageArray.Add(pAdvanced)
		PageArray.Add(pFileFormat)
		PageArray.Add(pNewSchedule)
		PageArray.Add(pAdvancedDeny)
		
		ButtonArray.Add(cmdNormal)
		ButtonArray.Add(cmdAdvanced)
		ButtonArray.Add(cmdFileFormat)
		ButtonArray.Add(cmdNewSchedule)
		ButtonArray.Add(cmdAdvancedDeny)
		
		ChangePage_Click(cmdNormal, Nothing)
		
		If BackupItem.IsNewItem Then
			LoadDefaultToItem()
		End If
		
		LoadItemToOCX()
	
		lblFormatHelp.Text = MyResources.GetString("frmNewItemResStr005") & System.Environment.NewLine
		lblFormatHelp.Text = lblFormatHelp.Text & MyResources.GetString("frmNewItemResStr006") & System.Environment.NewLine
		lblFormatHelp.Text = lblFormatHelp.Text & MyResources.GetString("frmNewItemResStr007") & System.Environment.NewLine
		lblFormatHelp.Text = lblFormatHelp.Text & MyResources.GetString("frmNewItemResStr008") & System.Environment.NewLine
		
		' The last saved hour and minute are restored, and the current box text is the default
		' when nothing is stored.
		txtHour.Text = GetSetting(Application.ProductName, "Config-NewItem", "Hour", txtHour.Text)
		txtMinute.Text = GetSetting(Application.ProductName, "Config-NewItem", "Minute", txtMinute.Text)
		' A new item takes the last new item's FreqWeek and ActionType; an item being edited keeps
		' its own.
		If BackupItem.IsNewItem Then
			cbFreqWeek.SelectedIndex = CInt(GetSetting(Application.ProductName, "Config-NewItem", "FreqWeek", CStr(cbFreqWeek.SelectedIndex)))
			cbActionType.SelectedIndex = CInt(GetSetting(Application.ProductName, "Config-NewItem", "ActionType", CStr(cbActionType.SelectedIndex)))
		End If
		' With BINDUSB set, the fourth action type is removed; the count check keeps a later load
		' from removing another entry.
		If BINDUSB AndAlso cbActionType.Items.Count = 4 Then cbActionType.Items.RemoveAt(3)
		Call AddButtonEvent()
	End Sub
	
	Private Sub AddButtonEvent()
		Dim ctl As Control
		' Walks only the form's direct Controls, so buttons nested inside panels or pages get no
		' hover handlers here.
		For Each ctl In Controls
			If TypeOf ctl Is Button Then
				AddHandler ctl.MouseEnter, AddressOf Button_MouseEnter
				AddHandler ctl.MouseLeave, AddressOf Button_MouseLeave
			End If
		Next
	End Sub
	
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		If txtName.Text.Length = 0 OrElse txtSource.Text.Length = 0 OrElse txtDestination.Text.Length = 0 Then
			ShowCritical(MyResources.GetString("frmNewItemResStr009"), "")
			Exit Sub
		End If
		
		' The same CheckIsValidSource test is used for both the source and the destination text.
		If cBackupItem.CheckIsValidSource(txtSource.Text) = False Then
			ShowCritical(MyResources.GetString("frmNewItemResStr010"), "")
			Exit Sub
		End If
		
		If cBackupItem.CheckIsValidSource(txtDestination.Text) = False Then
			ShowCritical(MyResources.GetString("frmNewItemResStr011"), "")
			Exit Sub
		End If
		
		Dim bi As cBackupItem
		' Names must be unique across the collection; Equals skips the item being edited, so
		' saving it under its own name passes.
		For Each bi In cBackupItem.BackupCollecion
			If bi.Equals(BackupItem) = False Then
				If bi.Name = txtName.Text Then
					ShowCritical(MyResources.GetString("frmNewItemResStr012"), "")
					Exit Sub
				End If
			End If
		Next
		
		Select Case cbActionType.SelectedIndex
			Case cBackupItem.eActionType.Backup, cBackupItem.eActionType.Restore, cBackupItem.eActionType.Synchronize
			Case cBackupItem.eActionType.AutoAdjust
				' AutoAdjust accepts only one source folder, and the auto-adjust file path must
				' contain the source path as text.
				If txtSource.Text.IndexOf("|") <> -1 Then
					ShowCritical(MyResources.GetString("frmNewItemResStr013"), "")
					Exit Sub
				End If
				' This is a plain text test: source "C:\Data" with auto-adjust file
				' "C:\Data\list.txt" passes, while "D:\list.txt" is refused.
				If txtAutoAdjustFile.Text.IndexOf(txtSource.Text) = -1 Then
					ShowCritical(MyResources.GetString("frmNewItemResStr014"), "")
					Exit Sub
				Else
					BackupItem.AutoAdjustFile = txtAutoAdjustFile.Text
				End If
		End Select
		
		' Restore and Synchronize without KeepPath accept only one source.
		If chkKeepPath.Checked = False AndAlso (cbActionType.SelectedIndex = cBackupItem.eActionType.Restore OrElse cbActionType.SelectedIndex = cBackupItem.eActionType.Synchronize) Then
			If Me.txtSource.Text.Split("|").Length > 1 Then
				ShowCritical(MyResources.GetString("frmNewItemResStr015"), "")
				Exit Sub
			End If
		End If
		
		With BackupItem
			.Name = txtName.Text
			.Source = txtSource.Text
			.Destination = txtDestination.Text
			' CByte accepts only whole values from 0 to 255; anything else raises an exception
			' before the remaining fields are written.
			.Copies = CByte(txtCopies.Text)
			.OverWrite = chkOverWrite.Checked
			.Enable = chkEnable.Checked
			.StartBackup = chkStartBackup.Checked
			.Hidden = chkHidden.Checked
			.KeepPath = chkKeepPath.Checked
			.IncludeSub = chkIncludeSub.Checked
			.ActionType = cbActionType.SelectedIndex
			' The box holds kilobytes: 100 is stored as 102400 bytes.
			.MaxFileLenToDeny = CDbl(txtMaxFileLenToDeny.Text) * 1024 '1byte
			
			
			' The first three characters, such as "D:\", give the drive; with several sources,
			' only the first path's drive is recorded.
			.DestinationVolume = GetDriveID(.Destination.Substring(0, 3)) 'd:
			.SourceVolume = GetDriveID(.Source.Substring(0, 3)) 'd:
			.DynamicDestination = chkDynamicDestination.Checked
			.DynamicSource = chkDynamicSource.Checked
			
			.AutoAdjustFileReserveOldCopy = chkAutoAdjustFileReserveOldCopy.Checked
			
			Dim ok As Boolean
			Dim i, t As Integer
			
			
			' An empty time list defaults to 20:00, and no checked day defaults to entry 7, so at
			' least one time is always encoded.
			If lstTime.Items.Count = 0 Then lstTime.Items.Add("20:00")
			For i = 0 To lstDate.Items.Count - 1
				ok = ok Or lstDate.GetItemChecked(i)
			Next
			
			If ok = False Then
				lstDate.SetItemChecked(7, True)
				lstDate.SelectedIndex = 7
			End If
			
			.Schedule = ""
			
			' Entry 7 is indeterminate when only some days are checked, which is not every day.
			If lstDate.GetItemCheckState(7) <> CheckState.Checked Then
				' Count - 2 stops before entry 7, so only the single days 0 to 6 are written.
				For i = 0 To lstDate.Items.Count - 2
					If lstDate.GetItemChecked(i) Then
						For t = 0 To lstTime.Items.Count - 1
							' Each checked day is paired with every time: days 1 and 3 with 08:00
							' and 20:00 give "|1|08:00|1|20:00|3|08:00|3|20:00".
							.Schedule = .Schedule & "|" & i & "|" & lstTime.Items(t).ToString
						Next
					End If
				Next
			Else
				For t = 0 To lstTime.Items.Count - 1
					' Every day is one entry 7 per time, e.g. "|7|20:00", the same form as the
					' default schedule that LoadItemToOCX reads.
					.Schedule = .Schedule & "|7|" & lstTime.Items(t)
				Next
			End If
			' Drops the leading pipe that each appended pair begins with.
			.Schedule = .Schedule.Substring(1)
			
			' An empty allow list means all files. Reaching "*.*" replaces everything gathered so
			' far: ["*.doc", "*.*", "*.txt"] is stored as "*.*".
			If lstAllow.Items.Count = 0 Then lstAllow.Items.Add("*.*")
			.FormatAllow = ""
			For i = 0 To lstAllow.Items.Count - 1
				If lstAllow.Items(i).ToString = "*.*" Then
					.FormatAllow = "|*.*"
					Exit For
				Else
					.FormatAllow = .FormatAllow & "|" & lstAllow.Items(i).ToString
				End If
			Next
			' Under Option Strict Off, a non-zero Length counts as True, so the leading pipe is
			' stripped only from a non-empty list.
			If .FormatAllow.Length Then .FormatAllow = .FormatAllow.Substring(1)
			
			
			.FormatDeny = ""
			For i = 0 To lstDeny.Items.Count - 1
				.FormatDeny = .FormatDeny & "|" & lstDeny.Items(i)
			Next
			If .FormatDeny.Length Then .FormatDeny = .FormatDeny.Substring(1)
			
			' DenyFolder is rebuilt only when subfolders are included and the list was filled;
			' otherwise the item keeps the DenyFolder it already had. The checked paths become
			' Hashtable keys.
			If chkIncludeSub.Checked AndAlso lstDenyFolder.Items.Count Then
				.DenyFolder = New Collections.Hashtable
				For i = 0 To lstDenyFolder.Items.Count - 1
					If lstDenyFolder.GetItemChecked(i) Then
						.DenyFolder.Add(lstDenyFolder.Items(i), Nothing)
					End If
				Next
			End If
			.FreqWeek = cbFreqWeek.SelectedIndex
			' These values become the defaults that LoadItemToOCX and the Load handler read for
			' the next new item.
			Call SaveSetting(Application.ProductName, "Config-NewItem", "Schedule", .Schedule)
			Call SaveSetting(Application.ProductName, "Config-NewItem", "FormatAllow", .FormatAllow)
			Call SaveSetting(Application.ProductName, "Config-NewItem", "FormatDeny", .FormatDeny)
			Call SaveSetting(Application.ProductName, "Config-NewItem", "Hour", txtHour.Text)
			Call SaveSetting(Application.ProductName, "Config-NewItem", "Minute", txtMinute.Text)
			Call SaveSetting(Application.ProductName, "Config-NewItem", "FreqWeek", CStr(cbFreqWeek.SelectedIndex))
			Call SaveSetting(Application.ProductName, "Config-NewItem", "ActionType", CStr(cbActionType.SelectedIndex))
			
			' A new item's creation time is its first save, not the moment its defaults were
			' loaded.
			If .IsNewItem Then .CreateTime = Now.ToString
			.HasChanged = True
			' Clearing IsNewItem makes the next LoadItemToOCX read this item's own schedule and
			' formats instead of the saved defaults.
			.IsNewItem = False
			
		End With
		
		' The form is hidden, not closed, so the same instance can be reused by SetNewBI.
		Me.DialogResult = Windows.Forms.DialogResult.OK
		Hide()
		g_frmMain.Activate()
	End Sub
	
	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		' A new item is left with an empty name and HasChanged False; nothing on the controls is
		' copied back.
		If BackupItem.IsNewItem Then BackupItem.Name = ""
		BackupItem.HasChanged = False
		Me.DialogResult = Windows.Forms.DialogResult.Cancel
		Hide()
		g_frmMain.Activate()
	End Sub
	
	''' <summary>
	''' Fills every control from BackupItem. A new item takes its schedule and format lists from the
	''' saved defaults, and an edited item from its own fields.
	''' </summary>
	Public Sub LoadItemToOCX()
		With BackupItem
			txtName.Text = .Name
			txtSource.Text = .Source
			txtDestination.Text = .Destination
			txtCopies.Text = CStr(.Copies)
			chkOverWrite.Checked = .OverWrite
			chkEnable.Checked = .Enable
			chkStartBackup.Checked = .StartBackup
			chkHidden.Checked = .Hidden
			chkKeepPath.Checked = .KeepPath
			chkIncludeSub.Checked = .IncludeSub
			cbActionType.SelectedIndex = .ActionType
			' Integer division turns stored bytes back into whole kilobytes: 102400 shows 100 and
			' 1500 shows 1.
			txtMaxFileLenToDeny.Text = CStr(CDbl(CStr(.MaxFileLenToDeny)) \ 1024)
			lblCreateTime.Text = "CreateTime: " & .CreateTime
			chkAutoAdjustFileReserveOldCopy.Checked = .AutoAdjustFileReserveOldCopy
			chkDynamicSource.Checked = .DynamicSource
			chkDynamicDestination.Checked = .DynamicDestination
			Dim sshedule As String
			Dim sallow As String
			Dim sdeny As String
			
			If .IsNewItem Then
				sshedule = GetSetting(Application.ProductName, "Config-NewItem", "Schedule", "7|20:00")
				sallow = GetSetting(Application.ProductName, "Config-NewItem", "FormatAllow", "*.*")
				sdeny = GetSetting(Application.ProductName, "Config-NewItem", "FormatDeny", "")
			Else
				sshedule = .Schedule
				sallow = .FormatAllow
				sdeny = .FormatDeny
			End If
			
			lstAllow.Items.Clear()
			lstDeny.Items.Clear()
			lstTime.Items.Clear()
			Dim t As String
			For Each t In sallow.Split("|")
				If t <> "" Then
					lstAllow.Items.Add(t.Trim)
				End If
			Next
			For Each t In sdeny.Split("|")
				If t <> "" Then
					lstDeny.Items.Add(t.Trim)
				End If
			Next
			' An empty schedule leaves the time list empty and the day checks as they were.
			If sshedule.Length Then
				Dim fields() As String = sshedule.Split("|")
				Dim i As Integer
				' The fields alternate day and time, so odd indices are times (duplicates dropped)
				' and even indices are days: "1|08:00|3|08:00" lists 08:00 once and checks days 1
				' and 3.
				For i = 1 To fields.Length - 1 Step 2
					If lstTime.Items.IndexOf(fields(i)) = -1 Then
						lstTime.Items.Add(fields(i).Trim)
					End If
				Next
				
				' The editor is reused: the last item's days are cleared first.
				For i = 0 To lstDate.Items.Count - 1
					lstDate.SetItemChecked(i, False)
				Next
				For i = 0 To fields.Length - 1 Step 2
					lstDate.SetItemChecked(CInt(fields(i)), True)
				Next
				
			End If
			cbFreqWeek.SelectedIndex = .FreqWeek
		End With
		
	End Sub
	''' <summary>
	''' Entries 0 to 6 are single days and entry 7 sums them up. Clicking a day sets entry 7 to
	''' Checked when all seven are checked, Unchecked when none are, and Indeterminate otherwise.
	''' Clicking entry 7 copies its state to every day.
	''' </summary>
	Private Sub lstDate_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDate.MouseUp
		
		If lstDate.SelectedIndex <> 7 Then
			Dim i As Short
			Dim allcheck As Boolean = True
			Dim minicheck As Boolean = False
			For i = 0 To 6
				allcheck = allcheck And lstDate.GetItemChecked(i)
				minicheck = minicheck Or lstDate.GetItemChecked(i)
			Next
			If allcheck Then
				lstDate.SetItemCheckState(7, CheckState.Checked)
			Else
				If minicheck = False Then
					lstDate.SetItemCheckState(7, CheckState.Unchecked)
				Else
					lstDate.SetItemCheckState(7, CheckState.Indeterminate)
				End If
			End If
		Else
			Dim i As Short
			For i = 0 To 6
				lstDate.SetItemChecked(i, lstDate.GetItemChecked(lstDate.SelectedIndex))
			Next
		End If
		
	End Sub
	
	Private Sub cmdDenuByStr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDenuByStr.Click
		' Checks every listed folder whose path contains the text, ignoring case: "temp" checks
		' "C:\Data\Temp\x". It never unchecks a folder, and an empty answer does nothing.
		Dim s As String = InputBox(MyResources.GetString("frmNewItemResStr017"), MyResources.GetString("frmNewItemResStr018"), MyResources.GetString("frmNewItemResStr019"))
		If s = "" Then Exit Sub
		Dim t As Integer
		For t = 0 To lstDenyFolder.Items.Count - 1
			If lstDenyFolder.Items(t).ToString.ToUpper.IndexOf(s.ToUpper) <> -1 Then
				lstDenyFolder.SetItemChecked(t, True)
			End If
		Next
	End Sub
	
End Class
