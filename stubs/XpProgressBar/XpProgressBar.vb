' Stand-in for the XpProgressBar control (Framework.Controls), outside code that no package
' registry serves. It holds just the members frmMain sets or reads and paints a gradient bar for
' Position, with the text drawn over it.
Imports System.Drawing.Drawing2D

Namespace Controls

    Public Enum GradientMode
        Vertical
        Horizontal
    End Enum

    Public Class XpProgressBar
        Inherits Control

        Private mPosition As Integer
        Private mPositionMin As Integer
        Private mPositionMax As Integer = 100
        Private mColorBackGround As Color = Color.White
        Private mColorBarBorder As Color = Color.LightGray
        Private mColorBarCenter As Color = Color.Gray
        Private mColorText As Color = Color.Black
        Private mGradientStyle As GradientMode = GradientMode.Vertical
        Private mSteepDistance As Byte
        Private mSteepWidth As Byte = 2
        Private mTextShadowAlpha As Byte = 150

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Property Position() As Integer
            Get
                Return mPosition
            End Get
            Set(ByVal value As Integer)
                mPosition = Math.Max(mPositionMin, Math.Min(mPositionMax, value))
                Invalidate()
            End Set
        End Property

        Public Property PositionMin() As Integer
            Get
                Return mPositionMin
            End Get
            Set(ByVal value As Integer)
                mPositionMin = value
                Invalidate()
            End Set
        End Property

        Public Property PositionMax() As Integer
            Get
                Return mPositionMax
            End Get
            Set(ByVal value As Integer)
                mPositionMax = value
                Invalidate()
            End Set
        End Property

        Public Property ColorBackGround() As Color
            Get
                Return mColorBackGround
            End Get
            Set(ByVal value As Color)
                mColorBackGround = value
                Invalidate()
            End Set
        End Property

        Public Property ColorBarBorder() As Color
            Get
                Return mColorBarBorder
            End Get
            Set(ByVal value As Color)
                mColorBarBorder = value
                Invalidate()
            End Set
        End Property

        Public Property ColorBarCenter() As Color
            Get
                Return mColorBarCenter
            End Get
            Set(ByVal value As Color)
                mColorBarCenter = value
                Invalidate()
            End Set
        End Property

        Public Property ColorText() As Color
            Get
                Return mColorText
            End Get
            Set(ByVal value As Color)
                mColorText = value
                Invalidate()
            End Set
        End Property

        Public Property GradientStyle() As GradientMode
            Get
                Return mGradientStyle
            End Get
            Set(ByVal value As GradientMode)
                mGradientStyle = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Gap in pixels between the blocks of the bar; 0 draws one solid bar.</summary>
        Public Property SteepDistance() As Byte
            Get
                Return mSteepDistance
            End Get
            Set(ByVal value As Byte)
                mSteepDistance = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Width in pixels of each block of the bar when SteepDistance is not 0.</summary>
        Public Property SteepWidth() As Byte
            Get
                Return mSteepWidth
            End Get
            Set(ByVal value As Byte)
                mSteepWidth = value
                Invalidate()
            End Set
        End Property

        Public Property TextShadowAlpha() As Byte
            Get
                Return mTextShadowAlpha
            End Get
            Set(ByVal value As Byte)
                mTextShadowAlpha = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim area As New Rectangle(0, 0, Width - 1, Height - 1)
            Using back As New SolidBrush(mColorBackGround)
                g.FillRectangle(back, area)
            End Using

            Dim range As Integer = mPositionMax - mPositionMin
            Dim barWidth As Integer = 0
            If range > 0 Then barWidth = CInt((area.Width - 2) * (mPosition - mPositionMin) / range)
            If barWidth > 0 Then
                Dim bar As New Rectangle(1, 1, barWidth, area.Height - 1)
                ' The gradient runs border colour, centre colour, border colour across the bar.
                Dim angle As Single = If(mGradientStyle = GradientMode.Vertical, 90.0F, 0.0F)
                Using brush As New LinearGradientBrush(bar, mColorBarBorder, mColorBarBorder, angle)
                    Dim blend As New ColorBlend(3)
                    blend.Colors = New Color() {mColorBarBorder, mColorBarCenter, mColorBarBorder}
                    blend.Positions = New Single() {0.0F, 0.5F, 1.0F}
                    brush.InterpolationColors = blend
                    If mSteepDistance = 0 Then
                        g.FillRectangle(brush, bar)
                    Else
                        Dim x As Integer = bar.Left
                        While x < bar.Right
                            g.FillRectangle(brush, x, bar.Top, Math.Min(CInt(mSteepWidth), bar.Right - x), bar.Height)
                            x += CInt(mSteepWidth) + mSteepDistance
                        End While
                    End If
                End Using
            End If

            Using border As New Pen(mColorBarBorder)
                g.DrawRectangle(border, area)
            End Using

            If Text <> "" Then
                Dim format As New StringFormat()
                format.Alignment = StringAlignment.Center
                format.LineAlignment = StringAlignment.Center
                format.Trimming = StringTrimming.EllipsisCharacter
                Dim textArea As New RectangleF(0, 0, Width, Height)
                Using shadow As New SolidBrush(Color.FromArgb(mTextShadowAlpha, Color.Black))
                    g.DrawString(Text, Font, shadow, New RectangleF(1, 1, Width, Height), format)
                End Using
                Using fore As New SolidBrush(mColorText)
                    g.DrawString(Text, Font, fore, textArea, format)
                End Using
            End If
        End Sub

    End Class

End Namespace
