' Stand-in for the AGauge gauge control: draws a dial arc and a needle for Value.
Namespace AGauge

    Public Class AGauge
        Inherits Control

        Private _value As Single
        Private _min As Single = 0
        Private _max As Single = 255

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Property Value As Single
            Get
                Return _value
            End Get
            Set(v As Single)
                _value = v
                Invalidate()
            End Set
        End Property

        Public Property MinValue As Single
            Get
                Return _min
            End Get
            Set(v As Single)
                _min = v
                Invalidate()
            End Set
        End Property

        Public Property MaxValue As Single
            Get
                Return _max
            End Get
            Set(v As Single)
                _max = v
                Invalidate()
            End Set
        End Property

        ' The dial runs clockwise over the top, from 135 to 405 degrees (x axis, y down).
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim r = Math.Min(Width, Height) / 2.0F - 4
            If r < 2 Then Return
            Dim cx = Width / 2.0F, cy = Height / 2.0F
            Using pen As New Pen(ForeColor, 2)
                g.DrawArc(pen, cx - r, cy - r, 2 * r, 2 * r, 135, 270)
                For i = 0 To 10
                    Dim a = (135 + 27 * i) * Math.PI / 180
                    g.DrawLine(pen, CSng(cx + r * 0.85 * Math.Cos(a)), CSng(cy + r * 0.85 * Math.Sin(a)),
                               CSng(cx + r * Math.Cos(a)), CSng(cy + r * Math.Sin(a)))
                Next
            End Using
            Dim frac = If(_max > _min, (_value - _min) / (_max - _min), 0)
            frac = Math.Max(0, Math.Min(1, frac))
            Dim n = (135 + 270 * frac) * Math.PI / 180
            Using pen As New Pen(Color.Red, 2)
                g.DrawLine(pen, cx, cy, CSng(cx + r * 0.9 * Math.Cos(n)), CSng(cy + r * 0.9 * Math.Sin(n)))
            End Using
        End Sub

    End Class

End Namespace
