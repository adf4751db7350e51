Namespace ColorProgressBar
    ''' <summary>
    ''' A progress bar that draws its own bar in BarColor inside a BorderColor frame.
    ''' </summary>
    Public Class ColorProgressBar
        Inherits Control

        Public Enum FillStyles
            Solid
        End Enum

        Private m_Value As Integer
        Private m_Minimum As Integer
        Private m_Maximum As Integer = 100
        Private m_BarColor As Color = Color.Blue
        Private m_BorderColor As Color = Color.Black
        Private m_FillStyle As FillStyles = FillStyles.Solid
        Public [Step] As Integer = 10

        Public Sub New()
            ' UserPaint with AllPaintingInWmPaint makes OnPaint draw the whole control with no
            ' separate background erase, and double buffering avoids flicker; ResizeRedraw
            ' repaints on every resize, so the bar width follows ClientSize.
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Value() As Integer
            Get
                Return m_Value
            End Get
            Set(ByVal Value As Integer)
                ' The stored value is clamped into Minimum..Maximum, so with the defaults 0 and
                ' 100, setting 150 stores 100 and setting -5 stores 0.
                m_Value = Math.Max(m_Minimum, Math.Min(m_Maximum, Value))
                Invalidate()
            End Set
        End Property

        Public Property Minimum() As Integer
            Get
                Return m_Minimum
            End Get
            Set(ByVal Value As Integer)
                m_Minimum = Value
                Invalidate()
            End Set
        End Property

        Public Property Maximum() As Integer
            Get
                Return m_Maximum
            End Get
            Set(ByVal Value As Integer)
                m_Maximum = Value
                Invalidate()
            End Set
        End Property

        Public Property BarColor() As Color
            Get
                Return m_BarColor
            End Get
            Set(ByVal Value As Color)
                m_BarColor = Value
                Invalidate()
            End Set
        End Property

        Public Property BorderColor() As Color
            Get
                Return m_BorderColor
            End Get
            Set(ByVal Value As Color)
                m_BorderColor = Value
                Invalidate()
            End Set
        End Property

        Public Property FillStyle() As FillStyles
            Get
                Return m_FillStyle
            End Get
            Set(ByVal Value As FillStyles)
                m_FillStyle = Value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim width As Integer = 0
            ' The inner width is scaled by the value's share of the range; for example, a
            ' 102-pixel-wide control with range 0..100 and Value 25 gives 100 * 25 / 100 = 25
            ' pixels. When Maximum is not above Minimum, the division is skipped and the bar stays
            ' empty.
            If m_Maximum > m_Minimum Then width = CInt((ClientSize.Width - 2) * (m_Value - m_Minimum) / (m_Maximum - m_Minimum))
            Using brush As New SolidBrush(m_BarColor)
                ' The fill starts at (1, 1) and is two pixels shorter than the client height, so
                ' it sits inside the one-pixel frame.
                e.Graphics.FillRectangle(brush, 1, 1, width, ClientSize.Height - 2)
            End Using
            Using pen As New Pen(m_BorderColor)
                ' DrawRectangle covers one pixel more than the given size, so Width - 1 and Height
                ' - 1 put the frame on the outermost pixels.
                e.Graphics.DrawRectangle(pen, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            End Using
        End Sub
    End Class
End Namespace
