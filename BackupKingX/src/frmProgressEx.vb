''' <summary>
''' Shows progress as a percentage label and a white bar drawn across a picture box; callers update
''' it through SetValue and SetMyTip. Dragging on the form, label or bar moves the window, and the
''' hide label hides it rather than closing it.
''' </summary>
Public Class frmProgressEx


#Region "Constructor & Destructor"
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub
#End Region
    Private Sub lblHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHide.Click
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Grab point, relative to the control that received the press, used while MouseIsDown is set.
    ''' </summary>
    Private MouseDownX, MouseDownY As Integer
    Private MouseIsDown As Boolean

    Private Sub picProgress_MouseDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles Me.MouseDown, lblProgress.MouseDown, picProgress.MouseDown
        MouseDownX = e.X
        MouseDownY = e.Y
        MouseIsDown = True
    End Sub

    Private Sub picProgress_MouseUp(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles Me.MouseUp, lblProgress.MouseUp, picProgress.MouseUp
        MouseIsDown = False
    End Sub

    Private Sub picProgress_MouseMove(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles Me.MouseMove, lblProgress.MouseMove, picProgress.MouseMove
        If MouseIsDown Then
            ' Moves the form by the cursor's offset from the grab point, keeping that spot under
            ' the cursor: grab at X=10, move to X=15, and the form shifts 5 pixels right.
            Me.Left += (e.X - MouseDownX)
            Me.Top += (e.Y - MouseDownY)
        End If

    End Sub
    Private Sub frmProgress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Public Sub SetMyTip(ByVal tip As String)
        Me.ttProgressBar.SetToolTip(Me.picProgress, tip)
        Me.ttProgressBar.SetToolTip(Me, tip)
        Me.ttProgressBar.SetToolTip(Me.lblProgress, tip)
    End Sub
    Private Sub lblProgress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblProgress.TextChanged
    End Sub
    Private Sub picProgress_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picProgress.Paint
        Static b As New SolidBrush(Color.White)
        ' Integer division sets the bar width: at 37% on a 200-pixel box, 200*37\100 = 74 pixels
        ' are filled.
        e.Graphics.FillRectangle(b, 0, 0, picProgress.Width * pValue \ 100, picProgress.Height)
    End Sub
    Private pValue As Integer
    Public Sub SetValue(ByVal v As Integer)
        lblProgress.Text = v & "%"
        pValue = v
        ' Refresh repaints at once, so the bar matches the new value.
        picProgress.Refresh()
    End Sub
    Private NotifyNoHangThread As System.Threading.Thread

End Class
