''' <summary>
''' Outlines the given rectangle with a two-pixel pen in RGB (61, 123, 173), then disposes the pen.
''' </summary>
Public Class FcColeredRectangleCreater
    Public Shared Sub Draw(ByVal g As Drawing.Graphics, ByVal rect As Drawing.Rectangle)
        Dim p As New Pen(Color.FromArgb(61, 123, 173), 2)
        g.DrawRectangle(p, rect)
        p.Dispose()
    End Sub
End Class
