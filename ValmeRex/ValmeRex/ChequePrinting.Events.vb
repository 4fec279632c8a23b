' Handles events for the cheque printing panel: saving or saving-and-printing a cheque, closing
' the panel, and a step-by-step tutorial shown for company 1 with the demo bank code. The tutorial
' is driven by panels pStep1, pStep2 and pStep4. Two timers support it, and Timer2 counts
' timerforlabels down to reveal the field labels one at a time. Save and print share one flow:
' save_cheque must return True, then the user may reset the form for another cheque. After that
' the cheque book list is rebound and, when the account has a single book, the side panel is
' rebuilt.
Imports System.Drawing.Printing


Namespace ValmeRex
Partial Public Class ChequePrinting
    Inherits System.Windows.Forms.UserControl

#Region "Variables"

#End Region

#Region "Controls"
#End Region

#Region "Events"
    Private Sub ddlPayee_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlPayee.Leave
        Try
            ' Buttons are re-checked before the tutorial test, so leaving the payee list updates
            ' them even when no tutorial is shown.
            btn_Enable()
            If (CompID = 1 And show_Instruction = True) Then
                If BankCode = "DBS(Demo)" And BankCode = "DBS(Demo)" Then
                    ' "SELECT ....." is the placeholder entry, so the steps below only advance
                    ' once a real payee is chosen.
                    If ddlPayee.Text <> "SELECT ....." Then
                        ' With a payee but no amount, the tutorial moves from step 1 to step 2. If
                        ' an amount is entered but no cheque number, neither branch runs and the
                        ' panels stay as they are.
                        If UCAmount.TextBox.Text = "" Then
                            pStep1.Visible = False
                            pStep2.Visible = True

                        ElseIf UCAmount.TextBox.Text <> "" And UCChequeNo.TextBox.Text <> "" Then
                            ' Once payee, amount and cheque number are all filled, both step
                            ' panels are hidden. Timer2 then reveals the field labels one by one.
                            ShowTutorialLabels()
                            pStep1.Visible = False
                            pStep2.Visible = False
                            Timer1.Enabled = True
                            Timer2.Enabled = True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' The background image is detached from pLayout before setupimg is disposed, so the
            ' panel is never asked to paint a disposed image.
            pLayout.BackgroundImage = Nothing
            setupimg.Dispose()
        Catch ex As Exception

        End Try
        ' The control removes itself from the host panel before disposing, so the main form no
        ' longer holds a disposed child.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
        Me.Dispose()
        System.GC.Collect()
    End Sub

    

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try


            ' The "SAVE" status separates this path from btnSavePrint, which saves with "PRINTED".
            ' Everything below runs only when the save reports success.
            If save_cheque("SAVE") = True Then

                If MessageBox.Show("Issued Cheque has been saved successfully. You want to issue another cheque?", appName, _
                          MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    ' The reset order matters: account data is reloaded before the next cheque
                    ' number is fetched and the layout is rebuilt. Buttons stay disabled until the
                    ' new fields are filled.
                    clear_data()
                    get_accountinfo()
                    get_ChqNumber()
                    setup_cheque()
                    btn_Disable()
                    Timer2.Enabled = False
                    ' Setting the counter back to 30 makes the next tutorial run start again from
                    ' the first label in Timer2_Tick.
                    Me.timerforlabels = 30
                    add_payee()


                Else


                    For Each page In FrmMainForm.radMainForm.Pages
                        If page.Text = "Cheque Printing" Then
                            FrmMainForm.radMainForm.Pages.Remove(page)

                        End If
                    Next
                End If

                dtChqBook.Clear()
                ' The cheque book list is reloaded after every save. A book may have changed, so
                ' the combo is bound to the new table.
                dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
                With ddlChequeBook
                    .DataSource = dtChqBook
                    .DisplayMember = "BookName"
                    .ValueMember = "CheqBookID"
                End With
                ' The side summary is rebuilt only when the account has exactly one cheque book,
                ' using the selected book as its value.
                If dtChqBook.Rows.Count = 1 Then

                    Dim BICheque As New BICheque
                    BICheque.get_accountinfo(AccountID, ddlChequeBook.SelectedValue)
                    ' The loop runs from the last index down to 0, so removing a control does not
                    ' shift the controls still to be visited.
                    For idx As Integer = FrmMainForm.SplitPanel3.Controls.Count - 1 To 0 Step -1
                        Dim ctl As Control = FrmMainForm.SplitPanel3.Controls(idx)
                        If ctl.Name = "BICheque" Then
                            FrmMainForm.SplitPanel3.Controls.Remove(ctl)
                            ctl.Dispose()

                        End If
                    Next

                    FrmMainForm.btnStatistic.Dock = DockStyle.Top
                    FrmMainForm.SplitPanel3.Controls.Add(FrmMainForm.btnStatistic)
                    BICheque.Dock = DockStyle.Fill
                    FrmMainForm.SplitPanel3.Controls.Add(BICheque)
                    FrmMainForm.change_SplitPanel3()
                    BICheque.SendToBack()
                End If

                pStep4.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnSavePrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePrint.Click
        Try

            ' The cheque is stored with "PRINTED" status before any printing is attempted.
            If save_cheque("PRINTED") = True Then
                set_Printer()

                ' The layout is repainted before CaptureScreen so that the capture reflects the
                ' current field values.
                pLayout.Refresh()
                pLayout.Invalidate()
                CaptureScreen()
                ' With all margins at zero, prntAreaHt and prntAreaWd equal the full paper height
                ' and width.
                PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(0, 0, 0, 0)
                Dim ps As Printing.PageSettings = PrintDocument1.DefaultPageSettings
                Dim prntAreaHt As Integer = ps.PaperSize.Height - ps.Margins.Top - ps.Margins.Bottom
                Dim prntAreaWd As Integer = ps.PaperSize.Width - ps.Margins.Left - ps.Margins.Right
                ps = Nothing

                ' For "L" the paper's height becomes the print width. A paper size of 850 by 1100
                ' hundredths of an inch gives pwidth 1100 and pheight 850.
                If PageOrientation = "L" Then
                    PrintDocument1.DefaultPageSettings.Landscape = True
                    pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
                    pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width
                Else

                    PrintDocument1.DefaultPageSettings.Landscape = False
                    pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
                    pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height
                End If


                ' "Prompt for Printer" lets the user choose a printer each time. If the dialog is
                ' cancelled, Print is not called, though the cheque is already saved.
                If PrinterName = "Prompt for Printer" Then
                    If (PrintDialog1.ShowDialog() = DialogResult.OK) Then
                        PrintDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                        'Set the printer name to the printerdocument object.
                        PrintDocument1.Print()
                    End If
                Else


                    PrintDocument1.PrinterSettings.PrinterName = PrinterName
                    PrintDocument1.Print()
                End If

                If MessageBox.Show("Issued Cheque has been printed successfully. You want to issue another cheque?", appName, _
                                          MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' This is the same reset sequence as in btnSave_Click. Here add_payee runs
                    ' after the rebinding, whatever the user answers.
                    clear_data()
                    get_accountinfo()
                    get_ChqNumber()
                    setup_cheque()
                    btn_Disable()
                    Timer2.Enabled = False
                    Me.timerforlabels = 30
                Else
                    For Each page In FrmMainForm.radMainForm.Pages
                        If page.Text = "Cheque Printing" Then
                            FrmMainForm.radMainForm.Pages.Remove(page)

                        End If
                    Next


                End If

                dtChqBook.Clear()
                dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
                With ddlChequeBook
                    .DataSource = dtChqBook
                    .DisplayMember = "BookName"
                    .ValueMember = "CheqBookID"
                End With
                If dtChqBook.Rows.Count = 1 Then

                    Dim BICheque As New BICheque
                    BICheque.get_accountinfo(AccountID, ddlChequeBook.SelectedValue)
                    For idx As Integer = FrmMainForm.SplitPanel3.Controls.Count - 1 To 0 Step -1
                        Dim ctl As Control = FrmMainForm.SplitPanel3.Controls(idx)
                        If ctl.Name = "BICheque" Then
                            FrmMainForm.SplitPanel3.Controls.Remove(ctl)
                            ctl.Dispose()

                        End If
                    Next

                    FrmMainForm.btnStatistic.Dock = DockStyle.Top
                    FrmMainForm.SplitPanel3.Controls.Add(FrmMainForm.btnStatistic)
                    BICheque.Dock = DockStyle.Fill
                    FrmMainForm.SplitPanel3.Controls.Add(BICheque)
                    FrmMainForm.change_SplitPanel3()
                    BICheque.SendToBack()
                End If

                pStep4.Visible = False
                add_payee()
            End If
           
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub pChequeMode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pChequeMode.Leave
        Try
            If (CompID = 1 And show_Instruction = True) Then


            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UCChequeNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UCChequeNo.KeyUp
        Try
            btn_Enable()
            ' The demo bank code and company 1 must match before any tutorial step changes.
            If (CompID = 1 And show_Instruction = True) Then
                If BankCode = "DBS(Demo)" Then
                    ' VB's And evaluates all three comparisons. Step 2 is hidden only when cheque
                    ' number, amount and a real payee are present.
                    If UCChequeNo.TextBox.Text <> "" And UCAmount.TextBox.Text <> "" And ddlPayee.Text <> "SELECT ....." Then
                        pStep2.Visible = False
                        ' Only Timer1 starts here. The label sequence in Timer2 is started from
                        ' the payee and amount handlers.
                        Timer1.Enabled = True
                    End If
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UCChequeNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UCChequeNo.Leave
        Try
            btn_Enable()
            If (CompID = 1 And show_Instruction = True) Then
                If BankCode = "DBS(Demo)" Then
                    ' This repeats the KeyUp check, so leaving the field by mouse or Tab has the
                    ' same effect as typing.
                    If UCChequeNo.TextBox.Text <> "" And UCAmount.TextBox.Text <> "" And ddlPayee.Text <> "SELECT ....." Then
                        pStep2.Visible = False
                        Timer1.Enabled = True
                    End If
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try

            ' Each tick lowers the counter by 5, so one label appears per tick in this order:
            ' ready, amount, date, payee, words, then step 4. From 0 onward no value matches, and
            ' further ticks show nothing new.
            If timerforlabels = 30 Then
                lblpicReady.Visible = True

            End If

            If timerforlabels = 25 Then
                lblpicChqAmt.Visible = True

            End If

            If timerforlabels = 20 Then
                lblpicDate.Visible = True

            End If


            If timerforlabels = 15 Then
                lblpicPayee.Visible = True

            End If
            If timerforlabels = 10 Then
                lblpicAmtWords.Visible = True
            End If
            If timerforlabels = 5 Then
                pStep4.Visible = True
            End If

            ' The counter keeps falling below zero while Timer2 runs. Only the reset to 30 in the
            ' save handlers starts the sequence again.
            timerforlabels = Me.timerforlabels - 5
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UCAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UCAmount.KeyPress
        Try
            ' ControlChars.Cr is the Enter key. Only Enter re-checks the fields and advances the tutorial.
            If e.KeyChar = ControlChars.Cr Then
                btn_Enable()
                If (CompID = 1 And show_Instruction = True) Then

                    If BankCode = "DBS(Demo)" Then

                        ' Pressing Enter with all three fields filled starts both timers together
                        ' with the tutorial labels.
                        If UCAmount.TextBox.Text <> "" And UCChequeNo.TextBox.Text <> "" And ddlPayee.Text <> "SELECT ....." Then
                            pStep2.Visible = False
                            Timer1.Enabled = True
                            ShowTutorialLabels()
                            Timer2.Enabled = True
                        End If

                        ' If the payee is still the placeholder, the tutorial returns to step 1
                        ' and hides the later steps.
                        If ddlPayee.Text = "SELECT ....." Then
                            pStep1.Visible = True
                            pStep2.Visible = False
                            pStep4.Visible = False

                        End If
                    End If
                End If

            End If
        Catch ex As Exception


        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Refresh()

    End Sub

    Private Sub ChequePrinting_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Dim dv As New DataTable
        Dim frm As New FrmMainForm
        dv.Clear()
        ' The voucher setup for the current company decides whether the panel may reload each time
        ' it gains focus.
        dv = oBLVoucher.SelectAll(CompID)
        ' With no voucher rows the panel simply reloads through ChequePrinting_Load.
        If dv.Rows.Count = 0 Then
            ChequePrinting_Load(sender, e)

        Else
            ' Only the first row is read. Its VoucherActive text is converted with CBool, so it
            ' must hold a value CBool accepts.
            If Not CBool(dv.Rows(0)("VoucherActive").ToString()) Then
                ChequePrinting_Load(sender, e)
                dv.Clear()
            Else
                ' An active voucher setup blocks the reload, and the user is told to close the
                ' form.
                MessageBox.Show("You changed Active in voucher set up. Please close this form.")
                dv.Clear()
            End If
        End If

    End Sub

    Private Sub UCAmount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UCAmount.Load

    End Sub
#End Region

    ''' <summary>
    ''' The values are powers of two, so they can be combined with Or. The names match the Win32
    ''' WM_PRINT drawing flags.
    ''' </summary>
    Private Enum EDrawingOptions As Integer
        PRF_CHECKVISIBLE = 1
        PRF_NONCLIENT = 2
        PRF_CLIENT = 4
        PRF_ERASEBKGND = 8
        PRF_CHILDREN = 16
        PRF_OWNED = 32
    End Enum

End Class
End Namespace
