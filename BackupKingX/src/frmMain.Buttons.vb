' Runs the main form's toolbar buttons, mouse dragging and view filters. Most buttons place a
' child dialog over the pDefault panel, slide it in with AnimateWindow and show it modally. While
' the dialog is open, lblNowPage shows the button's caption, and the old caption comes back
' afterwards. The shared ChildWindow field tracks that dialog, so frmMain_Move can keep it aligned
' while the form moves. Button images are embedded GIF resources named from the product name and
' the button name without its three-letter prefix. A non-Nothing Tag marks a button as toggled or
' pressed, and several buttons just forward to menu handlers.
Option Explicit On

Imports Microsoft.Win32
Imports System.IO
Imports System.Security.Permissions

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

	Private Sub cmdOneButtonBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOneButtonBackup.Click
		' This only opens while no child window is tracked in ChildWindow.
		If ChildWindow Is Nothing Then
			Dim sTempText As String = Me.lblNowPage.Text
			Me.lblNowPage.Text = Me.cmdOneButtonBackup.Text
			ChildWindow = New frmUsbDisk
			ChildWindow.Owner = Me
			ChildWindow.Left = Me.Left + Me.pDefault.Left
			' pDefault.Top is measured inside the client area, so the caption height is added when
			' the form has a border. For example, a form Top of 100, a pDefault.Top of 40 and a
			' caption of 23 give 163.
			ChildWindow.Top = Me.Top + Me.pDefault.Top + IIf(Me.FormBorderStyle <> FormBorderStyle.None, SystemInformation.CaptionHeight, 0)

			' Animates the child's window handle over 1000 ms before the modal show.
			AnimateWindow(ChildWindow.Handle.ToInt32, 1000, 131077)
			ChildWindow.ShowDialog(Me)
			' ShowDialog blocks until the dialog closes, so the old caption is only restored after
			' the user finishes.
			Me.lblNowPage.Text = sTempText
		End If
	End Sub
	Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
		' Forwards to the menu handler with Nothing arguments, so the button and the menu share
		' one code path.
		Me.mnuDeleteItem_Click(Nothing, Nothing)
	End Sub

	Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCreate.Click
		' Shows the pressed image. For cmdCreate, Substring(3) gives "Create", so the resource is
		' "<ProductName>.CreateD.gif".
		Me.cmdCreate.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & Me.cmdCreate.Name.Substring(3) & "D.gif"))
		Dim sTempText As String = Me.lblNowPage.Text
		Me.lblNowPage.Text = Me.cmdCreate.Text '新增任务
		Dim oBackupItem As New cBackupItem
		' The wizard form is created once and reused, but it gets a fresh cBackupItem on every
		' click.
		If g_frmWizard Is Nothing Then
			g_frmWizard = New frmWizard(oBackupItem)
		Else
			g_frmWizard.BackupItem = oBackupItem
		End If

		ChildWindow = g_frmWizard
		ChildWindow.Left = Me.Left + Me.pDefault.Left
		ChildWindow.Top = Me.Top + Me.pDefault.Top + IIf(Me.FormBorderStyle <> FormBorderStyle.None, SystemInformation.CaptionHeight, 0)

		AnimateWindow(ChildWindow.Handle.ToInt32, 1000, 131077)
		ChildWindow.ShowDialog(Me)
		Me.lblNowPage.Text = sTempText
	End Sub

	Private Sub cmdModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModify.Click

		Dim oBI As cBackupItem
		Dim pLVI As ListViewItem
		' In check-box mode the checked rows are edited, otherwise the selected rows. Both
		' collections are read through IList.
		Dim lstSelected As System.Collections.IList = IIf(mnuUseCheckBox.Checked, Me.lvMain.CheckedItems, Me.lvMain.SelectedItems)
		If lstSelected.Count = 0 Then Exit Sub
		Me.cmdModify.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & Me.cmdModify.Name.Substring(3) & "D.gif"))

		' Each item's editor opens modally in turn, and the next one only appears after the
		' previous one closes.
		For Each pLVI In lstSelected
			oBI = pLVI.Tag
			If Not oBI Is Nothing Then
				Dim sOldName As String = oBI.Name

				' HasChanged is cleared first, so after the dialog it is True only if the editor
				' set it.
				oBI.HasChanged = False
				If g_frmNewItem Is Nothing Then
					g_frmNewItem = New frmNewItem(oBI)
				Else
					g_frmNewItem.SetNewBI(oBI)
				End If

				ChildWindow = g_frmNewItem
				ChildWindow.Left = Me.Left + Me.pDefault.Left
				ChildWindow.Top = Me.Top + Me.pDefault.Top + IIf(Me.FormBorderStyle <> FormBorderStyle.None, SystemInformation.CaptionHeight, 0)

				AnimateWindow(ChildWindow.Handle.ToInt32, 1000, 131077)
				ChildWindow.ShowDialog(Me)

				' The first item left unchanged ends the whole handler, so any items after it are
				' not opened.
				If oBI.HasChanged = False Then Exit Sub

				' After a rename, the XML under the old name is deleted so that two records don't
				' describe one item.
				If oBI.Name <> sOldName Then '在修改的过程中修改了名称，所以在文件中要删除原先旧名称的记录
					If File.Exists(Path.Combine(Me.g_BackupItemFolder, sOldName & ".xml")) Then
						File.Delete(Path.Combine(Me.g_BackupItemFolder, sOldName & ".xml"))
					End If
				End If
				' The item is written straight to disk only when mnuSaveDataInTime is checked.
				If Me.mnuSaveDataInTime.Checked Then
					oBI.SerializeMe(Path.Combine(Me.g_BackupItemFolder, oBI.Name & ".xml"))
				End If
			End If
		Next pLVI
	End Sub

	Private Sub cmdSetMailBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSetMailBackup.Click
		If Me.lvMailBackup.SelectedItems.Count = 0 Then Exit Sub

		' Swaps the mail panel back to the default panel and clears ChildWindow before running the
		' chosen mail project.
		pMailBackup.Visible = False
		pDefault.Visible = True
		ChildWindow = Nothing
		' Only the first selected entry decides the action: 0 and 1 run menu handlers, and 2 just
		' shows a message.
		Select Case lvMailBackup.SelectedIndices(0)
			Case 0 'Outlook
				mnuInCommonUseProjectOutlook_Click(Nothing, Nothing)
			Case 1
				mnuInCommonUseProjectOutlookExpress_Click(Nothing, Nothing)
			Case 2
				MsgBox("Nothing")
		End Select
	End Sub

	Private Sub Form_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
		' Stores the press point in client coordinates. Dragging moves the form by how far the
		' pointer drifts from this point.
		MouseDownX = e.X
		MouseDownY = e.Y
		MouseIsDown = True
	End Sub

	Private Sub Form_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
		MouseIsDown = False
	End Sub

	Private Sub Form_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
		If MouseIsDown Then
			' The form follows the pointer, so each move is measured against the same press point.
			' For example, pressing at X 50 and moving to 60 shifts Left by 10.
			Me.Left += (e.X - MouseDownX)
			Me.Top += (e.Y - MouseDownY)
		End If
	End Sub

	Private Sub frmMain_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
		' This only runs while a child window is tracked.
		If ChildWindow Is Nothing Then Exit Sub

		ChildWindow.Left = Me.Left + Me.pDefault.Left
		ChildWindow.Top = Me.Top + Me.pDefault.Top + IIf(Me.FormBorderStyle <> FormBorderStyle.None, SystemInformation.CaptionHeight, 0)
	End Sub

	Public Sub SetMsg(ByVal Msg As String)
		' The same message goes to the status bar panel, the label and the label's tooltip.
		Me.sbpMsg.Text = Msg
		Me.lblMsg.Text = Msg
		Me.ttMain.SetToolTip(Me.lblMsg, Msg)
	End Sub

	Private Sub cmdExecute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStart.Click
		Me.mnuStartAction_Click(Nothing, Nothing)
	End Sub

	Private Sub cmdPause_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPause.Click
		' The popup sets the pause item's text from the selected jobs, which the click reads.
		Me.mnuAction_Popup(Nothing, Nothing)
		Me.mnuPauseAction_Click(mnuPauseAction, Nothing)
	End Sub

	Private Sub cmdStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStop.Click
		Me.mnuStopAction_Click(Nothing, Nothing)
	End Sub

	Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim oB As Button = sender
		' A toggled button keeps its pressed image, so hovering does not replace it.
		If Not oB.Tag Is Nothing Then Exit Sub
		SetButtonImage(oB, Application.ProductName & "." & oB.Name.Substring(3) & "M.gif")
	End Sub

	Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim oB As Button = sender
		' On leave, a toggled button goes back to its "D" image and an untoggled one to its plain
		' image.
		SetButtonImage(oB, Application.ProductName & "." & oB.Name.Substring(3) & IIf(oB.Tag Is Nothing, "", "D") & ".gif")
	End Sub

	''' <summary>
	''' Walks every descendant control recursively, but attaches hover handlers only to Buttons.
	''' </summary>
	Private Sub AddButtonEvent(ByVal pc As Control)
		Dim oC As Control
		For Each oC In pc.Controls
			If TypeOf oC Is Button Then
				AddHandler oC.MouseEnter, AddressOf Button_MouseEnter
				AddHandler oC.MouseLeave, AddressOf Button_MouseLeave
			End If
			AddButtonEvent(oC)
		Next oC
	End Sub

	Private Sub cmdViewBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdViewRestore.Click, cmdViewBackup.Click, cmdViewSynchronize.Click
		Dim oB As Button = sender
		' In radio mode a click always marks the button toggled. Otherwise a click flips its
		' state.
		If oB.Tag Is Nothing OrElse ViewTypeIsRadio Then
			oB.Tag = "Clicked"
			oB.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & oB.Name.Substring(3) & "D.gif"))
		Else
			oB.Tag = Nothing
			oB.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & oB.Name.Substring(3) & ".gif"))
		End If

		' In radio mode the list is cleared and the other two view buttons are untoggled, so
		' exactly one action type is shown.
		If Me.ViewTypeIsRadio Then
			Me.lvMain.Items.Clear()
			Select Case oB.Name
				Case Me.cmdViewBackup.Name
					Me.cmdViewRestore.Tag = Nothing
					Me.cmdViewRestore.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & Me.cmdViewRestore.Name.Substring(3) & ".gif"))
					Me.cmdViewSynchronize.Tag = Nothing
					Me.cmdViewSynchronize.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & Me.cmdViewSynchronize.Name.Substring(3) & ".gif"))
				Case Me.cmdViewRestore.Name
					Me.cmdViewBackup.Tag = Nothing
					Me.cmdViewBackup.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & Me.cmdViewBackup.Name.Substring(3) & ".gif"))
					Me.cmdViewSynchronize.Tag = Nothing
					Me.cmdViewSynchronize.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & Me.cmdViewSynchronize.Name.Substring(3) & ".gif"))
				Case Me.cmdViewSynchronize.Name
					Me.cmdViewBackup.Tag = Nothing
					Me.cmdViewBackup.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & Me.cmdViewBackup.Name.Substring(3) & ".gif"))
					Me.cmdViewRestore.Tag = Nothing
					Me.cmdViewRestore.BackgroundImage = Image.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(Application.ProductName & "." & Me.cmdViewRestore.Name.Substring(3) & ".gif"))
			End Select
		End If

		' The enum member's name is compared with the text in the action-type column.
		Dim sActionType As String
		Select Case oB.Name
			Case Me.cmdViewBackup.Name
				sActionType = [Enum].GetName(GetType(cBackupItem.eActionType), cBackupItem.eActionType.Backup)
			Case Me.cmdViewRestore.Name
				sActionType = [Enum].GetName(GetType(cBackupItem.eActionType), cBackupItem.eActionType.Restore)
			Case Me.cmdViewSynchronize.Name
				sActionType = [Enum].GetName(GetType(cBackupItem.eActionType), cBackupItem.eActionType.Synchronize)
		End Select
		' Untoggling removes the matching rows from lvMain, and toggling re-adds matching rows
		' from aListViewItem.
		If oB.Tag Is Nothing Then
			For Each pLVI As ListViewItem In Me.lvMain.Items
				If pLVI.SubItems(chActionType.Index).Text = sActionType Then
					pLVI.Remove()
				End If
			Next pLVI
		Else
			For Each pLVI As ListViewItem In aListViewItem
				If pLVI.SubItems(chActionType.Index).Text = sActionType Then
					Me.lvMain.Items.Add(pLVI)
				End If
			Next pLVI
		End If
	End Sub

End Class
