' Fills in a cheque and its payment voucher on screen and then saves or prints them. Editing grid
' lines recomputes each line's taxes and its tax-inclusive amount. The grid's summary total drives
' the amount label and the amount in words, which is split over two labels. The date picker splits
' the cheque date into one-digit labels and works out the next receipt number. Saving checks the
' payee and the cheque and voucher numbers, copies the grid rows into dt and inserts them through
' the business layer; save-and-print then captures the pLayout panel into a bitmap, sets the page
' and printer, and calls PrintDocument1.Print.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports BL
Imports Modal

Namespace GUI
Partial Public Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    '****************** Business Layer Objects ********************
    Private oBLPrinter As clsDefaultPrinter
    '**************************************************************
    '****************** DataLayer Objects ***********************
    Private oPayee As Modal.clsCustomer_Payee
    Private oIssuedCheque As clsIssuedChq_Vou
    Private oVouDetail As clsVoucherDetial
    '**************************************************************

    Private dtPrinter As DataTable
    ''' <summary>
    ''' Detail table that save_cheque fills by column index, so its columns must stay in the order
    ''' create_Temp adds them.
    ''' </summary>
    Private dt As DataTable
    Private dr As DataRow
    ''' <summary>
    ''' Date parts are kept as strings so single digits can be cut out with Substring for the
    ''' per-digit labels.
    ''' </summary>
    Private strDay As String
    Private strMonth As String
    Private strYear As String
    Private tmpYear As String
    ''' <summary>
    ''' Copied into WithdrawalTypeID of every cheque that save_cheque builds.
    ''' </summary>
    Private WithdwlTypeID As Integer
    ''' <summary>
    ''' Stays 0 until the first payee selection event has run; after that event, selections update
    ''' the recipient label.
    ''' </summary>
    Private count As Integer
    Private PrinterName As String
    ''' <summary>
    ''' Graphics and measuring state reused by the summary handler to decide where the amount in
    ''' words breaks onto the second label.
    ''' </summary>
    Dim g As Graphics
    Dim StringSize As SizeF
    Dim LayoutArea As SizeF
    Dim NewStringFormat As StringFormat
    Dim intLinesFilled, intCharactersFitted As Integer
    ''' <summary>
    ''' Character index in the amount in words where the first label ends.
    ''' </summary>
    Dim lastLength As Integer
    Dim index As Integer
    ''' <summary>
    ''' False until the first summary evaluation, so the amount in words is built only from the
    ''' second evaluation on.
    ''' </summary>
    Dim start As Boolean
    Dim objAmtWords As clsAmountToWords
    Dim objnewAmount As clsAmountInWords
    Dim objValidate As clsValidateChq_VouNo
    <DllImportAttribute("gdi32.dll")> _
    Public Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long
    End Function

    ''' <summary>
    ''' Panel snapshot taken by CaptureScreen; pwidth and pheight hold the page size, swapped for
    ''' landscape.
    ''' </summary>
    Private memoryImage As Bitmap
    Private pwidth As Integer
    Private pheight As Integer

    ''' <summary>
    ''' Cell 3 holds the line amount, cells 8 to 10 the three taxes and cell 7 the tax-inclusive
    ''' total. Each tax is amount/100 times its rate from dtVoucherSetup. For example, an amount of
    ''' 200 with Rate1 5 and Tax1 checked gives 10 in cell 8 and 210 in cell 7.
    ''' </summary>
    Private Sub gvVoucher_CellValueChanged1(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvVoucher.CellValueChanged
        Try
            ' Cell 3 is the line amount and cell 7 the amount including tax. Editing the amount
            ' sets cell 7 to the plain amount plus the taxes that are checked.
            If e.ColumnIndex = 3 Then
                gvVoucher.CurrentRow.Cells(7).Value = e.Value
                For t As Integer = 1 To 3
                    If gvVoucher.CurrentRow.Cells("Tax" & t).Value = True Then
                        ' The rate comes from ToString and is converted to a number implicitly
                        ' when it is multiplied.
                        Dim lineTax As Double = (CDbl(e.Value) / 100) * dtVoucherSetup.Rows(0)("Rate" & t).ToString
                        gvVoucher.CurrentRow.Cells(7 + t).Value = lineTax
                        gvVoucher.CurrentRow.Cells(7).Value = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + lineTax
                    End If
                Next
            End If

            Dim TaxAmount As Double = 0.0

            ' Toggling Tax1 adds or removes its tax on cell 7. Unchecking subtracts the tax
            ' recomputed from the current amount and rate, so the total returns to its old value
            ' only if neither has changed since the tax was added.
            If e.Column.Name = "Tax1" Then
                TaxAmount = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * dtVoucherSetup.Rows(0)("Rate1").ToString
                If e.Value = True Then
                    gvVoucher.CurrentRow.Cells(7).Value = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmount
                    gvVoucher.CurrentRow.Cells(8).Value = TaxAmount
                Else
                    gvVoucher.CurrentRow.Cells(7).Value = CDbl(gvVoucher.CurrentRow.Cells(7).Value) - TaxAmount
                    gvVoucher.CurrentRow.Cells(8).Value = 0
                End If

            End If
            ' Same rule for Tax2, writing its tax to cell 9.
            If e.Column.Name = "Tax2" Then
                TaxAmount = 0.0

                TaxAmount = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * dtVoucherSetup.Rows(0)("Rate2").ToString

                If e.Value = True Then
                    gvVoucher.CurrentRow.Cells(7).Value = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmount
                    gvVoucher.CurrentRow.Cells(9).Value = TaxAmount
                Else
                    gvVoucher.CurrentRow.Cells(7).Value = CDbl(gvVoucher.CurrentRow.Cells(7).Value) - TaxAmount
                    gvVoucher.CurrentRow.Cells(9).Value = 0
                End If
            End If

            ' Same rule for Tax3, writing its tax to cell 10.
            If e.Column.Name = "Tax3" Then
                TaxAmount = 0.0
                TaxAmount = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * dtVoucherSetup.Rows(0)("Rate3").ToString

                If e.Value = True Then
                    gvVoucher.CurrentRow.Cells(7).Value = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmount
                    gvVoucher.CurrentRow.Cells(10).Value = TaxAmount
                Else
                    gvVoucher.CurrentRow.Cells(7).Value = CDbl(gvVoucher.CurrentRow.Cells(7).Value) - TaxAmount
                    gvVoucher.CurrentRow.Cells(10).Value = 0
                End If
            End If
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only the "Include Tax Amount" summary is handled. Its value becomes the shared Amount that
    ''' save_cheque stores and sets the amount label. From the second evaluation on, it is also
    ''' turned into words.
    ''' </summary>
    Private Sub gvVoucher_GroupSummaryEvaluate1(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GroupSummaryEvaluationEventArgs) Handles gvVoucher.GroupSummaryEvaluate
        Try
            Dim newAmount As String
            If e.SummaryItem.Name = "Include Tax Amount" Then
                Amount = e.Value
                lblAmount.Text = e.Value
                If start = True Then
                    ' AmountFormatID 1 in the company row selects DollarsToString; any other value
                    ' selects Get_Amount.
                    If CInt(dtCompany.Rows(0)("AmountFormatID").ToString) = 1 Then
                        newAmount = objAmtWords.DollarsToString(Amount, MainUnit, FractionUnit, True)
                    Else
                        newAmount = objnewAmount.Get_Amount(Amount, MainUnit, FractionUnit)
                    End If

                    ' The format gives at least one integer digit and two decimals, e.g. 1234567.5
                    ' becomes "1,234,567.50" and 0.5 becomes "0.50".
                    lblAmount.Text = Amount.ToString("###,###,###,###,###,###,##0.00")
                    If StarAmountWord = True Then
                        newAmount = "***" & newAmount & "***"
                    End If
                    If AllCapAmount = True Then
                        newAmount = newAmount.ToUpper
                    End If
                    'call amount field
                    If starAmount = True Then
                        lblAmount.Text = "***" & lblAmount.Text & "***"
                    Else
                        lblAmount.Text = lblAmount.Text
                    End If

                    If g IsNot Nothing Then g.Dispose()
                    ' A new Graphics is taken from the active control for measuring, after
                    ' disposing the previous one.
                    g = Graphics.FromHwnd(Me.ActiveControl.Handle)
                    StringSize = g.MeasureString(newAmount, lblAmountWord1.Font)
                    LayoutArea.Width = StringSize.Width
                    LayoutArea.Height = lblAmountWord1.Font.GetHeight(g)
                    NewStringFormat.FormatFlags = StringFormatFlags.NoWrap
                    ' The second measurement uses NoWrap on a single-line area as wide as the
                    ' text, and it reports how many characters fit.
                    StringSize = g.MeasureString(newAmount, lblAmountWord1.Font, LayoutArea, NewStringFormat,
                                                         intCharactersFitted, intLinesFilled)
                    ' Average character width. For example, 80 characters over 400 px give 5, and
                    ' a 300 px label then gives lastLength (300-5)*80/400 = 59, minus 2 = 57.
                    Dim charWidth As Integer = StringSize.Width / intCharactersFitted
                    ' If this arithmetic fails, lastLength keeps its previous value.
                    Try
                        lastLength = (lblAmountWord1.Width - charWidth) * intCharactersFitted / StringSize.Width
                        lastLength = lastLength - 2
                    Catch exp As Exception
                    End Try

                    ' The text is split only when it is wider than the first label.
                    If StringSize.Width > lblAmountWord1.Width Then
                        Dim str1 As String = newAmount.Chars(lastLength)
                        ' When the cut falls inside a word, the split moves back to the last space
                        ' before it, so the second label starts with that space and no word is
                        ' broken.
                        If newAmount.Chars(lastLength) <> " " Then
                            lblAmountWord1.Text = newAmount.Substring(0, lastLength)
                            lblAmountWord2.Text = newAmount.Substring(lastLength)
                            index = lblAmountWord1.Text.LastIndexOf(" ")
                            lblAmountWord1.Text = newAmount.Substring(0, index)
                            lblAmountWord2.Text = newAmount.Substring(index)
                        Else
                            lblAmountWord1.Text = newAmount.Substring(0, lastLength)
                            lblAmountWord2.Text = newAmount.Substring(lastLength)
                        End If
                    Else
                        ' Text that fits goes wholly on the first label, and the second label is
                        ' emptied.
                        lastLength = newAmount.Length
                        lblAmountWord1.Text = newAmount
                        lblAmountWord2.Text = ""
                    End If

                End If
            End If
            start = True
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancels adding a grid row whose amount cell is empty or not numeric, and the row stays
    ''' unadded.
    ''' </summary>
    Private Sub gvVoucher_UserAddingRow1(sender As Object, e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvVoucher.UserAddingRow
        Try
            If gvVoucher.CurrentRow.Cells(3).Value = "" Then
                MessageBox.Show("Amout cannot be empty.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            Else
                If IsNumeric(gvVoucher.CurrentRow.Cells(3).Value) = False Then
                    MessageBox.Show("Amout must be number. Please enter number for amount.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                End If
            End If

        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each date part is shown one digit per label. Day 7 gives "0" and "7", day 17 gives "1" and
    ''' "7", and the year keeps only its last two digits, so a year ending in 24 gives "2" and "4".
    ''' </summary>
    Private Sub dtpDate_ValueChanged1(sender As System.Object, e As System.EventArgs) Handles dtpDate.ValueChanged

        strDay = dtpDate.Value.Day
        strMonth = dtpDate.Value.Month
        tmpYear = dtpDate.Value.Year
        strYear = tmpYear.Substring(2)


        If strDay.Length = 1 Then
            lblD1.Text = 0
            lblD2.Text = strDay
        Else
            ' For a two-digit value, Substring(0, Length-1) is its first digit.
            lblD1.Text = strDay.Substring(0, strDay.Length - 1)
            lblD2.Text = strDay.Substring(1)
        End If
        If strMonth.Length = 1 Then
            lblM1.Text = 0
            lblM2.Text = strMonth
        Else
            lblM1.Text = strMonth.Substring(0, strMonth.Length - 1)
            lblM2.Text = strMonth.Substring(1)
        End If
        lblY1.Text = strYear.Substring(0, strYear.Length - 1)
        lblY2.Text = strYear.Substring(1)

        dtCompany.Clear()
        dtCompany = oBLCompany.SelectByID(CompID)
        ' The company row is reloaded, and the receipt number is looked up for the picked year and
        ' company.
        ReceiptNumber = oBLIssuedCheque.GetReceiptNoByCompYear(dtpDate.Value.Year, CompID)
        ' A result of 0 starts numbering at the company's StartVoucherNo; any other result is
        ' incremented to give the next number.
        If ReceiptNumber = 0 Then
            ReceiptNumber = dtCompany.Rows(0)("StartVoucherNo")
        Else
            ReceiptNumber = ReceiptNumber + 1
        End If
    End Sub

    ''' <summary>
    ''' The control closes only when save_cheque reports success; exceptions are swallowed.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            If save_cheque("SAVE") = True Then
                btnClose_Click(sender, e)
            End If

        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' status becomes ChequeStatus ("SAVE" or "PRINTED"). True is returned only after the insert.
    ''' Each Exit Try or caught error falls through to End Function and yields False.
    ''' </summary>
    Private Function save_cheque(ByVal status As String) As Boolean

        Try
            If check_null() = True Then
                oIssuedCheque.AccountID = AccountID
                ' A new payee must be non-empty, at most 249 characters and absent from dtPayee.
                ' It is then inserted, the list is reloaded and the new ID is found by name.
                If rdoNew.IsChecked = True Then
                    If txtPayee.Text.Trim = Nothing Then
                        MessageBox.Show("Please enter Payee Name.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtPayee.Focus()
                        Exit Try
                    ElseIf txtPayee.Text.Length > 249 Then
                        MessageBox.Show("Payee Name is too big to save in Database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtPayee.SelectAll()
                        txtPayee.Focus()
                        Exit Try
                    Else
                        ' Single quotes are doubled so the name is valid inside the
                        ' DataTable.Select filter string.
                        Dim dr1() As DataRow = dtPayee.Select("Name='" & txtPayee.Text.Replace("'", "''") & "'")
                        If dr1.Length = 0 Then
                            oPayee.Name = txtPayee.Text
                            oPayee.Type = "Payee"
                            oPayee.CompID = CompID
                            oBLPayee.DBInsert(oPayee)
                            dtPayee = oBLPayee.Payee_SelectAll
                            Dim dr() As DataRow = dtPayee.Select("Name='" & txtPayee.Text.Replace("'", "''") & "'")
                            oIssuedCheque.PayeeID = dr(0)("ID").ToString
                        Else
                            MessageBox.Show("Payee Name already exist in database. Please select from database", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Try
                        End If
                    End If
                ElseIf rdoDatabase.IsChecked = True Then
                    oIssuedCheque.PayeeID = ddlPayee.SelectedValue
                End If

                ' The cheque number must be unique for the account and cheque book. CInt throws on
                ' non-numeric text, and the outer catch shows that error.
                If objValidate.Check_ChqNo(CInt(UCChequeNo.TextBox.Text), AccountID, ddlChequeBook.SelectedValue) = True Then
                    MessageBox.Show("Duplicate Cheque Number.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    UCChequeNo.TextBox.Select()
                    Return False
                End If

                ' The voucher number must be unique within the company.
                If objValidate.Check_VouNo(CInt(UCVoucherNo.TextBox.Text), CompID) = True Then
                    MessageBox.Show("Duplicate Voucher Number.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                oIssuedCheque.ChequeNumber = CInt(UCChequeNo.TextBox.Text)
                ' IssuedDate is today's date, while ChequeDate and ReconDate come from the picker.
                oIssuedCheque.IssuedDate = Now.Date
                oIssuedCheque.ChequeDate = dtpDate.Value
                oIssuedCheque.Amount = Amount
                oIssuedCheque.IssuedBy = LoginName
                oIssuedCheque.WithdrawalTypeID = WithdwlTypeID

                If rdoCross.IsChecked = True Then
                    oIssuedCheque.CrossStatus = True
                Else
                    oIssuedCheque.CrossStatus = False
                End If

                oIssuedCheque.ChequeStatus = status
                oIssuedCheque.VoucherNo = CInt(UCVoucherNo.TextBox.Text)
                oIssuedCheque.CompID = CompID
                oIssuedCheque.Status = "Normal"
                oIssuedCheque.ReconStatus = "NOT CLEAR"
                oIssuedCheque.ReconDate = dtpDate.Value.Date
                oIssuedCheque.ReceiptYear = dtpDate.Value.Year
                oIssuedCheque.ChequeBookID = ddlChequeBook.SelectedValue
                ' An editable voucher box supplies ReceiptNo; otherwise the number computed when
                ' the date changed is used.
                If UCVoucherNo.TextBox.Enabled = True Then
                    oIssuedCheque.ReceiptNo = CInt(UCVoucherNo.TextBox.Text)
                Else
                    oIssuedCheque.ReceiptNo = ReceiptNumber
                End If

                ' Each grid row becomes one dt row: description from cell 0, account code from
                ' cell 2, amount from cell 3 and taxes from cells 8 to 10.
                dt.Clear()
                For i As Integer = 0 To gvVoucher.Rows.Count - 1 Step 1
                    dr = dt.NewRow
                    dr(0) = UCVoucherNo.TextBox.Text
                    dr(1) = gvVoucher.Rows(i).Cells(0).Value
                    ' With Object operands, VB's = Nothing also matches an empty string, so blank
                    ' cells are stored as 0.
                    If gvVoucher.Rows(i).Cells(2).Value = Nothing Then
                        dr(2) = 0
                    Else
                        dr(2) = gvVoucher.Rows(i).Cells(2).Value
                    End If
                    dr(3) = gvVoucher.Rows(i).Cells(3).Value
                    If gvVoucher.Rows(i).Cells(8).Value = Nothing Then
                        dr(4) = 0
                    Else
                        dr(4) = gvVoucher.Rows(i).Cells(8).Value
                    End If

                    If gvVoucher.Rows(i).Cells(9).Value = Nothing Then
                        dr(5) = 0
                    Else
                        dr(5) = gvVoucher.Rows(i).Cells(9).Value
                    End If

                    If gvVoucher.Rows(i).Cells(10).Value = Nothing Then
                        dr(6) = 0
                    Else
                        dr(6) = gvVoucher.Rows(i).Cells(10).Value
                    End If

                    dt.Rows.Add(dr)
                Next

                oVouDetail.VoucherDetail = dt
                ' Cheque header and voucher details are inserted in one business-layer call.
                oBLIssuedCheque.DBInsert(oIssuedCheque, oVouDetail)

                MessageBox.Show("Issued Cheque has been successfully saved.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            End If
        Catch ex As Exception
            ' Any error is shown to the user, and the function returns False.
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Runs the checks in order: payee, voucher number, cheque number, then at least one grid row.
    ''' The first failing check shows a message and moves focus to its field.
    ''' </summary>
    Private Function check_null() As Boolean
        If rdoDatabase.IsChecked = True And ddlPayee.Text = "SELECT ....." Then
            MessageBox.Show("Please select Payee.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ddlPayee.Focus()
            Return False
        ElseIf rdoNew.IsChecked = True And txtPayee.Text = "" Then
            MessageBox.Show("Please enter Payee.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPayee.Focus()
        ElseIf UCVoucherNo.TextBox.Text = Nothing Then
            MessageBox.Show("Please enter Voucher Number.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCVoucherNo.TextBox.Focus()
            Return False
        ElseIf UCChequeNo.TextBox.Text = Nothing Then
            MessageBox.Show("Please enter Cheque Number.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCChequeNo.TextBox.Focus()
            Return False
        ElseIf gvVoucher.Rows.Count = 0 Then
            MessageBox.Show("There is no Amount for Cheque.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Defines the seven columns that save_cheque fills by position dr(0) to dr(6).
    ''' </summary>
    Private Sub create_Temp()
        dt.Columns.Clear()
        dt.Clear()
        dt.Columns.Add("VoucherNo")
        dt.Columns.Add("Description")
        dt.Columns.Add("AcctCode")
        dt.Columns.Add("Amount")
        dt.Columns.Add("Tax1")
        dt.Columns.Add("Tax2")
        dt.Columns.Add("Tax3")
    End Sub

    ''' <summary>
    ''' On the first event (count 0), the combo text is reset to the placeholder that check_null
    ''' tests for. Later selections copy the payee name to the recipient label, with stars when
    ''' StarPayee is set.
    ''' </summary>
    Private Sub ddlPayee_SelectedIndexChanged(sender As System.Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlPayee.SelectedIndexChanged
        Try
            Dim count1 As Integer
            Dim PayeeName As String
            If rdoDatabase.IsChecked = True Then
                If count = 1 Then
                    PayeeName = ddlPayee.SelectedItem.Text

                    If PayeeName.Contains("&") = True Then
                        count1 = PayeeName.IndexOf("&")

                        ' Doubling & makes the label show a literal ampersand instead of treating
                        ' it as a mnemonic marker.
                        PayeeName = PayeeName.Replace("&", "&&")
                    End If

                    If StarPayee = True Then
                        lblRecipient.Text = "***" & PayeeName & "***"
                    Else
                        lblRecipient.Text = PayeeName
                    End If

                Else
                    ddlPayee.Text = "SELECT ....."
                End If
            End If
            count = 1
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the panel's on-screen pixels into memoryImage at the panel's size through device
    ''' contexts and BitBlt.
    ''' </summary>
    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.pLayout.CreateGraphics()
        Dim s As Size = Me.pLayout.Size
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc
        ' SourceCopy (GDI SRCCOPY) copies the panel's drawn pixels
        ' straight into the bitmap.
        BitBlt(dc2, 0, 0, Me.pLayout.ClientRectangle.Width, Me.pLayout.ClientRectangle.Height, dc1, 0, 0, CopyPixelOperation.SourceCopy)
        ' Both device contexts are released before their Graphics objects are disposed.
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
        ' Fixes the bitmap at 100 dpi, the same as the hundredths of an inch used in printing.
        memoryImage.SetResolution(100, 100)
    End Sub

    ''' <summary>
    ''' The cheque printer comes from the first row of the printer settings. The value "Prompt for
    ''' Printer" makes printing show a dialog.
    ''' </summary>
    Private Sub set_Printer()
        dtPrinter.Clear()
        dtPrinter = oBLPrinter.SelectAll
        PrinterName = dtPrinter.Rows(0)("ChqPrinter")
    End Sub

    Private Sub btnSavePrint_Click(sender As System.Object, e As System.EventArgs) Handles btnSavePrint.Click

        If check_null() = True Then
            If producttype = "Trial" Then
                ' Trial products refuse amounts over 999 before anything is saved.
                If lblAmount.Text > 999 Then
                    MessageBox.Show("Trial Version can print upto 999.", "VALMEREX", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If

            ' Printing happens only after the cheque is saved with status "PRINTED".
            If save_cheque("PRINTED") = True Then
                set_Printer()
                ' The background image is removed and the panel is repainted before capture, so
                ' the snapshot holds only the drawn fields.
                pLayout.BackgroundImage = Nothing
                pLayout.Refresh()
                pLayout.Invalidate()
                CaptureScreen()

                ' Landscape swaps the paper's width and height into pwidth and pheight.
                If PageOrientation = "L" Then
                    PrintDocument1.DefaultPageSettings.Landscape = True
                    pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
                    pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width
                Else
                    PrintDocument1.DefaultPageSettings.Landscape = False
                    pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
                    pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height
                End If

                ' With "Prompt for Printer", nothing prints unless the dialog is confirmed.
                If PrinterName = "Prompt for Printer" Then
                    If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        PrintDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                        PrintDocument1.Print()
                    End If
                Else
                    PrintDocument1.PrinterSettings.PrinterName = PrinterName
                    PrintDocument1.Print()
                End If

                Dim dt As New DataTable
                dt = oBLIssuedCheque.SelectAll
                ' The row with the largest IssuedID is chosen, and its first column is passed to
                ' the payment voucher print view.
                Dim dr() As DataRow = dt.Select("IssuedID=Max(IssuedID)")
                PrintPaymentVoucher.RptIssuedID = dr(0)(0).ToString
                PrintPaymentVoucher.Show()
                btnClose_Click(sender, e)
            End If

        End If

    End Sub

End Class
End Namespace
