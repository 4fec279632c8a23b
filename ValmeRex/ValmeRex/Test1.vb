' Draws a fixed 200-by-18 pixel box and clips the control's Region to it. The area one pixel
' inside the box is filled with the fill brush, outlined with a 1-pixel pen in LineColor, and
' AddString is written inside it in 8-point Tahoma. Setting LineColor or rectFillColor forces a
' repaint. Setting AddString does not, so new text appears only after the next paint.
Imports System.Drawing.Drawing2D
Namespace ValmeRex
Public Class Test1
    Public DragX As Single
    Public DragY As Single
    Public flgClick As Boolean

    Dim mLineColor As Color
    ''' <summary>
    ''' Starts white, so the box is filled even if rectFillColor is never set.
    ''' </summary>
    Dim mFillbrush As Brush = Brushes.White
    Dim mString As String = ""
    Public Property LineColor() As Color
        Get
            Return mLineColor
        End Get
        Set(ByVal Value As Color)
            mLineColor = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property AddString() As String
        Get
            Return mString
        End Get
        Set(ByVal Value As String)
            ' No Invalidate here, so callers must trigger a repaint themselves if the new text
            ' should show at once.
            mString = Value
        End Set
    End Property

    Public Property rectFillColor() As Brush
        Get
            Return mFillbrush
        End Get
        Set(ByVal Value As Brush)
            mFillbrush = Value
            Me.Invalidate()
        End Set
    End Property


    Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pevent)
        Using cPen As New Pen(mLineColor, 1)
        ' The size is fixed and ignores the control's own size, so resizing the control never
        ' enlarges the drawn box.
        Dim cRect As New Rectangle(0, 0, 200, 18)
        Dim g As Graphics = pevent.Graphics

            Using cPath As New Drawing2D.GraphicsPath(), reg As New Region()
                cPath.AddRectangle(cRect)
                ' Each paint resets Region to the 200-by-18 rectangle, so anything outside it is
                ' clipped away.
                Me.Region = New Region(cPath)
            End Using
            Using cPath2 As New Drawing2D.GraphicsPath()
                ' Shrinking by one pixel per side turns (0,0,200,18) into (1,1,198,16), which
                ' keeps the outline inside the clipped region. The text is laid out in that same
                ' inner rectangle.
                cRect.Inflate(-1, -1)
                cPath2.AddRectangle(cRect)
                g.FillRectangle(mFillbrush, cRect)
                g.DrawPath(cPen, cPath2)
                Using cFont As New Font("Tahoma", CSng(8))
                    g.DrawString(mString, cFont, Brushes.Black, CType(cRect, RectangleF))
                End Using

            End Using
        End Using

    End Sub
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)

    End Sub
End Class
End Namespace
