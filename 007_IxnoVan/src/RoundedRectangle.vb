Public Class RoundedRectangle

    Public Rect As RectangleF
    Public Radius As Single

    Public Sub New(ByVal rect As RectangleF, ByVal radius As Single)
        Me.Rect = rect
        Me.Radius = radius
    End Sub

    Public Sub Draw(ByVal g As Graphics, ByVal pen As Pen)
        Dim path As Drawing2D.GraphicsPath = GetPath()
        g.DrawPath(pen, path)
        path.Dispose()
    End Sub

    Public Sub Fill(ByVal g As Graphics, ByVal brush As Brush)
        Dim path As Drawing2D.GraphicsPath = GetPath()
        g.FillPath(brush, path)
        path.Dispose()
    End Sub

    Public Function GetPath() As Drawing2D.GraphicsPath
        Dim path As New Drawing2D.GraphicsPath
        Dim x As Single = Rect.X
        Dim y As Single = Rect.Y
        Dim w As Single = Rect.Width
        Dim h As Single = Rect.Height

        Dim d2 As Single = 2 * Radius
        Dim r As Single = Radius

        path.AddLine(x + r, y, x + w - d2, y)
        path.AddArc(x + w - d2, y, d2, d2, 270, 90)
        path.AddLine(x + w, y + r, x + w, y + h - d2)
        path.AddArc(x + w - d2, y + h - d2, d2, d2, 0, 90)
        path.AddLine(x + w - d2, y + h, x + r, y + h)
        path.AddArc(x, y + h - d2, d2, d2, 90, 90)
        path.AddLine(x, y + h - d2, x, y + r)
        path.AddArc(x, y, d2, d2, 180, 90)
        path.CloseFigure()

        Return path
    End Function

End Class
