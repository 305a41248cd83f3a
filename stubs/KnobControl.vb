' Stand-in for the KnobControl rotary knob: a circle with a pointer, turned by mouse drag or wheel.
Namespace KnobControl

    Public Delegate Sub ValueChangedEventHandler(sender As Object)

    Public Class KnobControl
        Inherits Control

        Public Event ValueChanged As ValueChangedEventHandler

        Private _value As Integer
        Private _min As Integer = 0
        Private _max As Integer = 100
        Private _dragY As Integer
        Private _dragValue As Integer
        Private _dragging As Boolean

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        ' Clamped to Minimum..Maximum; raises ValueChanged when it changes. Changing the range clamps silently.
        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(v As Integer)
                v = Math.Max(_min, Math.Min(_max, v))
                If v = _value Then Return
                _value = v
                Invalidate()
                RaiseEvent ValueChanged(Me)
            End Set
        End Property

        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(v As Integer)
                _min = v
                If _max < v Then _max = v
                _value = Math.Max(v, _value)
                Invalidate()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(v As Integer)
                _max = v
                If _min > v Then _min = v
                _value = Math.Min(v, _value)
                Invalidate()
            End Set
        End Property

        ' Dragging up turns the knob up: one step per 4 pixels.
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            _dragging = e.Button = MouseButtons.Left
            _dragY = e.Y
            _dragValue = _value
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If _dragging Then Value = _dragValue + (_dragY - e.Y) \ 4
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _dragging = False
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Value = _value + Math.Sign(e.Delta)
        End Sub

        ' The pointer sweeps 270 degrees clockwise over the top, from lower left to lower right.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim r = Math.Min(Width, Height) / 2.0F - 3
            If r < 2 Then Return
            Dim cx = Width / 2.0F, cy = Height / 2.0F
            Using b As New SolidBrush(Color.Gray), pen As New Pen(ForeColor, 2)
                g.FillEllipse(b, cx - r, cy - r, 2 * r, 2 * r)
                g.DrawEllipse(pen, cx - r, cy - r, 2 * r, 2 * r)
                Dim frac = If(_max > _min, (_value - _min) / (_max - _min), 0)
                Dim a = (135 + 270 * frac) * Math.PI / 180
                g.DrawLine(pen, CSng(cx + r * 0.3 * Math.Cos(a)), CSng(cy + r * 0.3 * Math.Sin(a)),
                           CSng(cx + r * 0.9 * Math.Cos(a)), CSng(cy + r * 0.9 * Math.Sin(a)))
            End Using
        End Sub

    End Class

End Namespace
