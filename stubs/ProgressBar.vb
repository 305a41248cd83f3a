' Stand-in for the ExtendedDotNET progress bar control: a bar filled in proportion to Value, edged in EdgeColor.
Namespace ExtendedDotNET.Controls.Progress

    Public Class ProgressBar
        Inherits Control

        Private _value As Integer
        Private _min As Integer = 0
        Private _max As Integer = 255
        Private _edge As Color = Color.Gray

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            ForeColor = Color.LimeGreen
        End Sub

        ' Keeps the value as assigned (the callers compare raw readings); only the drawing is clamped.
        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(v As Integer)
                _value = v
                Invalidate()
            End Set
        End Property

        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(v As Integer)
                _min = v
                Invalidate()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(v As Integer)
                _max = v
                Invalidate()
            End Set
        End Property

        Public Property EdgeColor As Color
            Get
                Return _edge
            End Get
            Set(v As Color)
                _edge = v
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim frac = If(_max > _min, (_value - _min) / (_max - _min), 0)
            frac = Math.Max(0, Math.Min(1, frac))
            Using b As New SolidBrush(ForeColor), pen As New Pen(_edge)
                e.Graphics.FillRectangle(b, 1, 1, CInt((Width - 2) * frac), Height - 2)
                e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
            End Using
        End Sub

    End Class

End Namespace
