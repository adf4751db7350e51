''' <summary>
''' The program's tray icon, over WinForms' NotifyIcon.
''' </summary>
Public Class clsSysTrayIcon

    ''' <summary>
    ''' Each value is also an index into the icon table in ShowBalloon, so the values must stay 0 to
    ''' 3 in this order.
    ''' </summary>
    Public Enum eIconType
        NIIF_NONE = 0
        NIIF_INFO = 1
        NIIF_WARNING = 2
        NIIF_ERROR = 3
    End Enum

    Public Event DblClick(ByVal e As EventArgs)
    ''' <summary>
    ''' Raised before the menu shows, so that its items can be set first.
    ''' </summary>
    Public Event PopupMenu(ByVal e As EventArgs)
    Public Event ButtonUp(ByVal e As MouseEventArgs)

    Private WithEvents m_Icon As New NotifyIcon
    Private m_Menu As ContextMenu

    Public Sub New(ByVal hWnd As Integer, ByVal menu As ContextMenu)
        m_Menu = menu
    End Sub

    ''' <summary>
    ''' An empty tip leaves the icon's current tooltip text as it was.
    ''' </summary>
    Public Sub CreateIcon(ByVal icon As Icon, ByVal tip As String)
        m_Icon.Icon = icon
        If tip <> "" Then UpdateTooltip(tip)
        m_Icon.Visible = True
    End Sub

    Public Sub DeleteIcon()
        m_Icon.Visible = False
    End Sub

    Public Sub UpdateIcon(ByVal icon As Icon)
        OnUIThread(Sub() m_Icon.Icon = icon)
    End Sub

    ''' <summary>
    ''' A tray tip holds at most 63 characters.
    ''' </summary>
    Public Sub UpdateTooltip(ByVal text As String)
        If text Is Nothing Then text = ""
        ' Left keeps at most the first 63 characters, so a 70-character text shows its first 63.
        OnUIThread(Sub() m_Icon.Text = Microsoft.VisualBasic.Left(text, 63))
    End Sub

    Public Sub ShowBalloon(ByVal title As String, ByVal iconType As eIconType, ByVal text As String, ByVal milliseconds As Integer)
        ' The balloon icon is picked by the enum's numeric value, so NIIF_WARNING (2) maps to
        ' ToolTipIcon.Warning.
        Dim tipIcon() As ToolTipIcon = {ToolTipIcon.None, ToolTipIcon.Info, ToolTipIcon.Warning, ToolTipIcon.Error}
        OnUIThread(Sub()
                       ' Visibility is checked inside the delegate, so it is read when the
                       ' delegate runs, and a hidden icon shows no balloon.
                       If Not m_Icon.Visible Then Exit Sub
                       m_Icon.ShowBalloonTip(milliseconds, title, text, tipIcon(iconType))
                   End Sub)
    End Sub

    Private Sub m_Icon_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Icon.DoubleClick
        RaiseEvent DblClick(e)
    End Sub

    Private Sub m_Icon_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles m_Icon.MouseUp
        RaiseEvent ButtonUp(e)
        ' ButtonUp is raised for every button. A right click also raises PopupMenu before the menu
        ' appears.
        If e.Button = MouseButtons.Right AndAlso m_Menu IsNot Nothing Then
            RaiseEvent PopupMenu(EventArgs.Empty)
            ' The cursor's screen position is turned into g_frmMain client coordinates, which
            ' ContextMenu.Show expects for that control.
            m_Menu.Show(g_frmMain, g_frmMain.PointToClient(Control.MousePosition))
        End If
    End Sub
End Class
