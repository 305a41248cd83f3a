' Stand-in for the AnalogClock control: draws a clock face with hands for Time (the current time unless set).
Namespace AnalogClock

    Public Class AnalogClock
        Inherits Control

        Private _time As DateTime?
        Private ReadOnly _timer As New Timer With {.Interval = 1000, .Enabled = True}

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            AddHandler _timer.Tick, Sub() If Not _time.HasValue Then Invalidate()
        End Sub

        ' Reads the current time until a time is set.
        Public Property Time As DateTime
            Get
                Return If(_time, DateTime.Now)
            End Get
            Set(v As DateTime)
                _time = v
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim r = Math.Min(Width, Height) / 2.0F - 3
            If r < 2 Then Return
            Dim cx = Width / 2.0F, cy = Height / 2.0F
            Dim t = Time
            Using pen As New Pen(ForeColor, 2)
                g.DrawEllipse(pen, cx - r, cy - r, 2 * r, 2 * r)
                For i = 0 To 11
                    Hand(g, pen, cx, cy, i / 12.0, r * 0.85F, r)
                Next
                Hand(g, pen, cx, cy, (t.Hour Mod 12 + t.Minute / 60.0) / 12, 0, r * 0.5F)
                Hand(g, pen, cx, cy, (t.Minute + t.Second / 60.0) / 60, 0, r * 0.8F)
            End Using
            Using pen As New Pen(Color.Red, 1)
                Hand(g, pen, cx, cy, t.Second / 60.0, 0, r * 0.9F)
            End Using
        End Sub

        ' Draws a radial line at the given fraction of a turn clockwise from 12 o'clock, from r1 to r2.
        Private Shared Sub Hand(g As Graphics, pen As Pen, cx As Single, cy As Single, turn As Double, r1 As Single, r2 As Single)
            Dim a = turn * 2 * Math.PI
            g.DrawLine(pen, CSng(cx + r1 * Math.Sin(a)), CSng(cy - r1 * Math.Cos(a)),
                       CSng(cx + r2 * Math.Sin(a)), CSng(cy - r2 * Math.Cos(a)))
        End Sub

    End Class

End Namespace
