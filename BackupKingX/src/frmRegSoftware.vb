' Exports the registry keys checked in the tree to .reg files by running regedit, and writes two
' batch scripts into the destination folder: one that re-imports those files and one that exports
' the same keys again. A menu command imports every .reg file in that folder, and another passes
' each checked key path to the main form. The destination text box is the only state shared by the
' export and import handlers.
Option Strict On
Option Explicit On 

Imports System.IO
Public Class frmRegSoftware
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '此為 Windows Form 設計工具所需的呼叫。
        InitializeComponent()

        'InitializeComponent() 呼叫後加入任何初始設定
    End Sub

    Private Sub cmdStartCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartCreate.Click
        Dim SW_WRI As StreamWriter = Nothing
        Dim SW_BACKUP As StreamWriter = Nothing
        Try
            Dim strOneTimeKey As String
            Dim strInfoFilePath As String
            Dim exportedFiles As New Collections.Generic.HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            If Directory.Exists(txtDestination.Text) = False Then
                Directory.CreateDirectory(txtDestination.Text)
                If Directory.Exists(txtDestination.Text) = False Then
                    ShowCritical(MyResources.GetString("frmRegSoftwareResStr001"), "")
                    Exit Sub
                End If
            End If
            ' Encoding.Default writes the scripts in the system ANSI code page, which is what
            ' cmd.exe reads for batch files. Both writers truncate any existing script because
            ' append is False.
            SW_WRI = New StreamWriter(System.IO.Path.Combine(txtDestination.Text, "Restore_Software_Info.bat"), False, System.Text.Encoding.Default)
            SW_BACKUP = New StreamWriter(System.IO.Path.Combine(txtDestination.Text, "SWBackup_Software_Info.bat"), False, System.Text.Encoding.Default)
            SW_WRI.WriteLine("Echo Restore Software Info")
            SW_WRI.WriteLine("Echo by ExampleSoft")
            SW_BACKUP.WriteLine("Echo Backup Software Info")
            SW_BACKUP.WriteLine("Echo by ExampleSoft")
            For Each strOneTimeKey In tvRegistry.GetCheckedPath("|", False).Split(New Char() {"|"c})
                ' The file is named after the last path segment, e.g.
                ' "HKEY_CURRENT_USER\Software\Foo" gives "Foo.reg". A later key ending in the same
                ' name is named after its whole path, e.g. "HKEY_LOCAL_MACHINE_Software_Foo.reg".
                strInfoFilePath = System.IO.Path.Combine(txtDestination.Text, strOneTimeKey.Substring(strOneTimeKey.LastIndexOf("\") + 1) & ".reg")
                ' Only the short name is recorded in the set, so the full-path name is used for
                ' the second and any later key ending in the same segment.
                If Not exportedFiles.Add(strInfoFilePath) Then strInfoFilePath = System.IO.Path.Combine(txtDestination.Text, strOneTimeKey.Replace("\", "_") & ".reg")
                If IO.File.Exists(strInfoFilePath) Then
                    If chkOverwrite.Checked Then
                        IO.File.Delete(strInfoFilePath)
                    Else
                        ' A skipped key gets no line in either script, so the scripts list only
                        ' keys exported in this run.
                        Continue For
                    End If
                End If
                ' Process.Start returns without waiting, so regedit may still be writing the file
                ' when the scripts are finished and the message box appears.
                Process.Start("regedit.exe", "/e """ & strInfoFilePath & """ """ & strOneTimeKey & """")
                ' Only the file name is written, so the restore script works only when run with
                ' the destination folder as its current directory.
                SW_WRI.WriteLine("regedit.exe " & CStr(IIf(chkQuiet.Checked, "/s ", "")) & """" & System.IO.Path.GetFileName(strInfoFilePath) & """")
                SW_BACKUP.WriteLine("regedit.exe /e """ & System.IO.Path.GetFileName(strInfoFilePath) & """ """ & strOneTimeKey & """")
            Next
            SW_WRI.WriteLine("Echo Congratulation! Restore Software Info successfully.")
            SW_WRI.Close()
            SW_BACKUP.WriteLine("Echo Congratulation! Backup Software Info successfully.")
            SW_BACKUP.Close()
            If MsgBox(MyResources.GetString("frmRegSoftwareResStr002") & Environment.NewLine & MyResources.GetString("frmRegSoftwareResStr003") & Environment.NewLine & MyResources.GetString("frmRegSoftwareResStr004"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ' strInfoFilePath holds the path from the last loop pass, and its directory is the
                ' destination folder.
                Process.Start("explorer.exe", Path.GetDirectoryName(strInfoFilePath))
            End If
        Catch ex As Exception
            ShowCritical(MyResources.GetString("frmRegSoftwareResStr005") & ex.Message, "")
        Finally
            ' Runs on every exit path and closes writers left open when an exception skipped the
            ' Close calls above; calling Close again after a normal close does nothing more.
            If SW_WRI IsNot Nothing Then SW_WRI.Close()
            If SW_BACKUP IsNot Nothing Then SW_BACKUP.Close()
        End Try
    End Sub

    Private Sub mnuRecover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecover.Click

        If Not System.IO.Directory.Exists(txtDestination.Text) Then
            ShowCritical(MyResources.GetString("frmRegSoftwareResStr007"), "")
            Exit Sub
        End If
        Dim strFN As String
        ' Every .reg file in the folder is imported, including ones not written by this form, and
        ' each import starts without waiting for the previous one.
        For Each strFN In System.IO.Directory.GetFiles(txtDestination.Text, "*.reg")
            Process.Start("regedit.exe", CStr(IIf(chkQuiet.Checked, "/s ", "")) & """" & strFN & """")
        Next
        ShowInformation(MyResources.GetString("frmRegSoftwareResStr006"), "")
    End Sub

    Private Sub mnuAddKeyToRegItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddKeyToRegItem.Click
        Dim strOneTimeKey As String
        For Each strOneTimeKey In tvRegistry.GetCheckedPath("|", False).Split(New Char() {"|"c})
            g_frmMain.AddRegItemFromKey(strOneTimeKey)
        Next
        ShowInformation(MyResources.GetString("frmRegSoftwareResStr008"), "")
    End Sub
End Class
