''' <summary>
''' The full-screen canvas. Strokes are drawn on the PictureBox as shown (its own Graphics), not
''' into the image, so a repaint (the toolbar's 清除) wipes them and leaves the background.
''' </summary>
Public Class Paint_Draw

    ''' <summary>
    ''' Where the left button went down; for a curve, the end of the last segment drawn.
    ''' </summary>
    Dim start As Point

    Private Sub Paint_Draw_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        Me.Size = New Size(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)
    End Sub

    Private Sub Paint_Draw_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated, MyBase.Shown
        ' The canvas stays under the toolbar when shown or clicked: Mono loses the toolbar's TopMost
        ' once the toolbar has been hidden for a capture.
        Paint_Toolbox.BringToFront()
    End Sub

    ''' <summary>
    ''' A pen in the toolbar's colour and width, read at the moment of drawing.
    ''' </summary>
    Private Function NewPen() As Pen
        NewPen = New Pen(Paint_Toolbox.btn_penColor.BackColor, Paint_Toolbox.btn_penWidth.Value)
        NewPen.StartCap = Drawing2D.LineCap.Round
        NewPen.EndCap = Drawing2D.LineCap.Round
    End Function

    Private Sub draw_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles draw.MouseDown
        start = e.Location
    End Sub

    Private Sub draw_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles draw.MouseMove
        If e.Button = MouseButtons.Left And Paint_Toolbox.drawMode = 1 Then
            Using g As Graphics = draw.CreateGraphics, pen As Pen = NewPen()
                g.DrawLine(pen, start, e.Location)
            End Using
            start = e.Location
        End If
    End Sub

    Private Sub draw_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles draw.MouseUp
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' The rectangle spanned by the press and release points, whichever way the drag went.
        Dim rect As New Rectangle(Math.Min(start.X, e.X), Math.Min(start.Y, e.Y), Math.Abs(e.X - start.X), Math.Abs(e.Y - start.Y))
        Using g As Graphics = draw.CreateGraphics, pen As Pen = NewPen(), brush As New SolidBrush(pen.Color)
            Select Case Paint_Toolbox.drawMode
                Case 2
                    g.DrawLine(pen, start, e.Location)
                Case 3
                    g.DrawRectangle(pen, rect)
                Case 4
                    g.FillRectangle(brush, rect)
                Case 5
                    g.DrawEllipse(pen, rect)
                Case 6
                    g.FillEllipse(brush, rect)
            End Select
        End Using
    End Sub
End Class
