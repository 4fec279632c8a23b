' Lets a user select a control on a form at run time, drag it to a new place and resize it through
' eight small label handles. WireControl hooks a control's Click and MouseDown to SelectControl.
' Selecting stores the control in m_control, attaches the drag handlers to it, hooks its parent's
' Click so that clicking the parent releases it, and sets a move cursor. A drag first lifts the
' control onto the form at form-relative coordinates. On release, AfterMove_IdentifyParent drops
' it into whichever Panel or GroupBox holds its top-left corner. Handle resizing and control
' moving share the dragging flag.
Namespace ValmeRex
Friend Class ControlPickBox

    ' used for the selection block controls        

    Private Const box_Size As Integer = 8 ' size of the sizing squares		
    ''' <summary>
    ''' Background colour given to every handle label.
    ''' </summary>
    Private box_Color As Color = Color.White
    Private m_container As ContainerControl
    Private m_control As Control
    ''' <summary>
    ''' Handle labels. Only indexes 0 to 7 are used: clockwise from the top-left corner (0 top-left,
    ''' 1 top, 2 top-right, 3 right, 4 bottom-right, 5 bottom, 6 bottom-left, 7 left), matching
    ''' arrArrow and the positions set in MoveHandles.
    ''' </summary>
    Private lbl(8) As System.Windows.Forms.Label
    ''' <summary>
    ''' Bounds of the selected control, captured when a handle is pressed; every resize step is
    ''' computed from these rather than from the current bounds.
    ''' </summary>
    Private start_Left As Integer
    Private start_Top As Integer
    Private start_Width As Integer
    Private start_Height As Integer
    ''' <summary>
    ''' Set by a mouse-down on either a handle or the selected control, and cleared on mouse-up; the
    ''' move handlers act only while it is True.
    ''' </summary>
    Private dragging As Boolean
    ''' <summary>
    ''' Point inside the control where the move drag was grabbed, in the control's own coordinates.
    ''' </summary>
    Private start_X, start_Y As Integer
    ''' <summary>
    ''' Set only by a right-button selection, to the press point relative to the clicked control.
    ''' </summary>
    Public mouseLocation As New Point

    ''' <summary>
    ''' Resize cursor for each handle, indexed by handle number, so diagonal corners get diagonal
    ''' arrows.
    ''' </summary>
    Private arrArrow() As Cursor = New Cursor(7) {Cursors.SizeNWSE, Cursors.SizeNS, Cursors.SizeNESW, Cursors.SizeWE, Cursors.SizeNWSE, Cursors.SizeNS, Cursors.SizeNESW, Cursors.SizeWE}
    ''' <summary>
    ''' Cursor the selected control had before selection; restored when it is deselected or removed.
    ''' </summary>
    Private oldCursor As Cursor
    ''' <summary>
    ''' Smallest width and height a handle drag can produce, in pixels.
    ''' </summary>
    Private Const MIN_SIZE As Integer = 20
    Public ReadOnly Property GetSelectedControl() As Control
        Get
            Return m_control
        End Get
    End Property

    ''' <summary>
    ''' Builds the eight handles. All of them share the same three mouse handlers, which tell them
    ''' apart by TabIndex.
    ''' </summary>
    Public Sub New()
        For i As Integer = 0 To 7
            lbl(i) = New Label()

            lbl(i).TabIndex = i
            lbl(i).FlatStyle = FlatStyle.Flat
            lbl(i).BorderStyle = BorderStyle.FixedSingle
            lbl(i).BackColor = box_Color
            lbl(i).Cursor = arrArrow(i)
            lbl(i).Text = ""
            lbl(i).BringToFront()
            AddHandler lbl(i).MouseDown, AddressOf lbl_MouseDown
            AddHandler lbl(i).MouseMove, AddressOf lbl_MouseMove
            AddHandler lbl(i).MouseUp, AddressOf lbl_MouseUp

        Next
    End Sub

    ''' <summary>
    ''' Must be called for each control that should be selectable. The MouseDown hookup binds to the
    ''' MouseEventArgs overload of SelectControl and Click binds to the EventArgs one. The TextBox
    ''' test compares exact type names, so derived text boxes are not hooked for MultilineChanged.
    ''' </summary>
    Public Sub WireControl(ByVal ctl As Control)
        AddHandler ctl.Click, AddressOf SelectControl
        AddHandler ctl.MouseDown, AddressOf SelectControl
        If ctl.GetType().ToString() = "System.Windows.Forms.TextBox" Then
            AddHandler CType(ctl, TextBox).MultilineChanged, AddressOf ctl_Reset
        End If
    End Sub

    ''' <summary>
    ''' Re-places the handles after a TextBox switches multiline mode, because its height can
    ''' change.
    ''' </summary>
    Private Sub ctl_Reset(ByVal sender As Object, ByVal e As System.EventArgs)
        MoveHandles()
        ShowHandles()
    End Sub

    ''' <summary>
    ''' Releases any earlier selection first: it restores that control's cursor and unhooks the drag
    ''' handlers so they never fire for two controls. It then adopts the sender as the new
    ''' selection.
    ''' </summary>
    Public Sub SelectControl(ByVal sender As Object, ByVal e As EventArgs)

        ' TypeOf Nothing Is Control is False, so nothing is released on the first selection.
        If TypeOf m_control Is Control Then
            m_control.Cursor = oldCursor

            RemoveHandler m_control.MouseDown, AddressOf ctl_MouseDown
            RemoveHandler m_control.MouseMove, AddressOf ctl_MouseMove
            RemoveHandler m_control.MouseUp, AddressOf ctl_MouseUp
            m_control = Nothing
        End If


        m_control = DirectCast(sender, Control)

        AddHandler m_control.MouseDown, AddressOf ctl_MouseDown
        AddHandler m_control.MouseMove, AddressOf ctl_MouseMove
        AddHandler m_control.MouseUp, AddressOf ctl_MouseUp
        ' RemoveHandler of a handler that is not attached does nothing, so removing before adding
        ' keeps exactly one Parent_Click subscription when several controls in the same parent are
        ' selected in turn.
        RemoveHandler m_control.Parent.Click, AddressOf Parent_Click
        AddHandler m_control.Parent.Click, AddressOf Parent_Click

        MoveHandles()
        ShowHandles()

        ' Read after the earlier control's cursor was restored, so this saves the new control's
        ' own cursor before it is replaced.
        oldCursor = m_control.Cursor
        m_control.Cursor = Cursors.SizeAll
    End Sub

    ''' <summary>
    ''' Same selection steps as the Click overload, but only for the right mouse button. Any
    ''' exception, such as a sender that is not a Control or has no parent, is swallowed without a
    ''' message.
    ''' </summary>
    Public Sub SelectControl(ByVal sender As Object, ByVal e As MouseEventArgs)

        Try
            If e.Button = MouseButtons.Right Then
                mouseLocation = e.Location

                If TypeOf m_control Is Control Then
                    m_control.Cursor = oldCursor

                    RemoveHandler m_control.MouseDown, AddressOf ctl_MouseDown
                    RemoveHandler m_control.MouseMove, AddressOf ctl_MouseMove
                    RemoveHandler m_control.MouseUp, AddressOf ctl_MouseUp
                    m_control = Nothing
                End If
                m_control = DirectCast(sender, Control)

                AddHandler m_control.MouseDown, AddressOf ctl_MouseDown
                AddHandler m_control.MouseMove, AddressOf ctl_MouseMove
                AddHandler m_control.MouseUp, AddressOf ctl_MouseUp
                RemoveHandler m_control.Parent.Click, AddressOf Parent_Click
                AddHandler m_control.Parent.Click, AddressOf Parent_Click

                MoveHandles()
                ShowHandles()

                oldCursor = m_control.Cursor
                m_control.Cursor = Cursors.SizeAll
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' For a Panel or GroupBox parent, adds the Location of each container on the way up to the
    ''' form. Example: a control at (10,5) in a panel at (100,50) on the form gives (110,55). The
    ''' loop needs the form to be an ancestor. Any other parent is converted through screen
    ''' coordinates into the form's client area. Both checks use exact type names.
    ''' </summary>
    Private Function ctl_FindLocation() As Point
        'Find the correct location of a control placed inside a panel or a GroupBox

        If m_control.Parent.GetType().ToString() = "System.Windows.Forms.Panel" Then
            Dim ctlMain As Control
            ctlMain = m_control.Parent
            Dim frmMain As Form = m_control.FindForm()
            Dim iX As Integer = m_control.Location.X + ctlMain.Location.X
            Dim iY As Integer = m_control.Location.Y + ctlMain.Location.Y

            ctlMain = ctlMain.Parent

            While Not ctlMain.Equals(frmMain)
                iX += ctlMain.Location.X
                iY += ctlMain.Location.Y
                ctlMain = ctlMain.Parent
            End While

            Return New Point(iX, iY)
        ElseIf m_control.Parent.GetType().ToString() = "System.Windows.Forms.GroupBox" Then
            Dim ctlMain As Control
            ctlMain = m_control.Parent
            Dim frmMain As Form = m_control.FindForm()
            Dim iX As Integer = m_control.Location.X + ctlMain.Location.X
            Dim iY As Integer = m_control.Location.Y + ctlMain.Location.Y

            ctlMain = ctlMain.Parent

            While Not ctlMain.Equals(frmMain)
                iX += ctlMain.Location.X
                iY += ctlMain.Location.Y
                ctlMain = ctlMain.Parent
            End While

            Return New Point(iX, iY)
        End If

        ' Goes through screen coordinates, so the result is correct for any depth of nesting.
        Return m_control.FindForm().PointToClient(m_control.Parent.PointToScreen(m_control.Location))
    End Function

    ''' <summary>
    ''' With True, it runs HideHandles and restores the cursor; the Try ignores failures such as no
    ''' control having been selected. With False, it takes each handle out of its parent's Controls,
    ''' so every handle must have a parent.
    ''' </summary>
    Public Sub Remove(Optional ByVal Hide_Handles As Boolean = True)
        If Hide_Handles Then
            HideHandles()
            Try
                m_control.Cursor = oldCursor
            Catch ex As Exception
            End Try

        Else
            For i As Integer = 0 To 7
                lbl(i).Parent.Controls.Remove(lbl(i))
            Next
        End If
    End Sub

    Private Sub ShowHandles()
    End Sub

    Private Sub HideHandles()
    End Sub

    ''' <summary>
    ''' Centres each 8-pixel handle on a corner or edge midpoint, in the parent's coordinates.
    ''' Example: Left 50, Top 40, Width 100, Height 30 gives x=42, y=32, w=108, h=38. The top-left
    ''' handle lands at (46,36), spanning 46 to 54 around corner (50,40), and the right handle at
    ''' x=146 spans the right edge at 150. CInt rounds the halves to the nearest even number.
    ''' </summary>
    Private Sub MoveHandles()

        Dim i As Integer, hs As Integer, x As Integer, y As Integer, w As Integer, h As Integer, m As Integer
        Dim arrX, arrY As Integer()

        x = m_control.Left - box_Size
        y = m_control.Top - box_Size
        w = m_control.Width + box_Size
        h = m_control.Height + box_Size
        m = 4

        arrX = New Integer() {x + m, CInt(x + w / 2), x + w - m, _
            x + w - m, x + w - m, CInt(x + w / 2), x + m, x + m}

        arrY = New Integer() {y + m, y + m, y + m, CInt(y + h / 2), y + h - m, _
            y + h - m, y + h - m, CInt(y + h / 2)}

        For i = 0 To 7
            lbl(i).SetBounds(arrX(i), arrY(i), box_Size, box_Size)
        Next
    End Sub


    ''' <summary>
    ''' Snapshots the control's bounds so that lbl_MouseMove can resize relative to the start of the
    ''' drag.
    ''' </summary>
    Private Sub lbl_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

        dragging = True

        start_Left = m_control.Left
        start_Top = m_control.Top
        start_Width = m_control.Width
        start_Height = m_control.Height

        HideHandles()

    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the pressed handle, which does not move during the drag, so they
    ''' act as offsets from the start. Edges that move left or up are limited so the opposite edge
    ''' stays fixed, and width or height never drops below MIN_SIZE. Example for handle 0:
    ''' start_Left 50, start_Width 100, e.X -10 gives l=40, w=110. e.X 95 is clamped to l=130, w=20.
    ''' For handle 4, e.X -90 gives w=20.
    ''' </summary>
    Private Sub lbl_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)

        Dim l, t, w, h As Integer

        l = m_control.Left
        w = m_control.Width
        t = m_control.Top
        h = m_control.Height
        If dragging Then
            Select Case CType(sender, Label).TabIndex
                Case 0
                    If start_Left + e.X < start_Left + start_Width - MIN_SIZE Then
                        l = start_Left + e.X
                    Else
                        l = start_Left + start_Width - MIN_SIZE
                    End If
                    If start_Top + e.Y < start_Top + start_Height - MIN_SIZE Then
                        t = start_Top + e.Y
                    Else
                        t = start_Top + start_Height - MIN_SIZE
                    End If
                    ' Uses the new l and t, so the opposite edges stay fixed.
                    w = start_Left + start_Width - l
                    h = start_Top + start_Height - t
                Case 1
                    If start_Top + e.Y < start_Top + start_Height - MIN_SIZE Then
                        t = start_Top + e.Y
                    Else
                        t = start_Top + start_Height - MIN_SIZE
                    End If
                    h = start_Top + start_Height - t
                Case 2
                    If start_Width + e.X > MIN_SIZE Then
                        w = start_Width + e.X
                    Else
                        w = MIN_SIZE
                    End If
                    If start_Top + e.Y < start_Top + start_Height - MIN_SIZE Then
                        t = start_Top + e.Y
                    Else
                        t = start_Top + start_Height - MIN_SIZE
                    End If
                    h = start_Top + start_Height - t
                Case 3
                    If start_Width + e.X > MIN_SIZE Then
                        w = start_Width + e.X
                    Else
                        w = MIN_SIZE
                    End If
                Case 4
                    If start_Width + e.X > MIN_SIZE Then
                        w = start_Width + e.X
                    Else
                        w = MIN_SIZE
                    End If
                    If start_Height + e.Y > MIN_SIZE Then
                        h = start_Height + e.Y
                    Else
                        h = MIN_SIZE
                    End If
                Case 5
                    If start_Height + e.Y > MIN_SIZE Then
                        h = start_Height + e.Y
                    Else
                        h = MIN_SIZE
                    End If
                Case 6
                    If start_Left + e.X < start_Left + start_Width - MIN_SIZE Then
                        l = start_Left + e.X
                    Else
                        l = start_Left + start_Width - MIN_SIZE
                    End If
                    w = start_Left + start_Width - l

                    If start_Height + e.Y > MIN_SIZE Then
                        h = start_Height + e.Y
                    Else
                        h = MIN_SIZE
                    End If
                Case 7
                    If start_Left + e.X < start_Left + start_Width - MIN_SIZE Then
                        l = start_Left + e.X
                    Else
                        l = start_Left + start_Width - MIN_SIZE
                    End If
                    w = start_Left + start_Width - l

            End Select
            ' Only the position is clamped to 0, after w and h were computed, so the size is not
            ' adjusted to match.
            If l < 0 Then l = 0 Else l = l
            If t < 0 Then t = 0 Else t = t
            m_control.SetBounds(l, t, w, h)
        End If


    End Sub

    ''' <summary>
    ''' Handles are re-placed only at the end of a resize, from the control's final bounds.
    ''' </summary>
    Private Sub lbl_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)

        dragging = False
        MoveHandles()
        ShowHandles()

    End Sub

    'For Left Click ===========================
    Private Sub ctl_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Any mouse button starts a move. A control whose parent is not exactly a Form is lifted
        ' onto the form. The location is computed first because ctl_FindLocation reads the current
        ' parent. A form of a derived class also fails the exact-name test, and then the
        ' screen-based conversion leaves the location unchanged.
        dragging = True
        If m_control.Parent.GetType().ToString() <> "System.Windows.Forms.Form" Then

            Dim frm As Form
            Dim ctl As Control
            frm = m_control.FindForm()
            ctl = m_control
            ctl.Location = ctl_FindLocation()
            ctl.Parent.Controls.Remove(m_control)
            frm.Controls.Add(ctl)
            ctl.BringToFront()

        End If
        ' The grab offset lets ctl_MouseMove move the control by how far the pointer has drifted
        ' from this point.
        start_X = e.X
        start_Y = e.Y

        HideHandles()

    End Sub

    ''' <summary>
    ''' The control moves with the pointer, so each event shifts it by the difference between the
    ''' pointer and the grab point, and it stays under the cursor.
    ''' </summary>
    Private Sub ctl_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If dragging = True Then
            Dim l, t, w, h As Integer

            l = m_control.Left + e.X - start_X
            t = m_control.Top + e.Y - start_Y
            w = m_control.Width
            h = m_control.Height

            m_control.Left = l
            m_control.Top = t
        End If
    End Sub

    ''' <summary>
    ''' Once the drag ends, the form's containers are searched for a new parent. This relies on the
    ''' control having been lifted onto the form in ctl_MouseDown.
    ''' </summary>
    Private Sub ctl_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)

        dragging = False
        AfterMove_IdentifyParent(m_control.FindForm())
        Return

    End Sub

    ''' <summary>
    ''' Clicking empty space in the selected control's parent deselects it through Remove's default
    ''' path.
    ''' </summary>
    Private Sub Parent_Click(ByVal sender As Object, ByVal e As EventArgs)
        Remove()
    End Sub

    ''' <summary>
    ''' Skips m_control and takes the first Panel or GroupBox whose Bounds hold m_control's top-left
    ''' Location, edges included. The control is moved into that container with its location shifted
    ''' by the container's Left and Top. Example: (120,70) over a panel at (100,50) becomes (20,20).
    ''' searchIn is late-bound, so it only needs a Controls member.
    ''' </summary>
    Private Sub AfterMove_IdentifyParent(ByRef searchIn As Object)
        'Find the new parent control, if it exists
        Dim bFoundNew As Boolean = False
        Dim ctlParent As Control = Nothing
        For Each ctl As Control In searchIn.Controls()
            If (ctl.Equals(m_control)) Then
            ElseIf (ctl.GetType.ToString() = "System.Windows.Forms.Panel") Then
                Dim intCtlTop, intCtlBottom, intCtlLeft, intCtlRight As Integer
                intCtlTop = ctl.Bounds.Top
                intCtlBottom = ctl.Bounds.Bottom
                intCtlLeft = ctl.Bounds.Left
                intCtlRight = ctl.Bounds.Right
                'if the current control's location is within the bounds of the child control
                If (m_control.Location.X >= intCtlLeft) Then
                    If (m_control.Location.X <= intCtlRight) Then
                        If (m_control.Location.Y >= intCtlTop) Then
                            If (m_control.Location.Y <= intCtlBottom) Then
                                Dim ctlChild As New Control
                                ctlChild = m_control
                                ' The collection being enumerated changes here. Each branch leaves
                                ' the loop right after, so the enumeration never continues.
                                ctlChild.Parent.Controls.Remove(m_control)
                                ctlChild.Location = New Point(ctlChild.Location.X - intCtlLeft, ctlChild.Location.Y - intCtlTop)
                                'Add m_control to new parent but in new location
                                ctl.Controls.Add(ctlChild)
                                m_control = ctlChild
                                ' More than one child means the container held other controls,
                                ' possibly nested containers, so the search continues inside it. A
                                ' single child is just the moved control.
                                If (ctl.Controls.Count > 1) Then
                                    bFoundNew = True
                                    ctlParent = ctl
                                    Exit For
                                Else
                                    bFoundNew = False
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                End If
            ElseIf (ctl.GetType.ToString() = "System.Windows.Forms.GroupBox") Then
                Dim intCtlTop, intCtlBottom, intCtlLeft, intCtlRight As Integer
                intCtlTop = ctl.Bounds.Top
                intCtlBottom = ctl.Bounds.Bottom
                intCtlLeft = ctl.Bounds.Left
                intCtlRight = ctl.Bounds.Right
                'if the current control's location is within the bounds of the child control
                If (m_control.Location.X >= intCtlLeft) Then
                    If (m_control.Location.X <= intCtlRight) Then
                        If (m_control.Location.Y >= intCtlTop) Then
                            If (m_control.Location.Y <= intCtlBottom) Then
                                Dim ctlChild As New Control
                                ctlChild = m_control
                                ctlChild.Parent.Controls.Remove(m_control)
                                ctlChild.Location = New Point(ctlChild.Location.X - intCtlLeft, ctlChild.Location.Y - intCtlTop)
                                'Add m_control to new parent but in new location
                                ctl.Controls.Add(ctlChild)
                                m_control = ctlChild
                                If (ctl.Controls.Count > 1) Then
                                    bFoundNew = True
                                    ctlParent = ctl
                                    Exit For
                                Else
                                    bFoundNew = False
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' The recursive call compares the control's new container-relative location with the
        ' bounds of that container's children, which use the same coordinates.
        If (bFoundNew) Then
            'recursively call the function
            AfterMove_IdentifyParent(ctlParent)
        Else
            'No new parent found -- we are done.
        End If
    End Sub

End Class
End Namespace
