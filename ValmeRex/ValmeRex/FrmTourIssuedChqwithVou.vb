' Runs a full-screen, step-by-step panel sequence on one borderless form. Loading sizes the form
' to 1024 by 740, shows only pnl1 and attaches the same three handlers to the eight labels lbl1 to
' lbl8. Each step button hides the panels numbered up to its own and reveals the next one,
' stretched over the whole form at the origin. btnFinish ends the sequence on pnl8. Clicking any
' label, or btn8, closes this form and makes FrmMainForm visible again.
Namespace ValmeRex
Public Class FrmTourIssuedChqwithVou
    ''' <summary>
    ''' The form size matches the size each panel is later given, so a shown panel covers the form
    ''' completely, and there is no title bar or border.
    ''' </summary>
    Private Sub FrmTourIssuedChqwithVou_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Width = 1024
            Me.Height = 740
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            ' Only the first panel starts visible. The step buttons depend on this, since each one
            ' hides only the panels numbered below the one it shows.
            pnl1.Visible = True
            pnl2.Visible = False
            pnl3.Visible = False
            pnl4.Visible = False
            pnl5.Visible = False
            pnl6.Visible = False
            pnl7.Visible = False
            pnl8.Visible = False

            pnl1.Width = 1024
            pnl1.Height = 740
            pnl1.Location = New Point(0, 0)

            ' The three groups of handlers give every label a hand cursor on hover and make any
            ' click return to the main form.
            AddHandler lbl1.Click, AddressOf Label_Click
            AddHandler lbl2.Click, AddressOf Label_Click
            AddHandler lbl3.Click, AddressOf Label_Click
            AddHandler lbl4.Click, AddressOf Label_Click
            AddHandler lbl5.Click, AddressOf Label_Click
            AddHandler lbl6.Click, AddressOf Label_Click
            AddHandler lbl7.Click, AddressOf Label_Click
            AddHandler lbl8.Click, AddressOf Label_Click


            AddHandler lbl1.MouseMove, AddressOf Label_MouseMove
            AddHandler lbl2.MouseMove, AddressOf Label_MouseMove
            AddHandler lbl3.MouseMove, AddressOf Label_MouseMove
            AddHandler lbl4.MouseMove, AddressOf Label_MouseMove
            AddHandler lbl5.MouseMove, AddressOf Label_MouseMove
            AddHandler lbl6.MouseMove, AddressOf Label_MouseMove
            AddHandler lbl7.MouseMove, AddressOf Label_MouseMove
            AddHandler lbl8.MouseMove, AddressOf Label_MouseMove

            AddHandler lbl1.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lbl2.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lbl3.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lbl4.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lbl5.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lbl6.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lbl7.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lbl8.MouseLeave, AddressOf Label_MouseLeave
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This sets the form's cursor rather than the label's. It runs on every pointer move over a
    ''' label and has the same effect each time.
    ''' </summary>
    Public Sub Label_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    ''' <summary>
    ''' This restores the default cursor when the pointer leaves any of the eight labels.
    ''' </summary>
    Public Sub Label_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' All eight labels share this handler, so each acts as the same exit. The form closes first,
    ''' and then FrmMainForm is shown again.
    ''' </summary>
    Public Sub Label_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
        FrmMainForm.Visible = True
    End Sub


    ''' <summary>
    ''' Resizing the panel and placing it at (0, 0) on every click makes it fill the form whatever
    ''' its designer size.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        Try
            pnl1.Visible = False
            pnl2.Visible = True
            pnl2.Width = 1024
            pnl2.Height = 740
            pnl2.Location = New Point(0, 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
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

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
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

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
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

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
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

    ''' <summary>
    ''' Like the other step buttons, this hides the earlier panels before showing and sizing the
    ''' target. Any exception is caught and ignored, leaving the panels as far as the steps got.
    ''' </summary>
    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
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
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This is the same exit as the labels, but without the Try block the step buttons use.
    ''' </summary>
    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        Me.Close()
        FrmMainForm.Visible = True
    End Sub

    ''' <summary>
    ''' Panels pnl1 to pnl7 are all hidden here, so pnl8 ends up as the only visible panel whichever
    ''' step was showing.
    ''' </summary>
    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        Try
            pnl1.Visible = False
            pnl2.Visible = False
            pnl3.Visible = False
            pnl4.Visible = False
            pnl5.Visible = False
            pnl6.Visible = False
            pnl7.Visible = False
            pnl8.Visible = True

            pnl8.Width = 1024
            pnl8.Height = 740
            pnl8.Location = New Point(0, 0)
        Catch ex As Exception

        End Try
    End Sub


End Class
End Namespace
