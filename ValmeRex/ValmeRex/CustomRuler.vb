' Paints a ruler into the top and left edges of the control: two white 20-pixel bands, a blue tick
' every 10 pixels, a longer numbered tick every tenth one, and an "In" caption in the corner. Each
' Paint redraws everything from the control's current size. Mouse moves store the pointer position
' in a field.
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Namespace ValmeRex
Partial Public Class CustomRuler
    Private mouseCurrentPosition As Point

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Paint, New PaintEventHandler(AddressOf CustomRuler_Paint)
        AddHandler Me.MouseMove, New MouseEventHandler(AddressOf CustomRuler_MouseMove)
    End Sub

    Private Sub CustomRuler_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' Both bands start 20 pixels in, which leaves the top-left corner square free for the
        ' caption.
        Dim rectHoriz As New Rectangle(20, 0, Me.Width - 22, 20)
        Dim rectVert As New Rectangle(0, 20, 20, Me.Height - 22)
        ' One font and one vertical format serve the caption and every tick label of this paint.
        Dim rulerFont As New Font("Tahoma", 8)
        Dim strFormat As New StringFormat(StringFormatFlags.DirectionVertical)

        g.DrawString("In", rulerFont, Brushes.Black, New Point(0, 0))

        g.FillRectangle(Brushes.White, rectHoriz)
        g.DrawRectangle(Pens.Black, rectHoriz)

        g.FillRectangle(Brushes.White, rectVert)
        g.DrawRectangle(Pens.Black, rectVert)

        Dim idx As Integer = 1
        Dim x As Integer = rectHoriz.X

        While x < Me.Width
            If (idx Mod 10 = 0) Then
                ' This branch runs only when idx is a multiple of 10, so tick 10 at x=110 reads
                ' "1" and tick 20 at x=210 reads "2".
                Dim tickText As String = (idx / 10).ToString
                g.DrawLine(Pens.Blue, New Point(x, 1), New Point(x, 10))
                g.DrawString(tickText, rulerFont, Brushes.Black, New Point(x, 0))
            Else
                g.DrawLine(Pens.Blue, New Point(x, 6), New Point(x, 1))
            End If

            idx += 1
            x += 10
        End While

        idx = 1
        Dim ver As Integer = rectVert.Y

        ' Mirrors the horizontal loop down the left band, starting at y=20, with its labels drawn
        ' vertically.
        While ver < Me.Height
            If (idx Mod 10 = 0) Then
                Dim tickText As String = (idx / 10).ToString

                g.DrawLine(Pens.Blue, New Point(1, ver), New Point(10, ver))
                g.DrawString(tickText, rulerFont, Brushes.Black, New Point(0, ver), strFormat)
            Else
                g.DrawLine(Pens.Blue, New Point(6, ver), New Point(1, ver))
            End If

            idx += 1
            ver += 10
        End While
        ' The font and format are created on each paint, so they are released here.
        rulerFont.Dispose()
        strFormat.Dispose()
    End Sub

    Private Sub CustomRuler_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        mouseCurrentPosition = e.Location
    End Sub
End Class
End Namespace
