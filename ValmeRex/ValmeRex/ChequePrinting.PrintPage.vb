' Prints a cheque and keeps the on-screen cheque preview and its entry fields in step. The
' PrintPage handler places the preview panel's layout on the printable area using a quick-align
' code plus a fine offset. It then draws each preview label's text at that label's position from
' the same origin, so the arrangement built on screen is reproduced on paper. Toggle and Leave
' handlers copy input into the preview labels and choose which ones show, btn_Enable and
' btn_Disable show or hide the save controls, and get_ChqNumber proposes the next cheque number
' from the chosen book. Most handlers catch and ignore errors, leaving the form as it was.
Imports Telerik.WinControls.UI
Imports System.Drawing.Printing
Namespace ValmeRex
Partial Public Class ChequePrinting
    Inherits System.Windows.Forms.UserControl

#Region " :Update Click(Find, Next, Prev) or Save Click "
    ''' <summary>
    ''' Builds the page from the current preview labels' text, fonts, visibility and positions, so
    ''' the preview must be filled in before printing; any error cancels the job and is reported to
    ''' the user.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage1(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
        ' Mono's printer graphics count in points (1/72 in), not in the 1/100 in of the page settings.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.ScaleTransform(0.72F, 0.72F)
            PrintDocument1.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
            ' The paper size gives the page width and height for the chosen orientation, but both
            ' are replaced below by the printable area, so only the Landscape flag carries
            ' forward.
            If PageOrientation = "L" Then
                PrintDocument1.DefaultPageSettings.Landscape = True
                pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
                pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width
            Else
                PrintDocument1.DefaultPageSettings.Landscape = False
                pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
                pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height
            End If
            Dim left As Integer
            Dim top As Integer
            Dim width As Single
            Dim height As Single

            dtChqAdjust.Clear()
            dtChqAdjust = oBLChq_LRTB.SelectByBankCode(BankCode)
            '-----------------------------------------------

            Dim rectangle As New RectangleF
            ' The alignment maths below uses the printable area's size, not the paper's, so
            ' centred and right or bottom placements stay inside what the printer can reach.
            rectangle = Me.GetBestPrintableArea(e)
            pwidth = CInt(rectangle.Width)
            pheight = CInt(rectangle.Height)

            '-----------------------------------------------


            '----------------------------------
            If QuickAlign = "Manual" Then
                ' Manual keeps the preview panel's own offset; the two-letter codes pin the layout
                ' to a top, centre or bottom row and a left, centre or right column. Any other
                ' value leaves left and top at zero, the top-left corner.
                left = pLayout.Left
                top = pLayout.Top
            ElseIf QuickAlign = "TL" Then
                left = 0
                top = 0
            ElseIf QuickAlign = "TC" Then
                top = 0
                ' Centring example: a printable width of 800 and a layout width of 600 give left =
                ' 800 / 2 - 600 / 2 = 100.
                left = CInt(pwidth / 2 - pLayout.Width / 2)
            ElseIf QuickAlign = "TR" Then
                top = 0
                ' Right-aligned example: with the same 800 and 600, left = 800 - 600 = 200, so the
                ' layout's right edge meets the printable area's right edge.
                left = pwidth - pLayout.Width
            ElseIf QuickAlign = "CL" Then
                top = CInt(pheight / 2 - pLayout.Height / 2)
                left = 0
            ElseIf QuickAlign = "CR" Then
                top = CInt(pheight / 2 - pLayout.Height / 2)
                left = pwidth - pLayout.Width
            ElseIf QuickAlign = "BL" Then
                top = pheight - pLayout.Height
                left = 0
            ElseIf QuickAlign = "BC" Then
                top = pheight - pLayout.Height
                left = CInt(pwidth / 2 - pLayout.Width / 2)
            ElseIf QuickAlign = "BR" Then
                top = pheight - pLayout.Height
                left = pwidth - pLayout.Width
            End If
            ' The fine offsets are added after every alignment choice, so they nudge even the
            ' Manual and corner placements.
            left += pLayoutLeft
            top += pLayoutTop
            '----------------------------------

            Dim line_location As New Point()
            ' Every printed element is placed at the layout origin plus its label's position
            ' inside the preview panel, so moving a label on screen moves it on paper by the same
            ' amount.
            line_location.X = left + lblLine.Left
            line_location.Y = top + lblLine.Top

            Dim nChar As Integer
            Dim RecipientText As String
            ' Only the first "&" is removed, undoing the doubling done in txtPayee_Leave. For
            ' example, a typed "A & B" is stored in the label as "A && B" and printed as "A & B".
            If lblRecipient.Text.Contains("&") Then
                nChar = lblRecipient.Text.IndexOf("&")
                RecipientText = lblRecipient.Text.Substring(0, lblRecipient.Text.IndexOf("&"))
                RecipientText += lblRecipient.Text.Substring(nChar + 1)
            Else
                RecipientText = lblRecipient.Text
            End If

            Dim line_rectangle = New Rectangle(line_location, lblLine.Size)

            Dim Brush_Red = New SolidBrush(Color.Red)
            Dim brush1 As SolidBrush
            Dim drawRect As RectangleF

            brush1 = New SolidBrush(Color.Black)
            Dim x_position As Single = lblRecipient.Location.X
            Dim y_position As Single = lblRecipient.Location.Y
            width = lblRecipient.Width
            ' The payee box has a fixed height of 100 units whatever the font, so a long name
            ' wraps downward within that depth.
            height = 100.0F
            ' A rectangle is used only for the payee, so long names wrap within the label's width and
            ' are not clipped (NoClip below). All other fields are drawn at a point and do not
            ' wrap.
            drawRect = New RectangleF(left + lblRecipient.Left, top + lblRecipient.Top, width, height)

            'For debugging 
            Dim myPen = New Pen(Drawing.Color.Transparent)

            ' With a transparent pen this outline is invisible; giving it a visible colour shows
            ' the box the payee text wraps within.
            e.Graphics.DrawRectangle(myPen, left + lblRecipient.Left, top + lblRecipient.Top, width, height)

            ' NoClip: Mono's printer graphics draw nothing of a string clipped to its rectangle.
            e.Graphics.DrawString(RecipientText, lblRecipient.Font, brush1, drawRect, New StringFormat(StringFormatFlags.NoClip))

            ' Point-drawn fields neither wrap nor clip, so a long amount or amount-in-words line
            ' runs on past its label's width.
            e.Graphics.DrawString(lblAmount.Text, lblAmount.Font, Brushes.Black, New Point(left + lblAmount.Left, top + lblAmount.Top))
            e.Graphics.DrawString(lblAmountWord1.Text, lblAmountWord1.Font, Brushes.Black, New Point(left + lblAmountWord1.Left, top + lblAmountWord1.Top))
            e.Graphics.DrawString(lblAmountWord2.Text, lblAmountWord2.Font, Brushes.Black, New Point(left + lblAmountWord2.Left, top + lblAmountWord2.Top))

            e.Graphics.DrawString(lblD1.Text, lblD1.Font, Brushes.Black, New Point(left + lblD1.Left, top + lblD1.Top))
            e.Graphics.DrawString(lblD2.Text, lblD2.Font, Brushes.Black, New Point(left + lblD2.Left, top + lblD2.Top))
            ' When fm is visible it is drawn in place of lblM1 and lblM2, never together with
            ' them.
            If fm.Visible Then
                e.Graphics.DrawString(fm.Text, fm.Font, Brushes.Black, New Point(left + fm.Left, top + fm.Top))
            Else
                e.Graphics.DrawString(lblM1.Text, lblM1.Font, Brushes.Black, New Point(left + lblM1.Left, top + lblM1.Top))
                e.Graphics.DrawString(lblM2.Text, lblM2.Font, Brushes.Black, New Point(left + lblM2.Left, top + lblM2.Top))
            End If

            If CS.Visible Then e.Graphics.DrawString(CS.Text, CS.Font, Brushes.Black, New Point(left + CS.Left, top + CS.Top))

            e.Graphics.DrawString(lblY1.Text, lblY1.Font, Brushes.Black, New Point(left + lblY1.Left, top + lblY1.Top))
            e.Graphics.DrawString(lblY2.Text, lblY2.Font, Brushes.Black, New Point(left + lblY2.Left, top + lblY2.Top))

            ' Company name and signatory print according to their checkboxes rather than their
            ' labels' visibility; the toggle handlers below keep the two in agreement.
            If chkCompany.Checked = True Then e.Graphics.DrawString(lblCompany.Text, lblCompany.Font, Brushes.Black, New Point(left + lblCompany.Left, top + lblCompany.Top))
            If chkAuthPerson.Checked = True Then e.Graphics.DrawString(lblAuthorizedPerson.Text, lblAuthorizedPerson.Font, Brushes.Black, New Point(left + lblAuthorizedPerson.Left, top + lblAuthorizedPerson.Top))

            ' A crossed cheque always gets the filled line, plus the red lblACPay text when that
            ' label is shown; otherwise the line prints only when chkLine is ticked.
            If rdoCross.IsChecked Then
                If lblACPay.Visible = True Then
                    e.Graphics.DrawString(lblACPay.Text, lblACPay.Font, Brush_Red, New Point(left + lblACPay.Left, top + lblACPay.Top))
                End If
                e.Graphics.FillRectangle(Brushes.Black, line_rectangle)
                e.Graphics.DrawRectangle(Pens.Black, line_rectangle)
            Else
                If chkLine.Checked = True Then
                    e.Graphics.FillRectangle(Brushes.Black, line_rectangle)
                    e.Graphics.DrawRectangle(Pens.Black, line_rectangle)
                End If
            End If
            If lblSeparator1.Visible = True Then
                e.Graphics.DrawString(lblSeparator1.Text, lblSeparator1.Font, Brushes.Black, New Point(left + lblSeparator1.Left, top + lblSeparator1.Top))
                e.Graphics.DrawString(lblSeparator2.Text, lblSeparator2.Font, Brushes.Black, New Point(left + lblSeparator2.Left, top + lblSeparator2.Top))
            End If

            ' These optional date parts print only when the current layout shows them.
            If lblM3.Visible = True Then e.Graphics.DrawString(lblM3.Text, lblM3.Font, Brushes.Black, New Point(left + lblM3.Left, top + lblM3.Top))
            If lblY3.Visible = True Then e.Graphics.DrawString(lblY3.Text, lblY3.Font, Brushes.Black, New Point(left + lblY3.Left, top + lblY3.Top))
            If lblY4.Visible = True Then e.Graphics.DrawString(lblY4.Text, lblY4.Font, Brushes.Black, New Point(left + lblY4.Left, top + lblY4.Top))


            ' Failures with the signature image are swallowed here so the rest of the page still
            ' prints instead of the whole job being cancelled.
            Try
                If lblDigitalSignature.Visible = True Then
                    ' The Using block disposes the label's own image once it is drawn, which is
                    ' why the label's reference is cleared afterwards; the signature has to be
                    ' loaded again before the next print.
                    Using img As Image = lblDigitalSignature.Image
                        Using bitmap As New Bitmap(img, lblDigitalSignature.Width, lblDigitalSignature.Height)
                            e.Graphics.DrawImage(bitmap, New Point(left + lblDigitalSignature.Left, top + lblDigitalSignature.Top))
                        End Using
                    End Using
                    lblDigitalSignature.Image = Nothing
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception
            ' Cancelling stops the print job, so no partly drawn page is sent on.
            e.Cancel = True
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the company label's on-screen visibility matched to the checkbox that PrintPage tests.
    ''' </summary>
    Private Sub chkCompany_ToggleStateChanged_1(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkCompany.ToggleStateChanged
        If chkCompany.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            lblCompany.Visible = True
        Else
            lblCompany.Visible = False
        End If
    End Sub
    Private Sub chkAuthPerson_ToggleStateChanged_1(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkAuthPerson.ToggleStateChanged
        If chkAuthPerson.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            lblAuthorizedPerson.Visible = True
        Else
            lblAuthorizedPerson.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the form to defaults for a new cheque. The "SELECT ....." payee text acts as the
    ''' no-payee marker that btn_Enable and UCAmount_Leave compare against, so the three must stay
    ''' identical.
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
        UCAmount.TextBox.Text = ""
        ddlPayee.Text = "SELECT ....."
        txtDescription.Text = ""
        lblRecipient.Text = "Recipient"
        lblAmountWord1.Text = "Amount in Words#1"
        lblAmountWord2.Text = "Amount in Words#2"
        lblCompany.Text = "Company Name"
        lblAuthorizedPerson.Text = "Authorized Signatory"
        lblAmount.Text = "0.00"
    End Sub
    ''' <summary>
    ''' Doubles the first "&amp;" in the typed payee before showing it in the preview; PrintPage
    ''' removes one "&amp;" again when printing.
    ''' </summary>
    Private Sub txtPayee_Leave(sender As Object, e As EventArgs) Handles txtPayee.Leave
        Try
            Dim payeeText As String = txtPayee.Text
            Dim ampIndex As Integer
            If payeeText.Contains("&") Then
                ampIndex = payeeText.IndexOf("&")
                payeeText = payeeText.Insert(ampIndex, "&")
            End If
            ' With StarPayee set, the name is framed as "***Name***", and the stars are printed as
            ' part of the payee.
            If StarPayee = True Then
                lblRecipient.Text = "***" & payeeText & "***"
            Else
                lblRecipient.Text = payeeText
            End If
            btn_Enable()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Any error while reading the book or its numbers is ignored, leaving the cheque number field
    ''' unchanged.
    ''' </summary>
    Private Sub ddlChequeBook_SelectedValueChanged(sender As Object, e As EventArgs) Handles ddlChequeBook.SelectedValueChanged
        Try
            get_ChqNumber()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Proposes the next cheque number for the selected book. It takes the highest number already
    ''' used on that book for the account, adds one and checks the result against the book's
    ''' StartNo..EndNo range. A book with no rows makes Rows(0) throw, and the catch then leaves the
    ''' field as it was.
    ''' </summary>
    Private Sub get_ChqNumber()
        Dim toChequeNo, fromChequeNo As Integer
        Dim dtChqNo_loc As DataRow()
        Try
            dtSelectByBookID = oBLChqBook.SelectByChqBookID(CInt(ddlChequeBook.SelectedValue))
            fromChequeNo = CInt(dtSelectByBookID.Rows(0)("StartNo").ToString)
            toChequeNo = CInt(dtSelectByBookID.Rows(0)("EndNo").ToString)
            ' A StartNo of 0 means the book has no known range, so the number is left blank and
            ' the user must type it.
            If fromChequeNo = 0 Then
                UCChequeNo.TextBox.Text = ""
                UCChequeNo.TextBox.Enabled = True
            Else
                dtChqNo = oBLChqBook.Get_ChqNo(AccountID, CInt(ddlChequeBook.SelectedValue))

                ' DataTable.Select with a Max aggregate returns the row or rows holding the
                ' highest ChequeNumber, or none if nothing has been used on the book yet.
                dtChqNo_loc = dtChqNo.Select("ChequeNumber=Max(ChequeNumber)")
                If dtChqNo_loc.Length = 0 Then
                    ChequeNo = fromChequeNo
                    UCChequeNo.TextBox.Text = CStr(ChequeNo)
                Else
                    ChequeNo = CInt(dtChqNo_loc(0)("ChequeNumber").ToString)
                    ChequeNo = ChequeNo + 1
                    ' Example: with StartNo 100, EndNo 150 and highest used 150, the candidate 151
                    ' exceeds the range, so the book is marked complete. If the highest used is
                    ' 120, 121 is shown instead.
                    If ChequeNo > toChequeNo Then
                        ' The book is marked complete before the user is asked. If they answer No,
                        ' the field keeps its previous text and is still disabled below.
                        oBLAccount.UpdateCompleteChqBook(CInt(ddlChequeBook.SelectedValue))
                        If MessageBox.Show("Now your Cheque Book is completed." + vbNewLine + "Click 'YES', if you want to add new cheque book or Clike 'NO' if you want to add later.", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim AddnewChqBook As New frmAddNewChqBook()
                            AddnewChqBook.getAccountID(AccountID)
                            AddnewChqBook.ShowDialog()
                            If AddnewChqBook.FlagOK Then
                                Dim MaxChqBookID As Integer
                                MaxChqBookID = oBLChqBook.SelectMaxChqBookNumber(AccountID)
                                ' After a new book is added, the newest book's StartNo is shown,
                                ' and the book list is reloaded and rebound so it includes the new
                                ' book.
                                dtSelectByBookID.Clear()
                                dtSelectByBookID = oBLChqBook.SelectByChqBookID(MaxChqBookID)
                                fromChequeNo = CInt(dtSelectByBookID.Rows(0)("StartNo").ToString)
                                toChequeNo = CInt(dtSelectByBookID.Rows(0)("EndNo").ToString)
                                UCChequeNo.TextBox.Text = CStr(fromChequeNo)
                                dtChqBook.Clear()
                                dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
                                ddlChequeBook.DataSource = dtChqBook
                                ddlChequeBook.DisplayMember = "BookName"
                                ddlChequeBook.ValueMember = "CheqBookID"
                            End If
                        End If
                    ElseIf ChequeNo < fromChequeNo Then
                        ' A highest used number below StartNo, for example 50 on a book starting
                        ' at 100, gives the book's first number, 100.
                        UCChequeNo.TextBox.Text = CStr(fromChequeNo)
                    Else
                        UCChequeNo.TextBox.Text = CStr(ChequeNo)
                    End If
                End If
                ' When the number comes from a book range it is locked, so the user cannot type a
                ' number outside the sequence.
                UCChequeNo.TextBox.Enabled = False

            End If


        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Shows or hides the preview line to match the checkbox; PrintPage checks the checkbox, not
    ''' the label.
    ''' </summary>
    Private Sub chkLine_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkLine.ToggleStateChanged
        Try
            If chkLine.Checked Then
                lblLine.Visible = True
            Else
                lblLine.Visible = False
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub UCAmount_Leave(sender As Object, e As EventArgs) Handles UCAmount.Leave
        Try
            btn_Enable()
            ' Tutorial steps run only for company 1 on the demo bank with instructions switched
            ' on. Once the amount, cheque number and payee are all filled, step 2 is hidden, both
            ' timers start and the pointer labels are placed.
            If CompID = 1 And show_Instruction = True And BankCode = "DBS(Demo)" Then
                If UCAmount.TextBox.Text <> "" And UCChequeNo.TextBox.Text <> "" And ddlPayee.Text <> "SELECT ....." Then

                    pStep2.Visible = False

                    Timer1.Enabled = True
                    ShowTutorialLabels()
                    Timer2.Enabled = True

                End If
                ' With no payee chosen, the tutorial goes back to step 1.
                If ddlPayee.Text = "SELECT ....." Then
                    pStep1.Visible = True
                    pStep2.Visible = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Places each tutorial pointer next to the preview field it points at, using fixed pixel
    ''' offsets from that field's location.
    ''' </summary>
    Private Sub ShowTutorialLabels()
        Try
            lblpicPayee.Location = New Point(lblRecipient.Location.X - 10, lblRecipient.Location.Y - (lblpicPayee.Height - 5))
            lblpicDate.Location = New Point(lblD1.Location.X - lblpicDate.Width - 20, lblD1.Location.Y + 10)
            lblpicChqAmt.Location = New Point(lblAmount.Location.X - 10, lblAmount.Location.Y + (lblpicChqAmt.Height - 20))
            ' If the second amount-in-words line is empty, the pointer aims at the first line and
            ' is brought to the front; otherwise it aims at the second line and is sent behind.
            If lblAmountWord2.Text = "" Then
                lblpicAmtWords.Location = New Point(lblAmountWord1.Location.X + 20, lblAmountWord1.Location.Y + (lblpicAmtWords.Height - 30))
                lblpicAmtWords.BringToFront()
            Else
                lblpicAmtWords.Location = New Point(lblAmountWord2.Location.X + 20, lblAmountWord2.Location.Y + (lblpicAmtWords.Height - 30))
                lblpicAmtWords.SendToBack()
            End If

            lblpicPayee.SendToBack()
            lblpicDate.SendToBack()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows the save, save-and-print and mode controls once the cheque is complete. This method
    ''' only ever shows them, and hiding them is left to other code.
    ''' </summary>
    Private Sub btn_Enable()
        Try
            ' A zero amount exits early. An empty or non-numeric amount makes CDbl throw, and the
            ' catch then leaves every control unchanged.
            If CDbl(UCAmount.TextBox.Text) = 0 Then
                Exit Sub
            End If
            ' A payee from the database also needs a cheque number, and the separator label is
            ' shown only in this case.
            If (rdoDatabase.IsChecked = True) And (ddlPayee.Text <> "SELECT .....") And (UCChequeNo.TextBox.Text <> "") Then
                btnSave.Visible = True
                btnSavePrint.Visible = True
                pChequeMode.Visible = True
                lblSeparator.Visible = True
            Else
                ' A new payee needs only non-empty payee text. The cheque number is not checked
                ' here, and the separator is hidden.
                If rdoNew.IsChecked = True And (txtPayee.Text <> "") Then
                    btnSave.Visible = True
                    btnSavePrint.Visible = True
                    pChequeMode.Visible = True
                    lblSeparator.Visible = False
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Hides the cheque mode panel and separator and every tutorial pointer, and returns the demo
    ''' tutorial to step 1.
    ''' </summary>
    Private Sub btn_Disable()
        Try
            pChequeMode.Visible = False
            lblSeparator.Visible = False
            If CompID = 1 And show_Instruction = True And BankCode = "DBS(Demo)" And BankCode = "DBS(Demo)" Then
                pStep1.Visible = True
            End If

            lblpicAmtWords.Visible = False
            lblpicChqAmt.Visible = False
            lblpicDate.Visible = False
            lblpicPayee.Visible = False
            lblpicReady.Visible = False
        Catch ex As Exception

        End Try
    End Sub

End Class

End Namespace
