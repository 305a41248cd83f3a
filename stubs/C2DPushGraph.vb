' Stand-in for the C2DPushGraph scrolling graph control: keeps pushed values per line and draws them right to left.
Namespace CustomUIControls.Graphing

    Public Class C2DPushGraph
        Inherits Control

        Public Class LineHandle
            Public Property Thickness As Single = 1
            Public Property Color As Color
            Public Property ShowAsBar As Boolean
            Friend ReadOnly Values As New List(Of Single)
        End Class

        Private ReadOnly _lines As New Dictionary(Of Integer, LineHandle)

        Public Property LineInterval As Integer = 2
        Public Property ShowGrid As Boolean = True
        Public Property GridSize As Integer = 20

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.Black
        End Sub

        Public Function AddLine(id As Integer, color As Color) As LineHandle
            Dim h As New LineHandle With {.Color = color}
            _lines(id) = h
            Return h
        End Function

        Public Function GetLineHandle(id As Integer) As LineHandle
            Dim h As LineHandle = Nothing
            _lines.TryGetValue(id, h)
            Return h
        End Function

        ' Appends a value to the line; a line never added is ignored. Keeps only as many points as fit.
        Public Sub Push(value As Single, lineId As Integer)
            Dim h = GetLineHandle(lineId)
            If h Is Nothing Then Return
            h.Values.Add(value)
            Dim keep = Math.Max(Width, 1) \ Math.Max(LineInterval, 1) + 2
            If h.Values.Count > keep Then h.Values.RemoveRange(0, h.Values.Count - keep)
        End Sub

        Public Sub UpdateGraph()
            Invalidate()
        End Sub

        ' The vertical scale runs from 0 (or the lowest value held) to the highest value held.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            If ShowGrid AndAlso GridSize > 0 Then
                Using pen As New Pen(Color.DarkGreen)
                    For x = Width - 1 To 0 Step -GridSize
                        g.DrawLine(pen, x, 0, x, Height)
                    Next
                    For y = Height - 1 To 0 Step -GridSize
                        g.DrawLine(pen, 0, y, Width, y)
                    Next
                End Using
            End If
            Dim lo As Single = 0, hi As Single = 1
            For Each h In _lines.Values
                For Each v In h.Values
                    lo = Math.Min(lo, v)
                    hi = Math.Max(hi, v)
                Next
            Next
            Dim step1 = Math.Max(LineInterval, 1)
            For Each h In _lines.Values
                Dim pts As New List(Of PointF)
                For k = 0 To h.Values.Count - 1
                    Dim x = Width - 1 - k * step1
                    If x < 0 Then Exit For
                    Dim v = h.Values(h.Values.Count - 1 - k)
                    pts.Add(New PointF(x, Height - 1 - (v - lo) / (hi - lo) * (Height - 2)))
                Next
                Using pen As New Pen(h.Color, Math.Max(h.Thickness, 1))
                    If h.ShowAsBar Then
                        For Each p In pts
                            g.DrawLine(pen, p.X, Height - 1, p.X, p.Y)
                        Next
                    ElseIf pts.Count > 1 Then
                        g.DrawLines(pen, pts.ToArray())
                    End If
                End Using
            Next
        End Sub

    End Class

End Namespace
