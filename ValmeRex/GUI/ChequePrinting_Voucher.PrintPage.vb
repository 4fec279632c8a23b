' Prints a cheque from a user control and manages the form around it: saving, printing, the
' payment voucher and the next cheque number. btnPrintNew_Click saves the cheque, sets the shared
' pwidth and pheight from the paper size, and calls Print. PrintDocument1_PrintPage then draws
' memoryImage at an offset chosen by QuickAlign. After a successful save, the form is reset by
' calling clear_data, get_accountinfo, get_ChqNumber and setup_cheque in that order. get_ChqNumber
' reads the selected cheque book and offers the number after the highest one issued. Check boxes
' show or hide layout labels, and the item dialog fills the voucher grid.
Option Explicit On


Imports BL


Namespace GUI
Partial Public Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds the row returned by SelectByChqBookID for the selected book; get_ChqNumber reads
    ''' StartNo and EndNo from its first row.
    ''' </summary>
    Dim dtSelectByBookID As DataTable
    ''' <summary>
    ''' Holds the issued cheque numbers of the current account and book, used to find the highest
    ''' ChequeNumber.
    ''' </summary>
    Dim dtChqNo As DataTable
    ''' <summary>
    ''' Last computed cheque number; it keeps the value past EndNo when a book runs out.
    ''' </summary>
    Dim ChequeNo As Integer

    ''' <summary>
    ''' Each value is a distinct power of two, so several options can be combined with Or into one
    ''' flag value.
    ''' </summary>
    Private Enum EDrawingOptions
        PRF_CHECKVISIBLE = 1
        PRF_NONCLIENT = 2
        PRF_CLIENT = 4
        PRF_ERASEBKGND = 8
        PRF_CHILDREN = 16
        PRF_OWNED = 32
    End Enum

    ''' <summary>
    ''' pwidth and pheight must already hold the page size, which btnPrintNew_Click sets before
    ''' Print. Any QuickAlign value not matched here leaves both offsets at the Integer default of
    ''' 0, the same as "TL".
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim pleft As Integer
        Dim ptop As Integer
        If QuickAlign = "Manual" Then
            pleft = pLayoutLeft
            ptop = pLayoutTop
        ElseIf QuickAlign = "TL" Then
            pleft = 0
            ptop = 0
        ElseIf QuickAlign = "TC" Then
            ptop = 0
            ' The halves are Doubles and are rounded into Integer. With pwidth 850 and a 600-wide
            ' panel, pleft = 425 - 300 = 125.
            pleft = pwidth / 2 - pLayout.Width / 2
        ElseIf QuickAlign = "TR" Then
            ptop = 0
            ' Right edge: a page width of 850 and a panel width of 600 give pleft 250.
            pleft = pwidth - pLayout.Width
        ElseIf QuickAlign = "CL" Then
            ' Vertical centre: a page height of 1100 and a panel height of 300 give ptop 550 - 150
            ' = 400.
            ptop = pheight / 2 - pLayout.Height / 2
            pleft = 0
        ElseIf QuickAlign = "CR" Then
            ptop = pheight / 2 - pLayout.Height / 2
            pleft = pwidth - pLayout.Width
        ElseIf QuickAlign = "BL" Then
            ' The bottom rows keep a 50-unit gap, so a page height of 1100 and a panel height of
            ' 300 give ptop 750.
            ptop = pheight - pLayout.Height - 50
            pleft = 0
        ElseIf QuickAlign = "BC" Then
            ptop = pheight - pLayout.Height - 50
            pleft = pwidth / 2 - pLayout.Width / 2
        ElseIf QuickAlign = "BR" Then
            ptop = pheight - pLayout.Height - 50
            pleft = pwidth - pLayout.Width
        End If

        e.Graphics.DrawImage(memoryImage, pleft, ptop)
    End Sub
    ''' <summary>
    ''' No return value is set, so the function yields the Boolean default of False. Non-numeric
    ''' amount text makes the comparison throw, and the exception is swallowed.
    ''' </summary>
    Private Function check_Trail() As Boolean
        Try
            If producttype = "Trial" Then

                If lblAmount.Text > 999 Then
                    MessageBox.Show("Trial Version can print upto 999.", "VALMEREX", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Shows the company label only while the check box is on.
    ''' </summary>
    Private Sub chkCompany_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkCompany.ToggleStateChanged
        If chkCompany.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            lblCompany.Visible = True
        Else
            lblCompany.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the authorized-signatory label only while the check box is on.
    ''' </summary>
    Private Sub chkAuthPerson_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkAuthPerson.ToggleStateChanged
        If chkAuthPerson.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            lblAuthorizedPerson.Visible = True
        Else
            lblAuthorizedPerson.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' The cheque is saved with status "SAVE". Only on success is the form reset and the next
    ''' cheque number loaded. Any exception is swallowed silently.
    ''' </summary>
    Private Sub btnSaveNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveNew.Click
        Try
            If save_cheque("SAVE") = True Then
                clear_data()
                get_accountinfo()
                get_ChqNumber()
                setup_cheque()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Returns every input to its default and puts placeholder texts back on the layout labels. The
    ''' voucher number is refilled only when Check_VoucherNo returns a value above zero.
    ''' </summary>
    Sub clear_data()
        rdoDatabase.IsChecked = True
        ddlPayee.Visible = True
        txtPayee.Visible = False
        rdoCross.IsChecked = True
        dtpDate.Value = Today.Date
        chkCompany.Checked = False
        chkAuthPerson.Checked = False
        UCChequeNo.TextBox.Text = ""
        ddlPayee.Text = "SELECT ....."
        lblRecipient.Text = "Recipient"
        lblAmountWord1.Text = "Amount in Words#1"
        lblAmountWord2.Text = "Amount in Words#2"
        lblCompany.Text = "Company Name"
        lblAuthorizedPerson.Text = "Authorized Signatory"
        lblAmount.Text = "0.00"

        UCVoucherNo.TextBox.Text = ""
        gvVoucher.Rows.Clear()
        If Check_VoucherNo(CompID) > 0 Then
            UCVoucherNo.TextBox.Text = Check_VoucherNo(CompID)
        End If

    End Sub

    ''' <summary>
    ''' blnSaved records whether the save went through, so the error handler can still move the form
    ''' to the next cheque.
    ''' </summary>
    Private Sub btnPrintNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintNew.Click
        Dim blnSaved As Boolean = False
        Try
            ' Nothing happens unless check_null returns True.
            If check_null() = True Then

                If producttype = "Trial" Then

                    ' The amount text is compared as a number: "999.00" passes and "1000.00" stops
                    ' the print before anything is saved.
                    If lblAmount.Text > 999 Then
                        MessageBox.Show("Trial Version can print upto 999.", "VALMEREX", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If

                set_Printer()
                ' Cancelling the printer dialog exits before the save, so nothing is stored.
                If PrinterName = "Prompt for Printer" Then
                    If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                End If
                ' The cheque is saved as PRINTED before printing, once a printer has been chosen.
                If save_cheque("PRINTED") Then
                    blnSaved = True

                    ' The panel is redrawn without its background image before CaptureScreen runs.
                    pLayout.BackgroundImage = Nothing
                    pLayout.Refresh()
                    pLayout.Invalidate()
                    CaptureScreen()
                    ' Landscape swaps the paper dimensions, which PaperSize gives in hundredths of
                    ' an inch. A paper size of 850 x 1100 gives pwidth 1100 and pheight 850 for
                    ' the alignment maths.
                    If PageOrientation = "L" Then
                        PrintDocument1.DefaultPageSettings.Landscape = True
                        pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
                        pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width
                    Else
                        PrintDocument1.DefaultPageSettings.Landscape = False
                        pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
                        pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height
                    End If
                    ' The printer chosen in the dialog is used when prompting; otherwise the
                    ' configured PrinterName is used.
                    If PrinterName = "Prompt for Printer" Then
                        PrintDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                        PrintDocument1.Print()
                    Else
                        PrintDocument1.PrinterSettings.PrinterName = PrinterName
                        PrintDocument1.Print()
                    End If
                    Dim dt As DataTable
                    dt = New DataTable
                    dt = oBLIssuedCheque.SelectAll
                    Dim dr() As DataRow
                    ' The highest IssuedID is taken as the cheque just saved, and the first column
                    ' of that row is passed to the voucher report. An empty table makes dr(0)
                    ' throw, which skips the voucher.
                    dr = dt.Select("IssuedID=Max(IssuedID)")

                    PrintPaymentVoucher.RptIssuedID = CType(dr(0)(0).ToString, Integer)
                    PrintPaymentVoucher.Show()
                    ' The reset runs only after the print and the voucher window have been
                    ' started.
                    clear_data()
                    get_accountinfo()
                    get_ChqNumber()
                    setup_cheque()

                End If
            End If

        Catch ex As Exception
            ' Reached for failures before or after saving. The reset runs only if the save
            ' succeeded, so a stored cheque does not leave its number on the form. Errors during
            ' that reset are ignored.
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If blnSaved Then
                Try
                    clear_data()
                    get_accountinfo()
                    get_ChqNumber()
                    setup_cheque()
                Catch ex2 As Exception
                End Try
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Builds the recipient label from the typed payee. With StarPayee set, "ABC" shows as
    ''' "***ABC***".
    ''' </summary>
    Private Sub txtPayee_Leave(sender As Object, e As EventArgs) Handles txtPayee.Leave
        Try
            Dim strValue As String
            strValue = txtPayee.Text
            Dim index As Integer
            ' Every "&" is doubled so the label shows it instead of treating it as a
            ' mnemonic prefix. "A&B&C" becomes "A&&B&&C".
            If strValue.Contains("&") Then
                index = strValue.IndexOf("&")
                strValue = strValue.Replace("&", "&&")
            End If
            If StarPayee Then
                lblRecipient.Text = "***" & strValue & "***"
            Else
                lblRecipient.Text = strValue
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The cheque number is reloaded for the new book. Then every control in SplitPanel3 except
    ''' lblBI is replaced by a fresh BICheque for the account and book. The loop walks backwards
    ''' because removing a control shifts the indexes of the ones after it, and a forward loop would
    ''' skip some.
    ''' </summary>
    Private Sub ddlChequeBook_SelectedValueChanged(sender As Object, e As EventArgs) Handles ddlChequeBook.SelectedValueChanged
        Try
            get_ChqNumber()
            Dim objs As Object
            For i As Integer = FrmMainForm.SplitPanel3.Controls.Count - 1 To 0 Step -1
                objs = FrmMainForm.SplitPanel3.Controls(i)
                If objs.Name <> "lblBI" Then
                    FrmMainForm.SplitPanel3.Controls.Remove(objs)
                End If
            Next
            Dim pnlcheque As New BICheque
            pnlcheque.get_accountinfo(AccountID, ddlChequeBook.SelectedValue)
            FrmMainForm.SplitPanel3.Controls.Add(pnlcheque)
        Catch ex As Exception
        End Try



    End Sub
    ''' <summary>
    ''' Only the first row of the book is read. A StartNo of 0 means the book has no numbering, so
    ''' the box is emptied and left editable. Any failure, such as no selection or no rows, is
    ''' swallowed and leaves the box as it was.
    ''' </summary>
    Private Sub get_ChqNumber()
        Try
            dtSelectByBookID.Clear()
            dtChqNo.Clear()
            dtSelectByBookID = oBLChqBook.SelectByChqBookID(CInt(ddlChequeBook.SelectedValue))
            Dim StartNo As Integer
            Dim EndNo As Integer
            StartNo = CInt(dtSelectByBookID.Rows(0)("StartNo").ToString)
            EndNo = CInt(dtSelectByBookID.Rows(0)("EndNo").ToString)
            If StartNo = 0 Then
                UCChequeNo.TextBox.Text = ""
                UCChequeNo.TextBox.Enabled = True
            Else

                dtChqNo = oBLChqBook.Get_ChqNo(AccountID, CInt(ddlChequeBook.SelectedValue))
                Dim dr() As DataRow
                dr = dtChqNo.Select("ChequeNumber=Max(ChequeNumber)")
                ' Nothing issued from this book yet, so the start number is offered: StartNo 1001
                ' gives 1001.
                If dr.Length = 0 Then
                    ChequeNo = StartNo
                    UCChequeNo.TextBox.Text = CStr(ChequeNo)
                Else
                    ' The highest issued number comes back as text and is converted implicitly
                    ' into the Integer field.
                    ChequeNo = dr(0)("ChequeNumber").ToString
                    ChequeNo = ChequeNo + 1
                    ' EndNo itself is offered. With StartNo 1001 and EndNo 1050, a last
                    ' cheque of 1050 gives 1051, and the book is marked complete. The box then
                    ' is emptied.
                    If (ChequeNo > EndNo) Then
                        UCChequeNo.TextBox.Text = ""
                        MessageBox.Show("Cheque book is completed, please update Cheque Start and End Number.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oBLAccount.UpdateCompleteChqBook(CInt(ddlChequeBook.SelectedValue))
                    Else
                        UCChequeNo.TextBox.Text = CStr(ChequeNo)
                    End If
                End If
                ' Numbers taken from a numbered book cannot be edited by hand.
                UCChequeNo.TextBox.Enabled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the item dialog for "PrintVoucher" and, on OK, appends one grid row per returned row,
    ''' copying columns 0 to 3.
    ''' </summary>
    Private Sub lblShowItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowItem.Click
        Try
            Try
                Dim dtItem As New DataTable
                FrmVoucherItem.getParentForm("PrintVoucher")
                If FrmVoucherItem.ShowDialog = Windows.Forms.DialogResult.OK Then
                    dtItem = FrmVoucherItem.dtItem
                    Dim i As Integer
                    For i = 0 To dtItem.Rows.Count - 1
                        ' AddNew makes the added row current, so the CurrentRow writes below go to
                        ' that new row.
                        gvVoucher.Rows.AddNew()
                        gvVoucher.CurrentRow.Cells(0).Value = dtItem.Rows(i)(0)
                        ' Each of columns 1 and 2 has its own Try, so one failed copy does not
                        ' stop the rest of the row.
                        Try
                            gvVoucher.CurrentRow.Cells(1).Value = dtItem.Rows(i)(1)
                        Catch ex As Exception
                        End Try
                        Try
                            gvVoucher.CurrentRow.Cells(2).Value = dtItem.Rows(i)(2)
                        Catch ex As Exception
                        End Try
                        ' An empty fourth column is stored as 0 so the cell always holds a number.
                        If dtItem.Rows(i)(3).ToString = "" Then
                            gvVoucher.CurrentRow.Cells(3).Value = 0
                        Else
                            gvVoucher.CurrentRow.Cells(3).Value = dtItem.Rows(i)(3)
                        End If
                    Next
                End If

            Catch ex As Exception

            End Try
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Restores the default cursor that the MouseMove handler changed to a hand.
    ''' </summary>
    Private Sub lblShowItem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblShowItem.Leave
        Try
            Me.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblShowItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblShowItem.MouseMove
        Try
            Me.Cursor = Cursors.Hand
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the line label only while the check box is checked.
    ''' </summary>
    Private Sub chkLine_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkLine.ToggleStateChanged
        Try
            If chkLine.Checked Then
                lblLine.Visible = True
            Else
                lblLine.Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
End Namespace
