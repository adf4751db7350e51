''' <summary>
''' A dialog for choosing which backup items go on the USB disk list, by moving item names between
''' an available list box and a selected list box. On load, it reads the saved ids from the
''' application settings and places each backup item in one of the two boxes. OK maps the selected
''' names back to ids and saves them, while Cancel and Exit only close the dialog and reactivate the
''' main form. Buttons swap their images on mouse enter and leave through handlers attached at load.
''' </summary>
Public Class frmUsbDisk
	Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

	Public Sub New()
		MyBase.New()

		'该调用是 Windows 窗体设计器所必需的。
		InitializeComponent()

		'在 InitializeComponent() 调用之后添加任何初始化


	End Sub


#End Region

	Private Sub frmDisk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim sBackupItemId() As String
		Dim oBackupItem As cBackupItem
		Dim i As Integer

		' Each saved id is preceded by "|", so "|3|7" splits into "", "3", "7"; the loop below
		' starts at index 1 to skip that empty first element. With no saved setting, only ""
		' remains and every item goes to the available list.
		sBackupItemId = GetSetting(Application.ProductName, "UsbDisk", "AllId", "").Split("|"c)
		For Each oBackupItem In cBackupItem.BackupCollecion
			For i = 1 To sBackupItemId.Length - 1
				If (oBackupItem.Id = CDbl(sBackupItemId(i))) Then
					Me.lbSelected.Items.Add(oBackupItem.Name)
					' The jump skips the add to the available list, so each item lands in exactly
					' one box.
					GoTo NextItem
				End If
			Next
			Me.lbExistItem.Items.Add(oBackupItem.Name)
NextItem:
		Next

		AddButtonEvent()
	End Sub
	''添加按钮事件，为了方便处理
	Private Sub AddButtonEvent()
		Dim oControl As Windows.Forms.Control
		' Only direct children of the form are visited, so buttons nested in containers get no
		' hover handlers.
		For Each oControl In Me.Controls
			If TypeOf oControl Is Windows.Forms.Button Then
				AddHandler oControl.MouseEnter, AddressOf Button_MouseEnter
				AddHandler oControl.MouseLeave, AddressOf Button_MouseLeave
			End If
		Next
	End Sub
	Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

		If Me.lbExistItem.SelectedIndex = -1 Then
			Exit Sub
		End If

		Me.lbSelected.Items.Add(Me.lbExistItem.SelectedItem.ToString)
		Me.lbExistItem.Items.Remove(Me.lbExistItem.SelectedItem)

	End Sub

	Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click

		If Me.lbSelected.SelectedIndex = -1 Then
			Exit Sub
		End If

		Me.lbExistItem.Items.Add(Me.lbSelected.SelectedItem.ToString)
		Me.lbSelected.Items.RemoveAt(Me.lbSelected.SelectedIndex)

	End Sub

	Private Sub tmrDiskSignal_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDiskSignal.Tick

	End Sub


	Private Sub cmdAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddAll.Click
		Dim i As Integer
		For i = 0 To Me.lbExistItem.Items.Count - 1
			Me.lbSelected.Items.Add(Me.lbExistItem.Items(i))
		Next
		Me.lbExistItem.Items.Clear()
	End Sub


	Private Sub cmdRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveAll.Click
		Dim i As Integer
		For i = 0 To Me.lbSelected.Items.Count - 1
			Me.lbExistItem.Items.Add(Me.lbSelected.Items(i))
		Next
		Me.lbSelected.Items.Clear()
	End Sub

	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
		g_frmMain.Activate()
	End Sub

	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		Dim oBackupItem As cBackupItem
		Dim i As Integer
		Dim sBuilder As New Text.StringBuilder

		' Items are matched by name, so a selected name shared by two backup items appends both of
		' their ids.
		For i = 0 To Me.lbSelected.Items.Count - 1
			For Each oBackupItem In cBackupItem.BackupCollecion
				If oBackupItem.Name = Me.lbSelected.Items(i).ToString Then ''找到该项目
					' The leading "|" gives the format the load code expects to split.
					sBuilder.Append("|" + CStr(oBackupItem.Id))
				End If
			Next
		Next

		SaveSetting(Application.ProductName, "UsbDisk", "AllId", sBuilder.ToString)

		Me.Close()
		g_frmMain.Activate()
	End Sub

	Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim oButton As Windows.Forms.Button = CType(sender, Windows.Forms.Button)

		' For example, a button named "cmdOK" shows ProductName & ".OKM.gif" on hover and
		' ProductName & ".OK.gif" on leave.
		SetButtonImage(oButton, Application.ProductName & "." & oButton.Name.Substring(3) & "M.gif")
	End Sub

	Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim oButton As Windows.Forms.Button = CType(sender, Windows.Forms.Button)

		SetButtonImage(oButton, Application.ProductName & "." & oButton.Name.Substring(3) & ".gif")
	End Sub

	Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
		' Reuses Cancel's close-and-reactivate path.
		cmdCancel_Click(Nothing, Nothing)
	End Sub
End Class
