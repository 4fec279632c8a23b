' A borderless 1024 by 740 form that walks the user through seven full-size panels, showing one at
' a time. Loading shows only pnl1 and attaches one shared set of click, hover and leave handlers
' to seven labels. Clicking any of those labels closes the form and makes FrmMainForm visible
' again. Buttons btn1 to btn6 each hide the panels up to their own number and show the next one,
' so pressing them in order moves from pnl1 to pnl7. btnFinish leaves the same way the labels do.
Imports Telerik.WinControls.UI

Namespace ValmeRex
Public Class FrmTourIssuedCheque

    ''' <summary>
    ''' Fixes the form's size and border before any panel is laid out, so the 1024 by 740 panel
    ''' sizes used later match the form exactly.
    ''' </summary>
    Private Sub FrmTourIssuedCheque_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Width = 1024
            Me.Height = 740
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None


            ' Only pnl1 starts visible; the button handlers rely on this, because each one hides
            ' only the panels before its target.
            pnl1.Visible = True
            pnl2.Visible = False
            pnl3.Visible = False
            pnl4.Visible = False
            pnl5.Visible = False
            pnl6.Visible = False
            pnl7.Visible = False

            ' Sizing pnl1 to 1024 by 740 at (0, 0) makes it cover the whole form; every button
            ' handler repeats this for the panel it shows.
            pnl1.Width = 1024
            pnl1.Height = 740
            pnl1.Location = New Point(0, 0)

            ' All seven labels share the same three handlers, and Label_Click does not look at
            ' sender, so every label acts the same way.
            AddHandler lbl1.Click, New EventHandler(AddressOf Label_Click)
            AddHandler lbl2.Click, New EventHandler(AddressOf Label_Click)
            AddHandler lbl3.Click, New EventHandler(AddressOf Label_Click)
            AddHandler lbl4.Click, New EventHandler(AddressOf Label_Click)
            AddHandler lbl5.Click, New EventHandler(AddressOf Label_Click)
            AddHandler lbl6.Click, New EventHandler(AddressOf Label_Click)
            AddHandler lbl7.Click, New EventHandler(AddressOf Label_Click)

            AddHandler lbl1.MouseMove, New MouseEventHandler(AddressOf Label_MouseMove)
            AddHandler lbl2.MouseMove, New MouseEventHandler(AddressOf Label_MouseMove)
            AddHandler lbl3.MouseMove, New MouseEventHandler(AddressOf Label_MouseMove)
            AddHandler lbl4.MouseMove, New MouseEventHandler(AddressOf Label_MouseMove)
            AddHandler lbl5.MouseMove, New MouseEventHandler(AddressOf Label_MouseMove)
            AddHandler lbl6.MouseMove, New MouseEventHandler(AddressOf Label_MouseMove)
            AddHandler lbl7.MouseMove, New MouseEventHandler(AddressOf Label_MouseMove)

            AddHandler lbl1.MouseLeave, New EventHandler(AddressOf Label_MouseLeave)
            AddHandler lbl2.MouseLeave, New EventHandler(AddressOf Label_MouseLeave)
            AddHandler lbl3.MouseLeave, New EventHandler(AddressOf Label_MouseLeave)
            AddHandler lbl4.MouseLeave, New EventHandler(AddressOf Label_MouseLeave)
            AddHandler lbl5.MouseLeave, New EventHandler(AddressOf Label_MouseLeave)
            AddHandler lbl6.MouseLeave, New EventHandler(AddressOf Label_MouseLeave)
            AddHandler lbl7.MouseLeave, New EventHandler(AddressOf Label_MouseLeave)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The cursor is set on the form rather than the label, so it stays a hand while the mouse is
    ''' over any label until Label_MouseLeave sets it back.
    ''' </summary>
    Public Sub Label_MouseMove(sender As Object, e As MouseEventArgs)
        MyBase.Cursor = Windows.Forms.Cursors.Hand
    End Sub

    Public Sub Label_MouseLeave(sender As Object, e As EventArgs)
        MyBase.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Closes this form first and then makes FrmMainForm visible, the same exit that btnFinish
    ''' uses.
    ''' </summary>
    Public Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        FrmMainForm.Visible = True
    End Sub

    ''' <summary>
    ''' btn1 swaps pnl1 for pnl2; each later handler follows the same pattern, for example btn3
    ''' hides pnl1 to pnl3 and shows pnl4 at full size.
    ''' </summary>
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click
        Try
            pnl1.Visible = False
            pnl2.Visible = True
            pnl2.Width = 1024
            pnl2.Height = 740
            pnl2.Location = New Point(0, 0)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn2_Click(sender As Object, e As EventArgs) Handles btn2.Click
        Try
            pnl1.Visible = False
            pnl2.Visible = False
            pnl3.Visible = True
            pnl3.Width = 1024
            pnl3.Height = 740
            pnl3.Location = New Point(0, 0)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn3_Click(sender As Object, e As EventArgs) Handles btn3.Click
        Try
            pnl1.Visible = False
            pnl2.Visible = False
            pnl3.Visible = False
            pnl4.Visible = True
            pnl4.Width = 1024
            pnl4.Height = 740
            pnl4.Location = New Point(0, 0)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn4_Click(sender As Object, e As EventArgs) Handles btn4.Click
        Try
            pnl1.Visible = False
            pnl2.Visible = False
            pnl3.Visible = False
            pnl4.Visible = False
            pnl5.Visible = True
            pnl5.Width = 1024
            pnl5.Height = 740
            pnl5.Location = New Point(0, 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn5_Click(sender As Object, e As EventArgs) Handles btn5.Click
        Try
            pnl1.Visible = False
            pnl2.Visible = False
            pnl3.Visible = False
            pnl4.Visible = False
            pnl5.Visible = False
            pnl6.Visible = True
            pnl6.Width = 1024
            pnl6.Height = 740
            pnl6.Location = New Point(0, 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn6_Click(sender As Object, e As EventArgs) Handles btn6.Click
        Try
            pnl1.Visible = False
            pnl2.Visible = False
            pnl3.Visible = False
            pnl4.Visible = False
            pnl5.Visible = False
            pnl6.Visible = False
            pnl7.Visible = True
            pnl7.Width = 1024
            pnl7.Height = 740
            pnl7.Location = New Point(0, 0)
            ' Reaching pnl7, the last step, sets the caption of btnFinish to "FINISH".
            btnFinish.Text = "FINISH"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ends the sequence by closing this form and showing FrmMainForm again, just as clicking any
    ''' label does.
    ''' </summary>
    Private Sub btnFinish_Click(sender As Object, e As EventArgs) Handles btnFinish.Click
        Me.Close()
        FrmMainForm.Visible = True
    End Sub

End Class
End Namespace
