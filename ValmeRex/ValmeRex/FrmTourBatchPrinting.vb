' A borderless 1024 by 740 form that steps the user through five full-size panels in a fixed
' order, pBatch1 to pBatch5. Each step button hides the current panel and shows the next one over
' the whole form, so only one panel is visible at a time. The fifth button, or any of the five
' close labels, closes this form and makes FrmMainForm visible.
Imports BL
Imports DL
Imports Modal
Imports System.Windows.Forms
Imports Telerik.WinControls
Imports System.Data.SqlTypes
Imports System.Data.SqlClient


Namespace ValmeRex
Public Class FrmTourBatchPrinting

    ''' <summary>
    ''' Starts on pBatch1 with the other four panels hidden. The close labels get shared handlers at
    ''' run time, so a new close label needs its own three AddHandler lines. Any exception is
    ''' swallowed, which can leave the form partly set up with no message.
    ''' </summary>
    Private Sub FrmTourBatchPrinting_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Width = 1024
            Me.Height = 740
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

            pBatch2.Visible = False
            pBatch3.Visible = False
            pBatch4.Visible = False
            pBatch5.Visible = False

            pBatch1.Visible = True
            pBatch1.Width = 1024
            pBatch1.Height = 740
            pBatch1.Location = New Point(0, 0)

            AddHandler lblClose1.Click, AddressOf Label_Click
            AddHandler lblClose2.Click, AddressOf Label_Click
            AddHandler lblClose3.Click, AddressOf Label_Click
            AddHandler lblClose4.Click, AddressOf Label_Click
            AddHandler lblClose5.Click, AddressOf Label_Click
            AddHandler lblClose1.MouseMove, AddressOf Label_MouseMove
            AddHandler lblClose2.MouseMove, AddressOf Label_MouseMove
            AddHandler lblClose3.MouseMove, AddressOf Label_MouseMove
            AddHandler lblClose4.MouseMove, AddressOf Label_MouseMove
            AddHandler lblClose5.MouseMove, AddressOf Label_MouseMove
            AddHandler lblClose1.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lblClose2.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lblClose3.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lblClose4.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lblClose5.MouseLeave, AddressOf Label_MouseLeave
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Hides its own panel before showing the next. The next panel is resized and moved to the
    ''' origin here, because only pBatch1 was placed at load.
    ''' </summary>
    Private Sub btnBatch1_Click(sender As System.Object, e As System.EventArgs) Handles btnBatch1.Click

        Try
            pBatch1.Visible = False
            pBatch2.Visible = True
            pBatch2.Width = 1024
            pBatch2.Height = 740
            pBatch2.Location = New Point(0, 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBatch2_Click(sender As System.Object, e As System.EventArgs) Handles btnBatch2.Click
        Try
            pBatch2.Visible = False
            pBatch3.Visible = True
            pBatch3.Width = 1024
            pBatch3.Height = 740
            pBatch3.Location = New Point(0, 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBatch3_Click(sender As System.Object, e As System.EventArgs) Handles btnBatch3.Click
        Try
            pBatch3.Visible = False
            pBatch4.Visible = True
            pBatch4.Width = 1024
            pBatch4.Height = 740
            pBatch4.Location = New Point(0, 0)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBatch4_Click(sender As System.Object, e As System.EventArgs) Handles btnBatch4.Click
        Try
            pBatch4.Visible = False
            pBatch5.Visible = True
            pBatch5.Width = 1024
            pBatch5.Height = 740
            pBatch5.Location = New Point(0, 0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes the form instead of advancing. Unlike the other step buttons, it has no Try block.
    ''' </summary>
    Private Sub btnBatch5_Click(sender As System.Object, e As System.EventArgs) Handles btnBatch5.Click
        Me.Close()
        FrmMainForm.Visible = True
    End Sub
    ''' <summary>
    ''' Sets the hand cursor on the whole form, not on the label, and the MouseLeave handler below
    ''' sets it back to the default.
    ''' </summary>
    Public Sub Label_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Me.Cursor = Cursors.Hand
    End Sub
    Public Sub Label_MouseLeave(sender As Object, e As System.EventArgs)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Shared by all five close labels, so closing from any step ends the same way as finishing
    ''' step five.
    ''' </summary>
    Public Sub Label_Click(sender As Object, e As System.EventArgs)
        Me.Close()
        FrmMainForm.Visible = True
    End Sub
End Class
End Namespace
