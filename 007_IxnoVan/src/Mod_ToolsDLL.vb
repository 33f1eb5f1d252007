' Clips an object's region to a rounded rectangle by tracing four straight edges and four corner
' arcs clockwise into a closed path.
Imports SolvaNex

Friend Module Mod_ToolsDLL

    ''' <summary>
    ''' was is late-bound, so any object with a settable region property works; others fail at run
    ''' time.
    ''' </summary>
    Public Sub abrunden(ByVal was As Object, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal radius As Integer)
        Dim gp As New System.Drawing.Drawing2D.GraphicsPath
        gp.AddLine(x + radius, y, x + width - radius, y)
        ' Each arc sweeps 90 degrees from where the previous edge ends, starting at 270 (top) for
        ' the top-right corner.
        gp.AddArc(x + width - radius, y, radius, radius, 270, 90)
        gp.AddLine(x + width, y + radius, x + width, y + height - radius)
        gp.AddArc(x + width - radius, y + height - radius, radius, radius, 0, 90)
        gp.AddLine(x + width - radius, y + height, x + radius, y + height)
        gp.AddArc(x, y + height - radius, radius, radius, 90, 90)
        gp.AddLine(x, y + height - radius, x, y + radius)
        gp.AddArc(x, y, radius, radius, 180, 90)
        gp.CloseFigure()
        was.region = New Region(gp)
        gp.Dispose()
    End Sub
End Module
