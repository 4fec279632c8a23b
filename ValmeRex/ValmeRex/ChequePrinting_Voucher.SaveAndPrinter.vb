' Backs a cheque-and-voucher entry control. It splits the picked date into single-character labels
' for a cheque layout, checks the payee and the cheque and voucher numbers, and saves a cheque
' together with its voucher lines. The date handler also works out the next receipt number per
' company and year, which save_cheque uses when the voucher box is not editable. Saving fills the
' detail table whose columns create_Temp defines, inserts a new payee only after every check
' passes, then writes cheque and details in one DBInsert_Voucher call. For printing, CaptureScreen
' copies the pLayout panel's pixels to a bitmap, while BeginPrint and GetBestPrintableArea settle
' the page region.
Imports BL
Imports Modal
Imports Telerik.WinControls.UI
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Namespace ValmeRex
Partial Public Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Win32 block transfer that CaptureScreen uses to copy pixels from one device context to
    ''' another; dwRop selects the raster operation, which here is a plain source copy.
    ''' </summary>
    <DllImport("gdi32.dll")> _
    Public Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long
    End Function

    ''' <summary>
    ''' Holds the ID returned by DBInsert_Voucher after a successful save.
    ''' </summary>
    Private _issuedID As Integer
    Dim oBLPrinter As BL.clsDefaultPrinter


    Dim oPayee As Modal.clsCustomer_Payee
    Dim oIssuedCheque As Modal.clsIssuedChq_Vou

    Dim dtPrinter As DataTable
    Dim dt As DataTable
    Dim dr As DataRow

    ''' <summary>
    ''' Date pieces filled by dtpDate_ValueChanged1; strYear ends up as the last two digits of
    ''' tmpYear, so "2024" gives "24".
    ''' </summary>
    Dim strDay As String
    Dim strMonth As String
    Dim strYear As String
    Dim tmpYear As String

    ''' <summary>
    ''' Stays 0 until the first ddlPayee selection event runs, then is set to 1 and never reset
    ''' here.
    ''' </summary>
    Dim count As Integer

    Dim PrinterName As String

    'Receipt no. by year no.
    'For Print no.


    'Validate cheque_no
    Dim objValidate As clsValidateChq_VouNo

    ''' <summary>
    ''' Full and abbreviated month names of the picker date in the current culture, e.g. "September"
    ''' and "Sep" under English.
    ''' </summary>
    Dim fullmonthName As String
    Dim strLongMonth As String

    ''' <summary>
    ''' Every date change redraws the day, month and year labels in the layout that date_format
    ''' selects, then recomputes ReceiptNumber for the picker's year.
    ''' </summary>
    Private Sub dtpDate_ValueChanged1(ByVal sender As Object, ByVal e As EventArgs) Handles dtpDate.ValueChanged
        'Get date

        strDay = dtpDate.Value.Day
        ' Day, month and year arrive as Integers and become strings by implicit conversion, so
        ' their lengths can be checked.
        strMonth = dtpDate.Value.Month
        tmpYear = dtpDate.Value.Year
        strYear = tmpYear.Substring(2)

        'check dateString
        strLongMonth = dtpDate.Value.ToString("MMM")
        fullmonthName = dtpDate.Value.ToString("MMMM")

        'Day
        If strDay.Length = 1 Then
            ' Single-digit days get a leading zero: day 5 gives "0" and "5"; day 23 takes the
            ' other branch and gives "2" and "3".
            lblD1.Text = 0
            lblD2.Text = strDay
        Else
            lblD1.Text = strDay.Substring(0, strDay.Length - 1)
            lblD2.Text = strDay.Substring(1)
        End If

        'Format2.ShortMonth   Format3.FullMonth
        'Month 
        If date_format = "Format2" Or date_format = "Format3" Then
            ' Format2 and Format3 show the month as three letters, one per label: "Sep" gives "S",
            ' "e", "p". The abbreviation must have at least three characters.
            lblM1.Text = strLongMonth.Substring(0, 1)
            lblM2.Text = strLongMonth.Substring(1, 1)
            lblM3.Text = strLongMonth.Substring(2)
        Else
            If strMonth.Length = 1 Then
                ' Numeric months use two labels: 9 gives "0" and "9", 11 gives "1" and "1".
                lblM1.Text = 0
                lblM2.Text = strMonth
            Else
                lblM1.Text = strMonth.Substring(0, strMonth.Length - 1)
                lblM2.Text = strMonth.Substring(1)
            End If
        End If


        'Year  Format1=DDMMYY   Forma3= DDMMMYY

        If date_format = "Format1" Or date_format = "Format3" Then

            ' Format1 and Format3 print all four year digits, one per label: 2024 gives 2, 0, 2,
            ' 4.
            lblY1.Text = tmpYear.Substring(0, 1)
            lblY2.Text = tmpYear.Substring(1, 1)
            lblY3.Text = tmpYear.Substring(2, 1)
            lblY4.Text = tmpYear.Substring(3)
        Else    '2
            ' Other formats use two labels for the last two digits: 2024 gives "2" and "4".
            lblY1.Text = strYear.Substring(0, strYear.Length - 1)
            lblY2.Text = strYear.Substring(1)
        End If

        'Format4.FullMonth_Date_Comma
        If date_format = "Format4" Then
            ' Format4 has already passed through the two-digit branch above, so these lines
            ' overwrite lblY1 and lblY2 and fill all four year labels.
            lblY1.Text = tmpYear.Substring(0, 1)
            lblY2.Text = tmpYear.Substring(1, 1)
            lblY3.Text = tmpYear.Substring(2, 1)
            lblY4.Text = tmpYear.Substring(3)

            fm.Text = fullmonthName
            CS.Text = ","
        End If


        ' The company row is reloaded on each change and StartVoucherNo is read from Rows(0), so
        ' SelectByID must return at least one row.
        dtCompany.Clear()
        dtCompany = oBLCompany.SelectByID(CompID)

        'For Print no.
        ReceiptNumber = oBLIssuedCheque.GetReceiptNoByCompYear(dtpDate.Value.Year, CompID)

        ' A result of 0 means no receipt exists yet for this company and year, so numbering starts
        ' at StartVoucherNo; otherwise the last number is incremented, e.g. 57 becomes 58.
        If ReceiptNumber = 0 Then
            ReceiptNumber = dtCompany.Rows(0)("StartVoucherNo")
        Else
            ReceiptNumber = ReceiptNumber + 1
        End If
    End Sub

    ''' <summary>
    ''' Exit Try and a reported exception both reach the end of the function, so it returns True
    ''' only after DBInsert_Voucher has run.
    ''' </summary>
    Private Function save_cheque(ByVal status As String) As Boolean
        ' Checks run before anything is written: payee, then cheque number, then voucher number,
        ' then grid rows. The payee insert and DBInsert_Voucher come last.
        Try

            Dim drName() As DataRow
            Dim newPayee As Boolean = False
            ' When check_null fails it has already shown its message, and control falls to the end
            ' of the function.
            If check_null() = True Then
                'Issued
                oIssuedCheque.AccountID = AccountID

                'Check Payee exist or not
                If rdoNew.IsChecked = True Then

                    ' Trim plus comparison with Nothing also rejects a name made only of spaces,
                    ' because Nothing equals the empty string in this comparison.
                    If txtPayee.Text.Trim = Nothing Then
                        MessageBox.Show("Please enter Payee Name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtPayee.Focus()
                        Exit Try
                    End If

                    'Payee Name doesn't exist in the database, we will insert it
                    If txtPayee.Text.Length > 249 Then
                        ' Names longer than 249 characters are refused before any payee is
                        ' written.
                        MessageBox.Show("Payee Name is too big to save in Database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtPayee.SelectAll()
                        txtPayee.Focus()
                        Exit Try
                    End If


                    Dim ReplacePayname As String = txtPayee.Text

                    '############################# Check naming convention ###################################
                    If ReplacePayname.Contains(txtPayee.Text) Then
                        ' Doubling single quotes keeps the name valid inside the quoted
                        ' DataTable.Select filter: O'Neil becomes 'O''Neil'.
                        ReplacePayname = Replace(ReplacePayname, "'", "''")
                    End If
                    '#########################################################################################

                    drName = dtPayee.Select("Name='" & ReplacePayname & "'")

                    ' No matching row only flags the payee as new. The insert waits until the
                    ' numbers and grid rows have passed, so a later failure leaves no stray payee.
                    If drName.Length = 0 Then
                        'insert new payee to database once the cheque passes validation
                        newPayee = True

                    Else
                        MessageBox.Show("Payee Name already exist in database. Please select from database", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Exit Try
                    End If

                ElseIf rdoDatabase.IsChecked = True Then

                    'Get PayeeID from the Databases 
                    If payeeIndex = "" Then
                        MessageBox.Show("The payee is not in the database. Please select New and type in the text box.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ddlPayee.Focus()
                        lblRecipient.Text = "Recipient"
                        ' The ddlPayee KeyPress handler empties payeeIndex, so text typed without
                        ' a later list selection ends here.
                        Return False
                    End If


                    oIssuedCheque.PayeeID = ddlPayee.SelectedValue

                End If

                '################   Validation ChequeNo   ####################
                If objValidate.Check_ChqNo(UCChequeNo.TextBox.Text, AccountID, ddlChequeBook.SelectedValue) = True Then
                    ' Cheque numbers are checked per account and cheque book, and voucher numbers
                    ' per company and picker year. Either duplicate stops the save before anything
                    ' is written.
                    MessageBox.Show("Duplicate Cheque Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    UCChequeNo.TextBox.Select()
                    Return False
                End If

                If objValidate.Check_VouNo(UCVoucherNo.TextBox.Text, CompID, dtpDate.Value.Year) = True Then
                    MessageBox.Show("Duplicate Voucher Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                '###########################################################


                oIssuedCheque.ChequeNumber = UCChequeNo.TextBox.Text
                ' IssuedDate is today, while ChequeDate is the picker date. ReconDate also starts
                ' at the cheque date, with reconciliation status "NOT CLEAR".
                oIssuedCheque.IssuedDate = Now.Date
                oIssuedCheque.ChequeDate = dtpDate.Value
                oIssuedCheque.Amount = Amount
                oIssuedCheque.Description = ""
                oIssuedCheque.IssuedBy = LoginName
                oIssuedCheque.WithdrawalTypeID = WithdwlTypeID

                'add cross status into database
                If rdoCross.IsChecked = True Then
                    oIssuedCheque.CrossStatus = True
                Else
                    oIssuedCheque.CrossStatus = False
                End If


                oIssuedCheque.ChequeStatus = status
                oIssuedCheque.VoucherNo = UCVoucherNo.TextBox.Text
                oIssuedCheque.CompID = CompID
                oIssuedCheque.Status = "Normal"
                oIssuedCheque.ReconStatus = "NOT CLEAR"
                oIssuedCheque.ReconDate = dtpDate.Value.Date
                oIssuedCheque.ReceiptYear = dtpDate.Value.Year
                oIssuedCheque.ChequeBookID = ddlChequeBook.SelectedValue


                'check Rename VocurcherNo or not
                If UCVoucherNo.TextBox.Enabled = True Then
                    ' An editable voucher box means its text becomes ReceiptNo. Otherwise the
                    ' ReceiptNumber computed by dtpDate_ValueChanged1 for the current picker date
                    ' is used.
                    oIssuedCheque.ReceiptNo = UCVoucherNo.TextBox.Text
                Else
                    oIssuedCheque.ReceiptNo = ReceiptNumber
                End If

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                dt.Clear()
                ' Copies grid cells 0, 2, 3, 8, 9 and 10 into dt by column index: Description,
                ' AcctCode, Amount, Tax1, Tax2 and Tax3 in create_Temp's order. Every row carries
                ' the voucher number. An empty description becomes "" and an empty code or tax
                ' becomes 0.
                For i As Integer = 0 To gvVoucher.Rows.Count - 1

                    dr = dt.NewRow

                    dr(0) = UCVoucherNo.TextBox.Text

                    If gvVoucher.Rows(i).Cells(0).Value = Nothing Then
                        dr(1) = ""
                    Else
                        ' Quotes in descriptions are doubled the same way as payee names.
                        dr(1) = gvVoucher.Rows(i).Cells(0).Value.ToString.Replace("'", "''")
                    End If

                    If gvVoucher.Rows(i).Cells(2).Value = Nothing Then
                        dr(2) = 0
                    Else
                        dr(2) = gvVoucher.Rows(i).Cells(2).Value
                    End If

                    ' An empty Amount cell abandons the save partway through the loop. Rows
                    ' already added stay in dt, but nothing reaches the database because the
                    ' insert comes after the loop.
                    If gvVoucher.Rows(i).Cells(3).Value = "" Then
                        MessageBox.Show("Amout cannot be empty.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Try
                    Else
                        dr(3) = gvVoucher.Rows(i).Cells(3).Value
                    End If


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

                ' The payee table is reloaded after the insert, and the new ID is found by name.
                ' row(0) therefore depends on the inserted name being found again by the quoted
                ' filter.
                If newPayee Then
                    'insert new payee to database 
                    Dim ReplacePayname As String = Replace(txtPayee.Text, "'", "''")
                    oPayee.Name = txtPayee.Text
                    oPayee.Type = "Payee"
                    oPayee.CompID = CompID
                    oBLPayee.DBInsert(oPayee)

                    dtPayee = oBLPayee.Payee_SelectAll
                    Dim row() As DataRow = dtPayee.Select("Name='" & ReplacePayname & "'")
                    oIssuedCheque.PayeeID = row(0)("ID").ToString
                End If

                oVouDetail.VoucherDetail = dt

                ' Cheque header and detail lines go to the database together. The main form's
                ' history panel is refreshed afterwards.
                _issuedID = oBLIssuedCheque.DBInsert_Voucher(oIssuedCheque, oVouDetail)
                FrmMainForm.change_SplitPanel3()  ' Call Function to refresh history_Voucher 

                Return True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Checks run in a fixed order. The first failure shows a message, focuses the field and
    ''' returns False. True requires a payee, a voucher number, a cheque number and at least one
    ''' grid row. "SELECT ....." is the placeholder that ddlPayee_SelectedIndexChanged writes.
    ''' </summary>
    Private Function check_null() As Boolean
        Dim tmp As Boolean

        tmp = rdoDatabase.IsChecked And ddlPayee.Text = "SELECT ....."
        If tmp = True Then

            MessageBox.Show("Please select Payee.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ddlPayee.Focus()
            Return False

        End If

        tmp = rdoNew.IsChecked And txtPayee.Text = ""
        If tmp = True Then

            MessageBox.Show("Please enter Payee.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPayee.Focus()
            Return False

        End If

        ' Comparing with Nothing also matches an empty text box.
        tmp = UCVoucherNo.TextBox.Text = Nothing
        If tmp = True Then

            MessageBox.Show("Please enter Voucher Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCVoucherNo.TextBox.Focus()
            Return False

        End If

        tmp = UCChequeNo.TextBox.Text = Nothing
        If tmp = True Then

            MessageBox.Show("Please enter Cheque Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCChequeNo.TextBox.Focus()
            Return False

        End If

        tmp = gvVoucher.Rows.Count = 0
        If tmp = True Then

            MessageBox.Show("There is no Amount for Cheque.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End If

        Return True
    End Function

    ''' <summary>
    ''' Rebuilds dt with seven String columns. save_cheque writes by index, so the column order must
    ''' stay as declared.
    ''' </summary>
    Private Sub create_Temp()

        '----------------------------------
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

    Dim payeeIndex As String

    'Get PayeeIndex when change dropdownlist of Payee
    Private Sub ddlPayee_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ddlPayee.KeyPress
        ' Typing in the list clears payeeIndex, so save_cheque accepts only a payee picked from
        ' the list.
        Try
            payeeIndex = ""
        Catch ex As Exception

        End Try

    End Sub


    Private Sub ddlPayee_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlPayee.Leave
        Try
            ' The buttons are enabled when check_forbutton returns True, and any exception is
            ' ignored.
            If check_forbutton() Then
                btn_Enable()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Dim payee As String
    'get Payee by DDL
    Private Sub ddlPayee_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlPayee.SelectedIndexChanged
        ' In database mode the first event, while count is still 0, resets the text to the
        ' placeholder. Later events record the selected index and show the payee in lblRecipient.
        ' count becomes 1 even when database mode is off.
        Try
            If rdoDatabase.IsChecked = True Then
                If count = 1 Then


                    'Get PayeeIndex
                    payee = ddlPayee.SelectedItem.Text
                    payeeIndex = ddlPayee.SelectedIndex

                    '#################################################################################
                    'Replace & in text
                    If payee.Contains("&") Then
                        ' Doubling "&" makes the label show a literal ampersand instead of
                        ' treating it as an access-key marker.
                        payee = payee.Replace("&", "&&")
                        '####################################
                    End If


                    'Add star
                    If StarPayee = True Then
                        If Not payee.Contains("*") Then
                            lblRecipient.Text = "***" + payee + "***"
                        Else
                            lblRecipient.Text = payee
                        End If
                    Else
                        lblRecipient.Text = payee
                    End If
                Else
                    ddlPayee.Text = "SELECT ....."
                End If
            End If
            count = 1
        Catch ex As Exception
        End Try
    End Sub

    Dim memoryImage As Bitmap

    ''' <summary>
    ''' Copies what pLayout currently shows on screen into memoryImage, through the panel's and the
    ''' bitmap's device contexts.
    ''' </summary>
    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.pLayout.CreateGraphics()
        Dim s As Size = Me.pLayout.Size
        ' The previous capture is disposed before it is replaced, so repeated captures do not pile
        ' up bitmaps.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc
        ' Only the client rectangle is copied, starting at the top-left corner of both surfaces.
        BitBlt(dc2, 0, 0, Me.pLayout.ClientRectangle.Width, Me.pLayout.ClientRectangle.Height, dc1, 0, 0, CopyPixelOperation.SourceCopy)
        ' Both device contexts are released before their Graphics objects are disposed, because a
        ' Graphics cannot be used while its HDC is held.
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub

    'set printer name for printing
    Private Sub set_Printer()
        ' PrinterName comes from the ChqPrinter column of the first row, so an empty printer table
        ' makes Rows(0) throw.
        dtPrinter.Clear()
        dtPrinter = oBLPrinter.SelectAll()

        PrinterName = dtPrinter.Rows(0).Item("ChqPrinter")
    End Sub


    ''' <summary>
    ''' Intersects the margin bounds with the printer's printable area, then makes the result
    ''' symmetric on the page by using the larger margin of each pair.
    ''' </summary>
    Public Function GetBestPrintableArea(ByVal e As PrintPageEventArgs) As RectangleF
        Dim realMargin As RectangleF = e.MarginBounds
        Dim printArea As RectangleF = e.PageSettings.PrintableArea

        Dim paperArea As RectangleF = e.PageBounds
        ' A printer that reports no printable area (Mono's CUPS printers) prints the page inside its margins.
        If printArea.IsEmpty Then Return realMargin

        ' fix the inverted values on the printable area 
        ' rectangle for landscape orientation 
        If (e.PageSettings.Landscape) Then

            ' Printable area is reported in portrait terms, so X/Y and width/height are swapped
            ' for landscape pages.
            printArea = New RectangleF(printArea.Y, printArea.X, _
                 printArea.Height, printArea.Width)
        End If

        ' The real intersection between the real margin and the 
        ' printing area is the printing region that we want to use. _
        ' Avoiding the area with margins, so we will avoid 
        ' clipping the document. 
        Dim result As RectangleF = New RectangleF
        ' The overlap of margins and printable area: margin left 0 with printable left 25 gives
        ' left 25.
        result = RectangleF.FromLTRB( _
         Math.Max(realMargin.Left, printArea.Left), _
         Math.Max(realMargin.Top, printArea.Top), _
         Math.Min(realMargin.Right, printArea.Right), _
         Math.Min(realMargin.Bottom, printArea.Bottom))

        ' Making sure that if the preview or the printer 
        ' has no margins (as seems to be the issue in some 
        ' operating systems, the entire page area won't be taken 
        ' into account (intersection of unmargined area with 
        ' printable area will give no printable space. 
        ' i.e. printing area of something larger than zero. 
        ' Try to fix printing area larger than zero in Win XP/ Win 7.
        ' It's a hard code but is working in PC. without bar_code issue.
        Dim xMargin As Single = Math.Max(result.Left, paperArea.Right - result.Right)
        Dim yMargin As Single = Math.Max(result.Top, paperArea.Bottom - result.Bottom)

        ' Each axis uses its larger margin on both sides. On an 850-wide page with left 25 and
        ' right 820, xMargin = Max(25, 30) = 30, giving 30 to 820.
        result = RectangleF.FromLTRB(xMargin, yMargin, paperArea.Right - xMargin, paperArea.Bottom - yMargin)

        Return result
    End Function

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' With zero margins MarginBounds equals the page bounds, so GetBestPrintableArea is
        ' limited only by the printable area. Setting OriginAtMargins to False puts the drawing
        ' origin at the printable area rather than at a margin.
        Me.PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(0, 0, 0, 0)
        Me.PrintDocument1.OriginAtMargins = False
    End Sub

End Class
End Namespace
