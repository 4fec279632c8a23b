' Prints a cheque voucher layout and manages the payee, cheque-number and button state of the
' on-screen cheque form. The print handler takes each label inside the layout panel and draws its
' text at the same relative place on paper. The offset comes from the QuickAlign choice plus the
' pLayoutLeft and pLayoutTop nudges, so the on-screen layout serves as the print template. Toggle
' handlers show or hide optional labels, and only visible or checked elements are printed. Leave
' and KeyPress handlers call check_forbutton and reveal the save controls once payee, voucher
' number, cheque number and voucher rows are all present.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Imports BL
Imports DL
Imports Telerik.WinControls.UI

Namespace ValmeRex
Partial Public Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Handles PrintPage: reloads the adjustment rows, computes the layout origin, then draws each
    ''' element at that origin plus the control's own Left and Top. The handler does not set
    ''' HasMorePages, so each print job produces one page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Mono's printer graphics count in points (1/72 in), not in the 1/100 in of the page settings.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        dtChqAdjust.Clear()
        ' The adjustment table is refreshed for the current BankCode each time a page is printed.
        dtChqAdjust = oBLChq_LRTB.SelectByBankCode(BankCode)

        Dim penTXT As System.Drawing.Pen        '0 Black
        Dim ColorBrush As SolidBrush            '1
        Dim RectToPrint As RectangleF           '2
        Dim s As Single                         '6
        Dim anyImage As Bitmap                  '7
        Dim LeftMargin As Integer               '8 left Print Layout ka position.
        Dim TopMargin As Integer                '9 Top Print Layout ka position.
        Dim pPoint As Point                     '10
        Dim RecipientText As String            '12

        ' pwidth and pheight are kept in shared fields so the alignment cases below can centre or
        ' right-align the layout against them.
        Dim printingArea As RectangleF = GetBestPrintableArea(e)
        pwidth = printingArea.Width
        pheight = printingArea.Height

        ' QuickAlign places the layout block on the printable area. Manual keeps the panel's
        ' on-screen position, and the two-letter codes give vertical (T/C/B) then horizontal
        ' (L/C/R) placement. Any value not listed here leaves both margins at 0, the same as TL.
        ' Example: pwidth 800 and a layout width of 600 with TC gives LeftMargin 800/2 - 600/2 =
        ' 100.
        If QuickAlign = "Manual" Then
            LeftMargin = pLayout.Left
            TopMargin = pLayout.Top
        ElseIf QuickAlign = "TL" Then
            LeftMargin = 0
            TopMargin = 0
        ElseIf QuickAlign = "TC" Then
            TopMargin = 0
            ' The Double result is converted to Integer with VB rounding, where halves go to the
            ' even number, so 100.5 becomes 100.
            LeftMargin = pwidth / 2 - pLayout.Width / 2
        ElseIf QuickAlign = "TR" Then
            TopMargin = 0
            LeftMargin = pwidth - pLayout.Width
        ElseIf QuickAlign = "CL" Then
            TopMargin = pheight / 2 - pLayout.Height / 2
            LeftMargin = 0
        ElseIf QuickAlign = "CR" Then
            TopMargin = pheight / 2 - pLayout.Height / 2
            LeftMargin = pwidth - pLayout.Width
        ElseIf QuickAlign = "BL" Then
            TopMargin = pheight - pLayout.Height
            LeftMargin = 0
        ElseIf QuickAlign = "BC" Then
            TopMargin = pheight - pLayout.Height
            LeftMargin = pwidth / 2 - pLayout.Width / 2
        ElseIf QuickAlign = "BR" Then
            TopMargin = pheight - pLayout.Height
            LeftMargin = pwidth - pLayout.Width
        End If
        ' The pLayoutLeft and pLayoutTop nudge is added after alignment, so it applies in every
        ' mode. Example: TL with pLayoutLeft 15 gives LeftMargin 15.
        LeftMargin = LeftMargin + pLayoutLeft
        TopMargin = TopMargin + pLayoutTop

        pPoint = New Point
        ' The crossing bar's paper position is its label position inside the layout plus the
        ' margins, and rectangle1 below is built from it.
        pPoint.X = LeftMargin + lblLine.Left
        pPoint.Y = TopMargin + lblLine.Top

        ' Removes the first '&' from the label text, undoing the doubling done in txtPayee_Leave
        ' so the printed name shows a single ampersand. Example: label text 'A && B' gives
        ' Substring(0,2) 'A ' plus Substring(3) '& B', which is 'A & B'. Only the first occurrence
        ' is removed.
        If lblRecipient.Text.Contains("&") Then
            index = lblRecipient.Text.IndexOf("&")
            RecipientText = lblRecipient.Text.Substring(0, lblRecipient.Text.IndexOf("&"))
            RecipientText += lblRecipient.Text.Substring(index + 1)
        Else
            RecipientText = lblRecipient.Text
        End If

        Dim rectangle1 As New Rectangle(pPoint, lblLine.Size)
        ColorBrush = New SolidBrush(Color.Black)

        s = lblRecipient.Location.X
        s = lblRecipient.Location.Y
        Dim strwidth As Single = lblRecipient.Width
        ' The recipient box has the label's width and a fixed height of 100, so a long name wraps
        ' inside it rather than running off to the right.
        Dim strHeight As Single = 100
        RectToPrint = New RectangleF(LeftMargin + lblRecipient.Left, TopMargin + lblRecipient.Top, strwidth, strHeight)
        penTXT = New Drawing.Pen(Drawing.Color.Transparent)
        ' The transparent pen leaves no visible mark on paper.
        e.Graphics.DrawRectangle(penTXT, LeftMargin + lblRecipient.Left, TopMargin + lblRecipient.Top, strwidth, strHeight)
        ' NoClip: Mono's printer graphics draw nothing of a string clipped to its rectangle.
        e.Graphics.DrawString(RecipientText, lblRecipient.Font, ColorBrush, RectToPrint, New StringFormat(StringFormatFlags.NoClip))

        ' The remaining text elements are drawn at a single point without wrapping, each in its
        ' label's own font, so font changes made on screen carry through to print.
        e.Graphics.DrawString(lblAmount.Text, lblAmount.Font, Brushes.Black, New Point(LeftMargin + lblAmount.Left, TopMargin + lblAmount.Top))

        e.Graphics.DrawString(lblAmountWord1.Text, lblAmountWord1.Font, Brushes.Black, New Point(LeftMargin + lblAmountWord1.Left, TopMargin + lblAmountWord1.Top))

        e.Graphics.DrawString(lblAmountWord2.Text, lblAmountWord2.Font, Brushes.Black, New Point(LeftMargin + lblAmountWord2.Left, TopMargin + lblAmountWord2.Top))

        ' Date Start
        ' ************This is Date adjust code *************
        e.Graphics.DrawString(lblD1.Text, lblD1.Font, Brushes.Black, New Point(LeftMargin + lblD1.Left, TopMargin + lblD1.Top)) 'D / MM / YY

        e.Graphics.DrawString(lblD2.Text, lblD2.Font, Brushes.Black, New Point(LeftMargin + lblD2.Left, TopMargin + lblD2.Top)) 'D MM / YY

        ' ************************** End *******************

        ' All types of Month 
        If fm.Visible = True Then
            ' All type if Month set color for print     
            e.Graphics.DrawString(fm.Text, fm.Font, Brushes.Black, New Point(LeftMargin + fm.Left, TopMargin + fm.Top))
        Else
            ' When fm is hidden, the month is printed from lblM1 and lblM2 instead.
            e.Graphics.DrawString(lblM1.Text, lblM1.Font, Brushes.Black, New Point(LeftMargin + lblM1.Left, TopMargin + lblM1.Top)) 'M

            e.Graphics.DrawString(lblM2.Text, lblM2.Font, Brushes.Black, New Point(LeftMargin + lblM2.Left, TopMargin + lblM2.Top)) 'MM
        End If

        If CS.Visible = True Then
            ' CS prints only while it is visible on screen.
            e.Graphics.DrawString(CS.Text, CS.Font, Brushes.Black, New Point(LeftMargin + CS.Left, TopMargin + CS.Top))
        End If

        ' yaer Start
        e.Graphics.DrawString(lblY1.Text, lblY1.Font, Brushes.Black, New Point(LeftMargin + lblY1.Left, TopMargin + lblY1.Top)) ' Y

        e.Graphics.DrawString(lblY2.Text, lblY2.Font, Brushes.Black, New Point(LeftMargin + lblY2.Left, TopMargin + lblY2.Top)) ' YY YYYY

        ' AccountName 

        If chkCompany.Checked = True Then
            ' The company and signatory lines follow the check boxes rather than label visibility,
            ' and the toggle handlers below keep the two in step.
            e.Graphics.DrawString(lblCompany.Text, lblCompany.Font, Brushes.Black, New Point(LeftMargin + lblCompany.Left, TopMargin + lblCompany.Top))
        End If

        If chkAuthPerson.Checked = True Then
            e.Graphics.DrawString(lblAuthorizedPerson.Text, lblAuthorizedPerson.Font, Brushes.Black, New Point(LeftMargin + lblAuthorizedPerson.Left, TopMargin + lblAuthorizedPerson.Top))
        End If

        ' A crossed cheque prints the account-payee text in red when it is shown, together with
        ' the filled line bar. Otherwise the bar prints only when chkLine is checked.
        If rdoCross.IsChecked = True Then
            If lblACPay.Visible = True Then
                e.Graphics.DrawString(lblACPay.Text, lblACPay.Font, Brushes.Red, New Point(LeftMargin + lblACPay.Left, TopMargin + lblACPay.Top))
            End If

            e.Graphics.FillRectangle(Brushes.Black, rectangle1)
            e.Graphics.DrawRectangle(Pens.Black, rectangle1)
        ElseIf chkLine.Checked = True Then
            e.Graphics.FillRectangle(Brushes.Black, rectangle1)
            e.Graphics.DrawRectangle(Pens.Black, rectangle1)
        End If

        If lblSeparator1.Visible = True Then
            ' lblSeparator1's visibility controls whether both date separators print.
            e.Graphics.DrawString(lblSeparator1.Text, lblSeparator1.Font, Brushes.Black, New Point(LeftMargin + lblSeparator1.Left, TopMargin + lblSeparator1.Top))

            e.Graphics.DrawString(lblSeparator2.Text, lblSeparator2.Font, Brushes.Black, New Point(LeftMargin + lblSeparator2.Left, TopMargin + lblSeparator2.Top))
        End If

        ' The extra month and year labels are optional layout pieces, and each prints only when
        ' visible.
        If lblM3.Visible = True Then
            e.Graphics.DrawString(lblM3.Text, lblM3.Font, Brushes.Black, New Point(LeftMargin + lblM3.Left, TopMargin + lblM3.Top))
        End If

        If lblY3.Visible = True Then
            e.Graphics.DrawString(lblY3.Text, lblY3.Font, Brushes.Black, New Point(LeftMargin + lblY3.Left, TopMargin + lblY3.Top))
        End If
        If lblY4.Visible = True Then
            e.Graphics.DrawString(lblY4.Text, lblY4.Font, Brushes.Black, New Point(LeftMargin + lblY4.Left, TopMargin + lblY4.Top))
        End If

        ' The signature image is scaled to the label's size and drawn. The Using block disposes
        ' the label's background image, and the property is then cleared, so a later print draws
        ' no signature until a new image is assigned. Any exception here is ignored so that the
        ' rest of the page has already been drawn.
        Try
            If lblDigitalSignature.Visible = True Then
                Using image As Image = lblDigitalSignature.BackgroundImage
                    Using myBitmap As New Bitmap(image, lblDigitalSignature.Width, lblDigitalSignature.Height)
                        e.Graphics.DrawImage(myBitmap, New Point(LeftMargin + lblDigitalSignature.Left, TopMargin + lblDigitalSignature.Top))
                    End Using
                End Using
                lblDigitalSignature.BackgroundImage = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Warns when a Trial product type prints an Amount over 999, so 1000 warns and 999 does not.
    ''' It only shows a message and does not block the print.
    ''' </summary>
    Private Function check_Trail() As Boolean
        Try
            If SubMain.producttype = "Trial" Then
                If Amount > 999 Then
                    MessageBox.Show("Trial Version can print upto 999.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception

        End Try
    End Function

    Private Sub chkCompany_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkCompany.ToggleStateChanged
        ' Keeps lblCompany's visibility in step with the check box so the on-screen preview
        ' matches what prints.
        If chkCompany.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            lblCompany.Visible = True
        Else
            lblCompany.Visible = False
        End If
    End Sub

    Private Sub chkAuthPerson_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkAuthPerson.ToggleStateChanged

        ' Same pairing for the authorized signatory label.
        If chkAuthPerson.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            lblAuthorizedPerson.Visible = True
        Else
            lblAuthorizedPerson.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the form to a blank voucher: database payee mode, crossed cheque, today's date,
    ''' placeholder label texts and an empty item grid. The ddlPayee placeholder must match the
    ''' string check_forbutton tests, or a reset form would count as having a payee.
    ''' </summary>
    Public Sub clear_data()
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

        ' A voucher number of 0 or less leaves the voucher box empty. Check_VoucherNo is called
        ' once for the test and again for the value.
        If Check_VoucherNo(SubMain.CompID) > 0 Then
            UCVoucherNo.TextBox.Text = Check_VoucherNo(SubMain.CompID)
        End If
    End Sub

    Private Sub txtPayee_Leave(sender As Object, e As EventArgs) Handles txtPayee.Leave
        Dim index As Integer
        Dim payeeText As String
        Try
            ' Doubles the first '&' so the label shows it literally instead of as a mnemonic
            ' marker, and the print handler removes one again. With StarPayee set, an existing '*'
            ' in the label means star framing is on. Example: 'A & B' becomes '***A && B***'.
            payeeText = txtPayee.Text
            If payeeText.Contains("&") Then
                index = payeeText.IndexOf("&")
                payeeText = payeeText.Insert(index, "&")
            End If
            If StarPayee = True Then
                If lblRecipient.Text.Contains("*") Then
                    lblRecipient.Text = "***" + payeeText + "***"
                Else
                    lblRecipient.Text = payeeText
                End If
            Else
                lblRecipient.Text = payeeText
            End If
            ' The save controls appear once every required field is filled.
            If check_forbutton() = True Then
                btn_Enable()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ddlChequeBook_SelectedValueChanged(sender As Object, e As EventArgs) Handles ddlChequeBook.SelectedValueChanged
        Try
            get_ChqNumber()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Derives the next cheque number for the selected book. A book with StartNo 0 has no preset
    ''' range, so the number is typed by hand. Otherwise the number is the highest used ChequeNumber
    ''' plus 1, or StartNo when none is used, and the box is locked.
    ''' </summary>
    Private Sub get_ChqNumber()
        Try
            Dim dtMaxCh As New DataTable
            Dim ChequeNumberEND As Integer
            Dim ChequeNumberSTART As Integer
            'Get the Selected Cheque Book start no
            dtSelectByBookID = oBLChqBook.SelectByChqBookID(ddlChequeBook.SelectedValue)
            ' StartNo and EndNo go through ToString and an implicit Integer conversion. A
            ' non-numeric value throws, and the Catch below ends the method silently.
            ChequeNumberSTART = dtSelectByBookID.Rows(0).Item("StartNo").ToString
            ChequeNumberEND = dtSelectByBookID.Rows(0).Item("EndNo").ToString
            If ChequeNumberSTART = 0 Then
                UCChequeNo.TextBox.Text = ""
                UCChequeNo.TextBox.Enabled = True
            Else
                dtMaxCh = oBLChqBook.Get_ChqNo(AccountID, ddlChequeBook.SelectedValue)
                Dim DRSelect() As DataRow
                ' DataTable.Select with an aggregate in the filter returns the rows holding the
                ' largest ChequeNumber. An empty table gives no rows, so the book starts at
                ' StartNo.
                DRSelect = dtMaxCh.Select("ChequeNumber=Max(ChequeNumber)")
                If DRSelect.Length = 0 Then
                    ChequeNo = ChequeNumberSTART
                    UCChequeNo.TextBox.Text = ChequeNo
                Else
                    ChequeNo = DRSelect(0).Item("ChequeNumber").ToString
                    ChequeNo = ChequeNo + 1
                    ' Past EndNo the book is marked complete, and the user may add a new one.
                    ' Example: with a range of 1001 to 1050 and 1050 already used, the next number
                    ' is 1051, which exceeds 1050.
                    If ChequeNo > ChequeNumberEND Then
                        oBLAccount.UpdateCompleteChqBook(ddlChequeBook.SelectedValue)
                        If MessageBox.Show("Now your Cheque Book is completed." & vbCrLf & "Click 'YES', if you want to add new cheque book or Click 'NO' if you want to add later.", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            Dim objAddNewChqBk As New frmAddNewChqBook
                            objAddNewChqBk.getAccountID(AccountID)
                            objAddNewChqBk.ShowDialog()
                            If objAddNewChqBk.FlagOK = True Then
                                Dim MaxBookID As Integer
                                ' After a new book is added, the account's newest book is loaded,
                                ' its StartNo becomes the cheque number, and the drop-down is
                                ' rebound to the refreshed list.
                                MaxBookID = oBLChqBook.SelectMaxChqBookNumber(AccountID)
                                dtSelectByBookID.Clear()
                                dtSelectByBookID = oBLChqBook.SelectByChqBookID(MaxBookID)
                                ChequeNumberSTART = dtSelectByBookID.Rows(0).Item("StartNo").ToString
                                ChequeNumberEND = dtSelectByBookID.Rows(0).Item("EndNo").ToString
                                UCChequeNo.TextBox.Text = ChequeNumberSTART
                                dtChqBook.Clear()
                                dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
                                ddlChequeBook.DataSource = dtChqBook
                                ddlChequeBook.DisplayMember = "BookName"
                                ddlChequeBook.ValueMember = "CheqBookID"
                            End If
                        End If
                    Else
                        ' A used maximum below the book's start falls back to StartNo. Example:
                        ' start 2001 with 1500 as the highest used gives 1501, so 2001 is shown.
                        If ChequeNo < ChequeNumberSTART Then
                            UCChequeNo.TextBox.Text = ChequeNumberSTART
                        Else
                            UCChequeNo.TextBox.Text = ChequeNo
                        End If
                    End If
                End If
                ' Locking the box keeps the derived number for books with a numbered range.
                UCChequeNo.TextBox.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the voucher-item dialog and appends each returned row to gvVoucher, writing the values
    ''' through CurrentRow after AddNew. Columns 1 and 2 are copied in their own Try blocks so that
    ''' a failure in one still lets the later columns fill.
    ''' </summary>
    Private Sub lblShowItem_Click(sender As Object, e As EventArgs)
        Dim dtGV As New DataTable
        Dim sequence As Integer
        Try
            Try
                FrmVoucherItem.getParentForm("PrintVoucher")
                If FrmVoucherItem.ShowDialog = Windows.Forms.DialogResult.OK Then
                    dtGV = FrmVoucherItem.dtItem

                    For sequence = 0 To dtGV.Rows.Count - 1
                        gvVoucher.Rows.AddNew()
                        gvVoucher.CurrentRow.Cells(0).Value = dtGV.Rows(sequence).Item(0)
                        Try
                            gvVoucher.CurrentRow.Cells(1).Value = dtGV.Rows(sequence).Item(1)
                        Catch ex As Exception

                        End Try

                        Try
                            gvVoucher.CurrentRow.Cells(2).Value = dtGV.Rows(sequence).Item(2)
                        Catch ex As Exception

                        End Try

                        ' A blank fourth column is stored as 0 so the grid never holds an empty
                        ' value there.
                        If dtGV.Rows(sequence).Item(3).ToString = "" Then
                            gvVoucher.CurrentRow.Cells(3).Value = 0
                        Else
                            gvVoucher.CurrentRow.Cells(3).Value = dtGV.Rows(sequence).Item(3)
                        End If

                    Next
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblShowItem_Leave(sender As Object, e As EventArgs)
        Try
            ' Restores the default cursor set by the MouseMove handler below, which shows a hand
            ' over the label.
            Me.Cursor = Cursors.Default
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lblShowItem_MouseMove(sender As Object, e As MouseEventArgs)
        Try
            Me.Cursor = Cursors.Hand
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkLine_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkLine.ToggleStateChanged
        Try
            ' lblLine is the on-screen crossing bar. The print handler draws it when chkLine is
            ' checked even if the cheque is not crossed.
            If chkLine.Checked = True Then
                lblLine.Visible = True
            Else
                lblLine.Visible = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the save buttons and the cheque-mode panel. btn_Disable hides only the panel and
    ''' separator, so btnSave and btnSavePrint keep whatever visibility they already have.
    ''' </summary>
    Private Sub btn_Enable()
        Try
            btnSave.Visible = True
            btnSavePrint.Visible = True
            pChequeMode.Visible = True
            lblSeparator.Visible = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_Disable()
        Try
            pChequeMode.Visible = False
            lblSeparator.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UCVoucherNo_Leave(sender As Object, e As EventArgs) Handles UCVoucherNo.Leave
        Try
            ' Voucher number, cheque number and payee fields all run the same check on exit, so
            ' the save controls appear after whichever field is filled last.
            If check_forbutton() = True Then
                btn_Enable()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UCChequeNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles UCChequeNo.KeyPress
        ' This check runs on every key pressed in the cheque-number box as well as on Leave.
        If check_forbutton() = True Then
            btn_Enable()
        End If
    End Sub
    Private Sub UCChequeNo_Leave(sender As Object, e As EventArgs) Handles UCChequeNo.Leave
        Try
            If check_forbutton() = True Then
                btn_Enable()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function check_forbutton() As Boolean
        ' Returns True only when a payee is chosen or typed for the active payee mode, both number
        ' boxes are non-empty, and the grid has at least one row. With =, VB treats an empty
        ' string as equal to Nothing, so an empty box fails too.
        If rdoDatabase.IsChecked = True And ddlPayee.Text = "SELECT ....." Then
            Return False
        ElseIf rdoNew.IsChecked = True And txtPayee.Text = "" Then
            Return False
        ElseIf UCVoucherNo.TextBox.Text = Nothing Then
            Return False
        ElseIf UCChequeNo.TextBox.Text = Nothing Then
            Return False
        ElseIf gvVoucher.Rows.Count = 0 Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' After a successful save, the form is reset, account info is reloaded, the next cheque number
    ''' is derived, the cheque setup is reapplied and the mode panel is hidden. A failed save leaves
    ''' the form as it was.
    ''' </summary>
    Private Sub btnSaveNew_Click_1(sender As Object, e As EventArgs)
        Try
            If save_cheque("SAVE") = True Then
                clear_data()
                get_accountinfo()
                get_ChqNumber()
                setup_cheque()
                btn_Disable()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
