' Stand-in for the maker's J2_Ink_Canvas library: the canvas that the signer draws on.
Namespace J2_Ink_Canvas
    ''' <summary>One stroke of ink: the mouse's points, in canvas coordinates, from press to release.</summary>
    Public Class InkStroke
        Public Property Points As New List(Of Point)
    End Class

    Public Class myInkCanvas
        Inherits PictureBox

        Private ReadOnly strokes As New List(Of InkStroke)
        Private drawing As InkStroke

        Public Property Ink As Color = Color.Black
        Public Property PenSize As Integer = 3

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            drawing = New InkStroke
            drawing.Points.Add(e.Location)
            strokes.Add(drawing)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If drawing Is Nothing Then Return
            drawing.Points.Add(e.Location)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Left Then drawing = Nothing
        End Sub

        Protected Overrides Sub OnPaint(pe As PaintEventArgs)
            MyBase.OnPaint(pe)
            DrawInk(pe.Graphics)
        End Sub

        Public Sub Undo()
            If strokes.Count > 0 Then strokes.RemoveAt(strokes.Count - 1)
            Invalidate()
        End Sub

        Public Sub ClearInk()
            strokes.Clear()
            Invalidate()
        End Sub

        ''' <summary>A copy of the strokes, which later drawing, Undo or ClearInk leaves as it is.</summary>
        Public Function GetVectorData() As List(Of InkStroke)
            Return strokes.Select(Function(s) New InkStroke With {.Points = New List(Of Point)(s.Points)}).ToList()
        End Function

        ''' <summary>The strokes drawn on a bitmap of the canvas' client size.</summary>
        Public Function GetCanvasBitmap() As Bitmap
            Dim bitmap As New Bitmap(ClientSize.Width, ClientSize.Height)
            Using g = Graphics.FromImage(bitmap)
                DrawInk(g)
            End Using
            Return bitmap
        End Function

        Private Sub DrawInk(g As Graphics)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using pen As New Pen(Ink, PenSize) With {.StartCap = LineCap.Round, .EndCap = LineCap.Round, .LineJoin = LineJoin.Round},
                  brush As New SolidBrush(Ink)
                For Each stroke In strokes
                    If stroke.Points.Count = 1 Then
                        g.FillEllipse(brush, stroke.Points(0).X - PenSize / 2.0F, stroke.Points(0).Y - PenSize / 2.0F, PenSize, PenSize)
                    Else
                        g.DrawLines(pen, stroke.Points.ToArray())
                    End If
                Next
            End Using
        End Sub
    End Class
End Namespace
