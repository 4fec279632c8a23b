' Adds edge-drag resizing to one control. The WithEvents field receives that control's mouse
' events through Handles clauses. A move with no drag under way classifies the pointer into an
' edge zone and sets the cursor. Later moves paint a strip for that zone. While the left button is
' held, the zone stays fixed and each move changes the bounds.
Imports System.Windows.Forms.Control

Namespace ValmeRex
Public Class ControlResize
    Private WithEvents mControl As Control
    Dim mMouseDown As Boolean = False
    Dim mEdge As EdgeEnum = EdgeEnum.None
    ''' <summary>
    ''' Thickness of the edge zones in pixels; the corner zone is four times this, 8 pixels.
    ''' </summary>
    Dim mWidth As Integer = 2
    Dim mOutlineDrawn As Boolean = False

    ''' <summary>
    ''' Assigning a WithEvents field moves the Handles subscriptions from the earlier control to
    ''' this one.
    ''' </summary>
    Public Sub addItem(ByVal control As Control)
        mControl = control

    End Sub

    Public Sub mControl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mControl.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mMouseDown = True
        End If
    End Sub

    Public Sub mControl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mControl.MouseUp
        mMouseDown = False
    End Sub

    Private Enum EdgeEnum
        None
        Right
        Left
        Top
        Bottom
        TopLeft
    End Enum

    ''' <summary>
    ''' The strip is painted for the zone stored on the previous move, before this move reclassifies
    ''' the pointer. Leaving every zone refreshes the control once to erase the strip.
    ''' </summary>
    Public Sub mControl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mControl.MouseMove
        'Indicate where we can drag the edge
        Dim Ctrl As Control = CType(sender, Control)

        Dim grfx As Graphics = Ctrl.CreateGraphics
        Select Case mEdge
            Case EdgeEnum.TopLeft
                grfx.FillRectangle(Brushes.White, 0, 0, mWidth * 4, mWidth * 4)
                mOutlineDrawn = True
            Case EdgeEnum.Left
                grfx.FillRectangle(Brushes.Blue, 0, 0, mWidth, Ctrl.Height)
                mOutlineDrawn = True
            Case EdgeEnum.Right
                grfx.FillRectangle(Brushes.Blue, Ctrl.Width - mWidth, 0, Ctrl.Width, Ctrl.Height)
                mOutlineDrawn = True
            Case EdgeEnum.Top
                grfx.FillRectangle(Brushes.Blue, 0, 0, Ctrl.Width, mWidth)
                mOutlineDrawn = True
            Case EdgeEnum.Bottom
                grfx.FillRectangle(Brushes.Blue, 0, Ctrl.Height - mWidth, Ctrl.Width, mWidth)
                mOutlineDrawn = True
            Case EdgeEnum.None
                If mOutlineDrawn Then
                    'Redraw the control
                    Ctrl.Refresh()
                    mOutlineDrawn = False
                End If
        End Select
        grfx.Dispose()

        ' e is relative to the control. Left and Top move that edge by the pointer offset and
        ' shrink by the same amount; for example, e.X = -5 moves Left 5 to the left and adds 5 to
        ' the width. Right and Bottom reduce to setting the width or height to e.X or e.Y. TopLeft
        ' moves without resizing.
        If mMouseDown And mEdge <> EdgeEnum.None Then
            Ctrl.SuspendLayout()
            Select Case mEdge
                Case EdgeEnum.TopLeft
                    Ctrl.SetBounds(Ctrl.Left + e.X, Ctrl.Top + e.Y, Ctrl.Width, Ctrl.Height)
                Case EdgeEnum.Left
                    Ctrl.SetBounds(Ctrl.Left + e.X, Ctrl.Top, Ctrl.Width - e.X, Ctrl.Height)
                Case EdgeEnum.Right
                    Ctrl.SetBounds(Ctrl.Left, Ctrl.Top, Ctrl.Width - (Ctrl.Width - e.X), Ctrl.Height)
                Case EdgeEnum.Top
                    Ctrl.SetBounds(Ctrl.Left, Ctrl.Top + e.Y, Ctrl.Width, Ctrl.Height - e.Y)
                Case EdgeEnum.Bottom
                    Ctrl.SetBounds(Ctrl.Left, Ctrl.Top, Ctrl.Width, Ctrl.Height - (Ctrl.Height - e.Y))
            End Select
            Ctrl.ResumeLayout()
        Else
            ' The first true case wins, so the corner beats Left and Top. With mWidth 2, a
            ' 100-wide control's right zone is e.X of 98 or 99.
            Select Case True
                Case e.X <= mWidth * 4 And e.Y <= mWidth * 4
                    Ctrl.Cursor = Cursors.SizeAll
                    mEdge = EdgeEnum.TopLeft
                Case e.X <= mWidth
                    Ctrl.Cursor = Cursors.SizeWE
                    mEdge = EdgeEnum.Left
                Case e.X > Ctrl.Width - (mWidth + 1)
                    Ctrl.Cursor = Cursors.SizeWE
                    mEdge = EdgeEnum.Right
                Case e.Y <= mWidth
                    Ctrl.Cursor = Cursors.SizeNS
                    mEdge = EdgeEnum.Top
                Case e.Y > Ctrl.Height - (mWidth + 1)
                    Ctrl.Cursor = Cursors.SizeNS
                    mEdge = EdgeEnum.Bottom
                Case Else
                    Ctrl.Cursor = Cursors.Default
                    mEdge = EdgeEnum.None
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The refresh erases any strip still painted.
    ''' </summary>
    Public Sub mControl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mControl.MouseLeave
        Dim Ctrl As Control = CType(sender, Control)
        Ctrl.Cursor = Cursors.Default
        mEdge = EdgeEnum.None
        Ctrl.Refresh()
    End Sub

End Class
End Namespace
