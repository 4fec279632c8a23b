' Paints a fixed 200×18 block. On first paint it clips the control's Region to that rectangle. It
' then draws a one-pixel outline in LineColor, fills with rectFillColor and writes the text in
' black Tahoma 8. Setting LineColor or rectFillColor repaints at once. AddString does not repaint,
' so new text appears at the next paint.
Imports System.Drawing.Drawing2D

Namespace ValmeRex
Public Class CreateBlocks
    Inherits UserControl

    Public DragX As Single
    Public DragY As Single
    Public flgClick As Boolean

    Private mLineColor As Color
    Private mFillbrush As Brush = System.Drawing.Brushes.White
    Private mString As String = ""
    Public Property LineColor() As Color
        Get
            Return mLineColor
        End Get
        Set(value As Color)
            mLineColor = value
            Me.Invalidate()
        End Set
    End Property

    Public Property AddString() As String
        Get
            Return mString
        End Get
        Set(value As String)
            mString = value
        End Set
    End Property

    Public Property rectFillColor() As Brush
        Get
            Return mFillbrush
        End Get
        Set(value As Brush)
            mFillbrush = value
            Me.Invalidate()

        End Set
    End Property
    Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pevent)

        Using pLine As New Pen(mLineColor, 1)
        ' Fixed size, whatever the control's own size is.
        Dim rBox As New Rectangle(0, 0, 200, 18)
        Dim g As Graphics = pevent.Graphics
            'outline
            Using gPath As New GraphicsPath()
                Using r As New Region()
                    gPath.AddRectangle(rBox)
                    ' The region is set only while none exists, so later size changes leave the
                    ' clip at 200×18.
                    If Me.Region Is Nothing Then Me.Region = New Region(gPath)
                End Using
            End Using
            'inner fill
            Using gPath2 As New GraphicsPath()
                ' Shrinks the rectangle to (1,1) with size 198×16. The outline, fill and text
                ' layout all use this inner rectangle.
                rBox.Inflate(-1, -1)
                gPath2.AddRectangle(rBox)
                g.DrawPath(pLine, gPath2)
                g.FillRectangle(mFillbrush, rBox)
                Using f As New Font("Tahoma", 8)
                    g.DrawString(mString, f, Brushes.Black, rBox)
                End Using
            End Using
        End Using
    End Sub
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
    End Sub
End Class
End Namespace
