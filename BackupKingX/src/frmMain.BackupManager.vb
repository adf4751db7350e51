' Polls backup items on a timer and, once every item has loaded, sends each one flagged for backup
' to a thread-pool worker. A help handler opens the help file next to the executable.
Imports System.IO
Imports System.Threading
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub tmrBackupManage_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBackupManage.Tick
        ' Stopping the timer while the scan runs keeps ticks from overlapping; the Finally block
        ' restarts it even after an exception.
        tmrBackupManage.Enabled = False


        ' Each scan starts at 3 seconds; queuing any backup shortens it to 1 second.
        tmrBackupManage.Interval = 3000

        Try
            For Each bi As cBackupItem In cBackupItem.BackupCollecion
                If (bi.IWantToBackup = True) AndAlso (cBackupItem.AllHaveLoadedOver) Then
                    tmrBackupManage.Interval = 1000
                    ' Clearing the flag first stops the next tick from queuing the same item
                    ' again.
                    bi.IWantToBackup = False
                    StartBackupWithItem(bi)

                End If
            Next
        Catch ex As Exception

        Finally
            tmrBackupManage.Enabled = True
        End Try
    End Sub

    Public Sub StartBackupWithItem(ByVal bi As cBackupItem)
        ' BackupNow runs on a pool thread, off the UI thread.
        ThreadPool.QueueUserWorkItem(AddressOf bi.BackupNow)
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click, mnuHelpContent.Click
        If File.Exists(Path.Combine(Application.StartupPath, "Help.chm")) Then
            Diagnostics.Process.Start(Path.Combine(Application.StartupPath, "Help.chm"))
        Else
            ShowCritical("Can't find Help File[" & Path.Combine(Application.StartupPath, "Help.chm") & "].", "")
        End If
    End Sub
End Class
