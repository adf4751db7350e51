Imports System.Windows.Forms
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

''' <summary>
''' ListView that draws EmptyMsg centred on its background whenever it has no items.
''' </summary>
Public Class MListViewEx
    Inherits ListView

    ''' <summary>
    ''' True while the empty message may be on screen. Resize and the first erase after items arrive
    ''' use it to repaint.
    ''' </summary>
    Private m_EmptyMsgShown As Boolean = True
    Private m_EmptyMsg As String = "There are no backup items."
    Private m_MsgColor As Color = SystemColors.ControlText
    ''' <summary>
    ''' Takes the control's font at construction time. Later changes to Font do not reach the
    ''' message unless EmptyMsgFont is set.
    ''' </summary>
    Private m_MsgFont As Font = Me.Font
    Private m_MsgBrush As eMsgBrush = eMsgBrush.LinearGradientBrush

#Region " Component Designer generated code "
    'Required by the Component Designer
    Private components As System.ComponentModel.Container
    'Constructors
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        Me.New()
        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub
    Public Sub New()
        MyBase.New()
        'This call is required by the Component Designer.
        InitializeComponent()
    End Sub
    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it using the Code Editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub
#End Region

#Region " EmptyMsg Stuff "
    ''' <summary>
    ''' Invalidates on resize so the message is centred again for the new size.
    ''' </summary>
    Private Sub ListView_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        If m_EmptyMsgShown Then
            Invalidate()
        End If
    End Sub

    Public Property EmptyMsgFont() As Font
        Get
            Return m_MsgFont
        End Get
        Set(ByVal Value As Font)
            m_MsgFont = Value
        End Set
    End Property

    Public Property EmptyMsgBrush() As eMsgBrush
        Get
            Return m_MsgBrush
        End Get
        Set(ByVal Value As eMsgBrush)
            m_MsgBrush = Value
        End Set
    End Property

    Public Property EmptyMsgColor() As Color
        Get
            Return m_MsgColor
        End Get
        Set(ByVal Value As Color)
            m_MsgColor = Value
        End Set
    End Property

    Public Property EmptyMsg() As String
        Get
            Return m_EmptyMsg
        End Get
        Set(ByVal Value As String)
            m_EmptyMsg = Value
        End Set
    End Property

    Protected Overrides Sub WndProc(ByRef m As Message)

        ' From here on any exception, including one from MyBase.WndProc, is ignored and the next
        ' statement runs.
        On Error Resume Next
        Dim g As Graphics
        Dim pt As System.Drawing.Point
        Dim sz As System.Drawing.Size

        ' The base handler runs first, so the default background erase happens before the text is
        ' drawn on top of it.
        MyBase.WndProc(m)

        If m.Msg = 20 Then 'WM_ERASEBKGND
            If Me.Items.Count = 0 Then
                '=== Initialize stuff ===
                m_EmptyMsgShown = True
                g = Me.CreateGraphics
                Dim rt As New Rectangle
                Dim l, t As Integer
                '=== Get values ===
                l = (Me.Width - g.MeasureString(Me.EmptyMsg, m_MsgFont).ToSize.Width) / 2
                t = (Me.Height - g.MeasureString(Me.EmptyMsg, m_MsgFont).ToSize.Height) / 2
                '=== Check the brush type ===
                If m_MsgBrush = eMsgBrush.LinearGradientBrush Then
                    pt = New System.Drawing.Point()
                    pt.X = l
                    pt.Y = t
                    rt.Location = pt
                    sz = New System.Drawing.Size()
                    sz.Width = g.MeasureString(Me.EmptyMsg, m_MsgFont).ToSize.Width
                    sz.Height = g.MeasureString(Me.EmptyMsg, m_MsgFont).ToSize().Height
                    rt.Size = sz
                    Dim br As Brush = New LinearGradientBrush(rt, m_MsgColor, Color.White, LinearGradientMode.Vertical)
                    g.DrawString(Me.EmptyMsg, m_MsgFont, br, l, t)
                    br.Dispose()
                Else
                    Dim sb As Brush = New SolidBrush(m_MsgColor)
                    g.DrawString(Me.EmptyMsg, m_MsgFont, sb, l, t)
                    sb.Dispose()
                End If
                g.Dispose()
            Else
                ' On the first erase with items present, the control invalidates once to wipe the
                ' message. Clearing m_EmptyMsgShown stops it from invalidating on every later erase.
                If m_EmptyMsgShown Then
                    Invalidate()
                    m_EmptyMsgShown = False
                End If
            End If
        End If

        If m.Msg = &H101F Then Invalidate()

    End Sub

    Public Enum eMsgBrush
        SolidBrush
        LinearGradientBrush
    End Enum
#End Region
End Class
