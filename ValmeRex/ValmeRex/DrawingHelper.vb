' Builds a closed GraphicsPath for a rectangle whose corners are each rounded or square, chosen by
' Corner flags tested with And. The RectangleF overload does all the work. The others only turn
' their Point and Size, integer or Rectangle arguments into a RectangleF and pass the radius and
' flags on. The outline is traced from the top-left corner across the top, right, bottom and left
' edges, and then closed.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace ValmeRex
Public Class DrawingHelper

    Shared Function RoundedRect(ByVal rect As RectangleF, _
        Optional ByVal radius As Integer = 5, _
        Optional ByVal roundedcorners As Corner = Corner.All) As GraphicsPath

        ' The graphics path object
        Dim path As GraphicsPath = New GraphicsPath()

        ' Set the parameters for the rounded corners
        Dim x As Single = rect.X
        Dim y As Single = rect.Y
        Dim width As Single = rect.Width
        Dim height As Single = rect.Height

        ' Start with the top line
        path.StartFigure()

        ' Draw the Top-Left corner if needed
        If (roundedcorners And Corner.TopLeft) <> 0 Then
            ' The arc sits in a 2*radius square in the corner and sweeps from 180 degrees (left
            ' side) to 270 (top). For example, radius 5 at (0,0) uses a 10x10 box and runs from
            ' (0,5) to (5,0).
            path.AddArc(New RectangleF(x, y, 2 * radius, 2 * radius), 180, 90)
        Else
            ' A square corner is two lines through the corner point. They start and end at the
            ' same points as the arc would, so the edge lines stay the same either way.
            path.AddLine(New PointF(x, y + radius), New PointF(x, y))
            path.AddLine(New PointF(x, y), New PointF(x + radius, y))
        End If
        ' GraphicsPath joins each new segment to the end of the last one, so the edges run between
        ' the inset corner points.
        path.AddLine(New PointF(x + radius, y), New PointF(x + width - radius, y)) ' Draw the top line

        ' Draw the Top-Right corner if needed
        If (roundedcorners And Corner.TopRight) <> 0 Then
            ' This arc goes from 270 (top) to 360 (right side). With x=0, width=100 and radius=5,
            ' its box spans x 90 to 100.
            path.AddArc(New RectangleF(x + width - 2 * radius, y, 2 * radius, 2 * radius), 270, 90)
        Else
            path.AddLine(New PointF(x + width - radius, y), New PointF(x + width, y))
            path.AddLine(New PointF(x + width, y), New PointF(x + width, y + radius))
        End If
        path.AddLine(New PointF(x + width, y + radius), New PointF(x + width, y + height - radius)) ' Draw the right line

        ' Draw the Bottom-Right corner if needed
        If (roundedcorners And Corner.BottomRight) <> 0 Then
            ' This arc goes from 0 (right side) to 90 (bottom).
            path.AddArc(New RectangleF(x + width - 2 * radius, y + height - 2 * radius, 2 * radius, 2 * radius), 0, 90)
        Else
            path.AddLine(New PointF(x + width, y + height - radius), New PointF(x + width, y + height))
            path.AddLine(New PointF(x + width, y + height), New PointF(x + width - radius, y + height))
        End If
        path.AddLine(New PointF(x + width - radius, y + height), New PointF(x + radius, y + height)) ' Draw the bottom line

        ' Draw the Bottom-Left corner if needed
        If (roundedcorners And Corner.BottomLeft) <> 0 Then
            ' This arc goes from 90 (bottom) to 180 (left side), ending where the left edge
            ' begins.
            path.AddArc(New RectangleF(x, y + height - 2 * radius, 2 * radius, 2 * radius), 90, 90)
        Else
            path.AddLine(New PointF(x + radius, y + height), New PointF(x, y + height))
            path.AddLine(New PointF(x, y + height), New PointF(x, y + height - radius))
        End If
        ' The left edge ends at (x, y+radius), the start of the first corner. CloseFigure then
        ' joins the figure into one closed shape.
        path.AddLine(New PointF(x, y + height - radius), New PointF(x, y + radius)) ' Draw the left line

        path.CloseFigure()

        Return path
    End Function

    Shared Function RoundedRect(ByVal location As Point, ByVal size As Size, _
        Optional ByVal cornerradius As Integer = 5, _
        Optional ByVal roundedcorners As Corner = Corner.All) As GraphicsPath
        ' Integer coordinates widen to Single without loss, so the result matches the RectangleF
        ' overload.
        Dim rect As RectangleF = New RectangleF(location.X, location.Y, size.Width, size.Height)

        Return RoundedRect(rect, cornerradius, roundedcorners)
    End Function

    Shared Function RoundedRect(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, _
        Optional ByVal cornerradius As Integer = 5, _
        Optional ByVal roundedcorners As Corner = Corner.All) As GraphicsPath
        Dim rect As RectangleF = New RectangleF(x, y, width, height)

        Return RoundedRect(rect, cornerradius, roundedcorners)
    End Function

    Shared Function RoundedRect(ByVal rect As Rectangle, _
        Optional ByVal cornerradius As Integer = 5, _
        Optional ByVal roundedcorners As Corner = Corner.All) As GraphicsPath
        Dim rectf As RectangleF = New RectangleF(rect.Left, rect.Top, rect.Width, rect.Height)

        Return RoundedRect(rectf, cornerradius, roundedcorners)
    End Function

    Shared Function RoundedRect(ByVal location As PointF, ByVal size As SizeF, _
        Optional ByVal cornerradius As Integer = 5, _
        Optional ByVal roundedcorners As Corner = Corner.All) As GraphicsPath
        Dim rect As RectangleF = New RectangleF(location.X, location.Y, size.Width, size.Height)

        Return RoundedRect(rect, cornerradius, roundedcorners)
    End Function

End Class
End Namespace
