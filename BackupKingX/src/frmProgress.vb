' Shows a small progress window, with a bar, a text label and a hide label, placed near the
' bottom-right of the primary screen. It can be dragged by the bar, the label or the form itself.
' When the label text changes, the form widens or narrows to fit. SetMyTip puts one tooltip on the
' bar, label and form, and the window hides itself whenever it appears while g_frmMain is visible.
Imports System.Threading

Public Class frmProgress

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Drag state: the cursor position inside the pressed control, and whether a button is held.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim MouseIsDown As Boolean
    Dim NotifyNoHangThread As System.Threading.Thread

    Private Sub lblHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHide.Click
        Me.Hide()
    End Sub

    Private Sub pbProgress_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbProgress.MouseDown, lblProgress.MouseDown, MyBase.MouseDown
        MouseDownX = e.X
        MouseDownY = e.Y
        MouseIsDown = True
    End Sub

    Private Sub pbProgress_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbProgress.MouseUp, lblProgress.MouseUp, MyBase.MouseUp
        MouseIsDown = False
    End Sub

    Private Sub pbProgress_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbProgress.MouseMove, lblProgress.MouseMove, MyBase.MouseMove
        If MouseIsDown = True Then
            ' Moves the form by the cursor's shift from the press point; pressed at X=10 and moved
            ' to X=15, the form goes 5 pixels right.
            Me.Left = Me.Left + (e.X - MouseDownX)
            Me.Top = Me.Top + (e.Y - MouseDownY)
        End If
    End Sub

    Private Sub frmProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps a 10-pixel margin from the working area's right and bottom edges, so the window
        ' clears the taskbar.
        Me.Left = Screen.PrimaryScreen.WorkingArea.Right - Me.Width - 10
        Me.Top = Screen.PrimaryScreen.WorkingArea.Bottom - Me.Height - 10
        Me.lblHide.Left = Me.lblProgress.Left + Me.lblProgress.Width
        ' Sets the client width to the three widths added, so the controls sit side by side.
        Me.ClientSize = New Size(Me.pbProgress.Width + Me.lblProgress.Width + Me.lblHide.Width, Me.pbProgress.Height)
    End Sub

    Public Sub SetMyTip(ByVal tip As String)
        Me.ttProgressBar.SetToolTip(Me.pbProgress, tip)
        Me.ttProgressBar.SetToolTip(Me, tip)
        Me.ttProgressBar.SetToolTip(Me.lblProgress, tip)
    End Sub


    Private Sub lblProgress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblProgress.TextChanged
        Me.lblHide.Left = Me.lblProgress.Left + Me.lblProgress.Width
        Me.Width = Me.pbProgress.Width + Me.lblProgress.Width + Me.lblHide.Width
    End Sub


    Private Sub frmProgress_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' The progress window is only allowed on screen while the main form is hidden.
        If g_frmMain.Visible = True Then
            If Me.Visible = True Then
                Me.Hide()
            End If
        End If
    End Sub
End Class
