' Handles the cheque entry screen's amount, payee, save and print steps. Each key press in the
' amount box rebuilds the printed figure and the amount in words from the bank's and company's
' amount formats, then splits the words over two labels. The payee drop-down events store the
' chosen payee in shared fields that the save routine checks before it writes an issued cheque
' record. The remaining helpers capture the layout panel as a bitmap, read the cheque printer name
' and work out a centred print area for the page.
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports Telerik.WinControls.UI
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging

Namespace ValmeRex
Partial Public Class ChequePrinting
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs after every key release in the amount box, so all formatting below is redone from
    ''' scratch on each keystroke and reloads the bank, company and format tables each time.
    ''' </summary>
    Private Sub UCAmount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UCAmount.KeyUp
        Dim dblValue As Double
        Try
            ' Empty text or a value of zero or less clears every amount field and disables both
            ' save buttons. Non-numeric text fails TryParse and falls through; the
            ' string-to-number comparison below then throws, and the outer empty Catch leaves the
            ' labels as they were.
            If UCAmount.TextBox.Text.Length = 0 OrElse (Double.TryParse(UCAmount.TextBox.Text, dblValue) AndAlso dblValue <= 0) Then
                amountwords = Nothing
                lblAmount.Text = Nothing
                lblAmountWord1.Text = Nothing
                lblAmountWord2.Text = Nothing
                printAmount = 0
                checkamount = 0
                btnSave.Enabled = False
                btnSavePrint.Enabled = False
                Exit Sub
            End If
            If UCAmount.TextBox.Text > 0 Then

                If UCAmount.TextBox.Text.Length <= 0 Then
                    amountwords = Nothing
                    lblAmount.Text = Nothing
                    lblAmountWord1.Text = Nothing
                    lblAmountWord2.Text = Nothing
                    btnSave.Enabled = False
                Else
                    ' The text is converted implicitly into the print amount, the check amount and
                    ' the value that is formatted. save_cheque stores printAmount, so whatever
                    ' this line or the trial limit leaves here is what gets saved.
                    printAmount = UCAmount.TextBox.Text
                    checkamount = UCAmount.TextBox.Text
                    dblValue = UCAmount.TextBox.Text
                    btnSave.Enabled = True
                    btnSavePrint.Enabled = True
                End If


                ' A trial build caps the amount at 999. Larger values are reset to zero in the box
                ' and in all three amount fields, so a zero amount is formatted instead.
                If producttype = "Trial" Then
                    If checkamount > 999 Then
                        MessageBox.Show("30 days Trial Expire. Maximum Amount that can be print limited to 999.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        checkamount = 0
                        UCAmount.TextBox.Text = 0
                        printAmount = 0
                        dblValue = 0
                    End If
                End If

                ' Reads the selected bank's row. If no row matches BankCode, bnk(0) throws and the
                ' outer Catch stops the update silently.
                dtBank.Clear()
                dtBank = oBLBank.SelectAll()
                Dim bnk As DataRow() = dtBank.Select("BankCode = '" + BankCode + "'")

                dtCompany.Clear()
                dtCompany = oBLCompany.SelectByID(CompID)

                dtAmountFormat.Clear()
                dtAmountFormat = oBLAmountFormat.SelectAllFormat

                ' A bank with no amount format set falls back to format 1.
                Dim AmountFormat As Integer = 1
                If Not IsDBNull(bnk(0).Item("AmountFormat")) Then
                    AmountFormat = bnk(0).Item("AmountFormat")
                End If
                AmtFormatID = AmountFormat

                Dim NumFormat As DataRow() = dtAmountFormat.Select("FormatID=" & AmountFormat & "")
                Dim NumberFormatCode As Integer = 0
                Noofdigit = CInt(NumFormat(0).Item("NoOfDigit").ToString())
                Dim FormatString As String = ""
                Dim pointFormat As String = "."

                ' Builds the decimal part with one zero per configured digit, for example ".00"
                ' when NoOfDigit is 2.
                For j As Integer = 1 To Noofdigit
                    pointFormat = pointFormat + ("0")
                Next

                ' Each detail row adds one group of 9s as wide as its Size, with groups joined by
                ' commas. Sizes 3, 3, 3 give "999,999,999".
                dt = oBLAmountFormat.SelectFormatDetail(AmtFormatID)

                For i As Integer = 0 To dt.Rows.Count - 1
                    If FormatString.Length > 0 Then FormatString = FormatString + ","
                    For j As Integer = 1 To CInt(dt.Rows(i).Item("Size"))
                        FormatString = FormatString + "9"
                    Next
                Next

                ' Traced for "999,999,999.00": the 9s become #, a 0 is inserted after the last #
                ' and that # is removed, giving "###,###,##0.00". The commas are then escaped, so
                ' they print as literal characters rather than as .NET group separators. This
                ' keeps uneven group sizes exactly as configured.
                NumberFormat = FormatString + pointFormat
                NumberFormat = NumberFormat.Replace("9", "#")
                NumberFormat = NumberFormat.Insert(NumberFormat.LastIndexOf("#") + 1, "0")
                NumberFormat = NumberFormat.Remove(NumberFormat.LastIndexOf("#"), 1)
                NumberFormat = NumberFormat.Replace(",", "\,")

                ' Because the commas are literal, groups with no digits still print their comma,
                ' so 1234.5 comes out as ",1,234.50". The loop below strips such leading commas
                ' one at a time.
                Dim newValue As String = dblValue.ToString(NumberFormat)
                If newValue.Length > 3 Then
                    For i As Integer = 1 To newValue.Length - 4
                        If newValue.IndexOf(",") = 0 Then
                            newValue = newValue.Substring(1)
                        End If
                    Next
                End If

                ' This bank-format text is kept only if neither branch below replaces it, for
                ' example when the second branch throws before setting the label.
                lblAmount.Text = newValue
                ' Company amount format 1 uses DollarsToString for the words and standard
                ' three-digit grouping for the figure, with three decimals when the bank format
                ' has three digits.
                If CInt(dtCompany.Rows(0).Item("AmountFormatID").ToString()) = 1 Then
                    amountwords = objAmtWords.DollarsToString(UCAmount.TextBox.Text, MainUnit, FractionUnit, True, showBefore)
                    lblAmount.Text = dblValue.ToString("###,###,###,###,###,###,##0.00")
                    If Noofdigit = 3 Then
                        lblAmount.Text = dblValue.ToString("###,###,###,###,###,###,##0.000")
                    End If
                Else
                    ' Other company formats take their words from Get_AmountForconnedian and
                    ' choose the figure layout from that format's NumberFormat column. Any
                    ' exception here is swallowed, leaving earlier values in place.
                    Try
                        dtAmountFormat.Clear()
                        amountwords = objnewAmount.Get_AmountForconnedian(UCAmount.TextBox.Text, MainUnit, FractionUnit, showBefore, BankCode,
                                                                       AmountFormat)
                        dtAmountFormat = oBLAmountFormat.SelectAllFormat

                        Dim NumFormat1 As DataRow() = dtAmountFormat.Select("FormatID=" & CInt(dtCompany.Rows(0).Item("AmountFormatID").ToString()) & "")
                        NumberFormat = CInt(NumFormat1(0).Item("NumberFormat").ToString())

                        ' NumberFormat 0 uses standard thousands grouping.
                        If NumberFormat = 0 Then
                            lblAmount.Text = dblValue.ToString("###,###,###,###,###,###,##0.00")
                        ElseIf NumberFormat = 1 Then
                            ' NumberFormat 1 puts one comma before the last three integer digits
                            ' and then one every two digits. Tracing 1234567: index1 is 7; at i =
                            ' 4 it gives "1234,567.00", then "12,34,567.00", and tempindex2
                            ' becomes 2, which stops further inserts. 12345678 gives
                            ' "1,23,45,678.00".
                            tempString = dblValue.ToString("##0.00")
                            index1 = tempString.IndexOf(".")
                            If index1 > 3 Then
                                For i As Integer = 0 To index1
                                    If i = 4 Then
                                        tempString = tempString.Insert(index1 - 3, ",")
                                        tempindex = index1 - 3
                                    End If

                                    If tempindex > 2 Then
                                        tempString = tempString.Insert(tempindex - 2, ",")
                                        tempindex2 = index1 - 5
                                        tempindex = 0
                                    End If

                                    If tempindex2 > 2 Then
                                        tempString = tempString.Insert(tempindex2 - 2, ",")
                                        tempindex3 = index1 - 7
                                        tempindex2 = 0
                                    End If

                                    If tempindex3 > 2 Then
                                        tempString = tempString.Insert(tempindex3 - 2, ",")
                                        tempindex4 = index1 - 9
                                        tempindex3 = 0
                                    End If

                                    If tempindex4 > 2 Then
                                        tempString = tempString.Insert(tempindex4 - 2, ",")
                                        tempindex4 = 0
                                    End If

                                Next
                            End If
                            lblAmount.Text = tempString
                        ElseIf NumberFormat = 2 Then
                            ' NumberFormat 2 inserts only the single comma before the last three
                            ' integer digits, so 1234567 gives "1234,567.00".
                            index1 = 0
                            tempString = dblValue.ToString("##0.00")
                            index1 = tempString.IndexOf(".")
                            If index1 > 3 Then
                                tempString = tempString.Insert(index1 - 3, ",")
                            End If

                            lblAmount.Text = tempString
                        ElseIf NumberFormat = 3 Then
                            ' NumberFormat 3 prints the figure with no separators.
                            lblAmount.Text = dblValue.ToString("##0.00")

                        End If
                        ' A three-digit decimal format overrides any of the layouts above with an
                        ' ungrouped three-decimal figure.
                        If Noofdigit = 3 Then
                            lblAmount.Text = dblValue.ToString("##0.000")
                        End If

                    Catch ex As Exception

                    End Try
                End If
                ' Stars are added before upper-casing, so the order of these two steps does not
                ' change the result.
                If StarAmountWord = True Then
                    amountwords = "***" & amountwords & "***"
                End If
                If AllCapAmount = True Then
                    amountwords = amountwords.ToUpper()
                End If
                If starAmount = True Then
                    lblAmount.Text = "***" & lblAmount.Text & "***"
                Else
                    lblAmount.Text = lblAmount.Text
                End If

                ' When cpn is "1" the words are rebuilt from Get_AmountForconnedian, replacing the
                ' stars and upper-casing applied just above.
                If cpn = "1" Then
                    amountwords = objnewAmount.Get_AmountForconnedian(UCAmount.TextBox.Text, MainUnit, FractionUnit, showBefore, BankCode,
                                                                   AmountFormat)
                End If
                ' The previous Graphics is disposed before a new one is taken from the focused
                ' control, so only one is held at a time.
                If g IsNot Nothing Then g.Dispose()
                g = Graphics.FromHwnd(Me.ActiveControl.Handle)


                ' The first measure gives the full single-line width. That width and one font line
                ' of height become the layout box for the second, no-wrap measure, which also
                ' fills the fitted character and line counts.
                StringSize = g.MeasureString(Me.amountwords, lblAmountWord1.Font)

                LayoutArea.Width = StringSize.Width
                LayoutArea.Height = lblAmountWord1.Font.GetHeight(g)
                NewStringFormat.FormatFlags = StringFormatFlags.NoWrap

                StringSize = g.MeasureString(amountwords, lblAmountWord1.Font, LayoutArea, NewStringFormat,
                                             intCharactersFitted, intLinesFilled)
                ' Two pixels of slack are added before comparing with the first words label.
                Dim wordsWidth As Double = StringSize.Width + 2F
                ' When the words are too wide, they are split at lastLength, the length recorded
                ' the last time the whole text fitted on one line.
                If wordsWidth > lblAmountWord1.Width Then
                    ' If the split point falls inside a word, the cut moves back to the last space
                    ' in the first part, so the second label starts with that space.
                    If amountwords(lastLength) <> " " Then
                        lblAmountWord1.Text = amountwords.Substring(0, lastLength)
                        lblAmountWord2.Text = amountwords.Substring(lastLength)
                        Dim lastspaceindex As Integer = lblAmountWord1.Text.LastIndexOf(" ")
                        lblAmountWord1.Text = amountwords.Substring(0, lastspaceindex)
                        lblAmountWord2.Text = amountwords.Substring(lastspaceindex)
                    Else
                        lblAmountWord1.Text = amountwords.Substring(0, lastLength)
                        lblAmountWord2.Text = amountwords.Substring(lastLength)
                    End If

                Else
                    ' When the words fit, their length is remembered as the split point for later,
                    ' longer amounts.
                    lastLength = amountwords.Length
                    lblAmountWord1.Text = amountwords
                    lblAmountWord2.Text = ""
                End If
                ' btn_Enable runs only when an amount was processed; the clearing path at the top
                ' returns before it.
                btn_Enable()

            End If


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after DBInsertCheque runs. Every validation exit, and any exception
    ''' (including a non-numeric cheque number reaching CInt), leaves the default False. The status
    ''' argument is stored as the cheque status.
    ''' </summary>
    Private Function save_cheque(ByVal status As String) As Boolean
        Dim row1 As DataRow(), row2 As DataRow(), i As Integer = 0
        Try

            'validation
            If rdoDatabase.IsChecked = True And ddlPayee.Text = "SELECT ....." Then
                ' The checks run in order, and the first failure shows its message and stops the
                ' save. In database mode "SELECT ....." is the placeholder that counts as no
                ' payee.
                MessageBox.Show("Please select Payee.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ddlPayee.Focus()
                Exit Function
            ElseIf rdoNew.IsChecked = True And txtPayee.Text = "" Then
                MessageBox.Show("Please enter Payee.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPayee.Focus()
                Exit Function
            ElseIf txtPayee.Text.Length > 249 Then
                MessageBox.Show("Payee Name is too big to save in Database.", appName, MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                txtPayee.Focus()
                Exit Function
            ElseIf UCChequeNo.TextBox.Text = vbNullString Then
                MessageBox.Show("Please enter Cheque Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UCChequeNo.TextBox.Focus()
                Exit Function
            ElseIf UCAmount.TextBox.Text = vbNullString Then
                MessageBox.Show("Please enter Amount.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UCAmount.TextBox.Focus()
                Exit Function
            ElseIf txtDescription.Text.Length > 249 Then
                MessageBox.Show("Description is too big to save in Database", appName, MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                ' An over-long description is cleared as well as rejected, whereas an over-long
                ' payee is only rejected.
                txtDescription.Text = ""
                txtDescription.Focus()
                Exit Function
            ElseIf objValidate.Check_ChqNo(CInt(UCChequeNo.TextBox.Text), AccountID, CInt(ddlChequeBook.SelectedValue)) = True Then
                ' Check_ChqNo is given the cheque number, account and cheque book, and a True
                ' result blocks the save as a duplicate.
                MessageBox.Show("Duplicate Cheque Number.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If


            oIssuedCheque.AccountID = AccountID

            ' In New mode the typed payee must not already exist. It is inserted first, and its ID
            ' is read back from the reloaded payee table.
            If rdoNew.IsChecked = True Then
                If txtPayee.Text = vbNullString Then
                    MessageBox.Show("Please enter Payee Name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                Else
                    Dim strname As String
                    strname = txtPayee.Text
                    If strname.Contains(txtPayee.Text) Then
                        ' Single quotes are doubled because the name is placed inside a quoted
                        ' DataTable.Select filter.
                        strname = Replace(strname, "'", "''")
                    End If
                    row1 = dtPayee.Select("Name='" & strname & "'")
                    If row1.Length = 0 Then
                        oPayee.Name = txtPayee.Text
                        oPayee.Type = "Payee"
                        oPayee.CompID = CompID
                        oBLPayee.DBInsert(oPayee)

                        ' The payee table is reloaded after the insert so the new row and its ID
                        ' can be found.
                        dtPayee = oBLPayee.Payee_SelectAll()
                        row2 = dtPayee.Select("Name='" & strname & "'")
                        oIssuedCheque.PayeeID = row2(0).Item("ID").ToString()
                    Else
                        ' Typing a name that already exists is refused rather than reused, so the
                        ' user must pick it in database mode.
                        MessageBox.Show("Payee Name already exist in database. Please select from database.", appName,
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Function
                    End If

                End If
            ElseIf rdoDatabase.IsChecked = True Then
                ' payeeIndex is set by the drop-down's selection event and cleared by any key
                ' press in the drop-down. Typing after choosing therefore forces a fresh selection
                ' before saving.
                If payeeIndex = "" Then
                    MessageBox.Show("The payee is not in the database. Please select New and type in the text box.", appName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ddlPayee.Focus()
                    lblRecipient.Text = "Recipient"
                    save_cheque = False
                    Exit Function
                Else
                    oIssuedCheque.PayeeID = CInt(ddlPayee.SelectedValue)
                End If 'end payeeindex

            End If 'end rdonew

            ' Finds the withdrawal type named Cheque in any of three casings, and uses ID 2 when
            ' none matches.
            Dim objwithtype As System.Data.DataTable
            objwithtype = objwith.SelectAll
            Dim findoutwithdraw As DataRow()
            findoutwithdraw = objwithtype.Select("WithdrawalName='Cheque' or WithdrawalName='cheque' or WithdrawalName='CHEQUE'")
            If findoutwithdraw.Length > 0 Then
                oIssuedCheque.WithdrawalTypeID = findoutwithdraw(0).Item("WithdrawaltypeID").ToString()
            Else
                oIssuedCheque.WithdrawalTypeID = 2
            End If
            ' The issued date is today, while the cheque date comes from the date picker.
            oIssuedCheque.ChequeNumber = UCChequeNo.TextBox.Text
            oIssuedCheque.IssuedDate = Now.Date
            oIssuedCheque.ChequeDate = dtpDate.Value
            oIssuedCheque.Amount = printAmount
            oIssuedCheque.Description = txtDescription.Text
            oIssuedCheque.IssuedBy = LoginName
            If rdoCross.IsChecked = True Then
                oIssuedCheque.CrossStatus = True
            Else
                oIssuedCheque.CrossStatus = False
            End If


            objwithtype = objwith.SelectAll
            findoutwithdraw = objwithtype.Select("WithdrawalName='Cheque' or WithdrawalName='cheque' or WithdrawalName='CHEQUE'")

            If findoutwithdraw.Length > 0 Then
                oIssuedCheque.WithdrawalTypeID = findoutwithdraw(0).Item("WithdrawaltypeID").ToString()
            Else
                oIssuedCheque.WithdrawalTypeID = 2
            End If

            oIssuedCheque.ChequeStatus = status
            oIssuedCheque.VoucherNo = 0
            oIssuedCheque.CompID = CompID
            ' New cheques start as not reconciled, with no reconciliation date.
            oIssuedCheque.ReconStatus = "NOT CLEAR"
            oIssuedCheque.ReconDate = Nothing
            oIssuedCheque.ChequeBookID = ddlChequeBook.SelectedValue
            ' True is set only after this insert returns, so an exception thrown by the insert
            ' still reports False.
            oBLIssuedCheque.DBInsertCheque(oIssuedCheque)
            save_cheque = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Pressing Enter re-checks the buttons and, for company 1 with instructions on and the demo
    ''' bank selected, advances the on-screen tutorial steps.
    ''' </summary>
    Private Sub ddlPayee_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ddlPayee.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                btn_Enable()
                ' Step 2 is shown while no amount is entered. Once both amount and cheque number
                ' exist, both steps are hidden and the tutorial labels and timers start.
                If CompID = 1 And show_Instruction = True And BankCode = "DBS(Demo)" And BankCode = "DBS(Demo)" Then
                    If ddlPayee.Text <> "SELECT ....." Then
                        If UCAmount.TextBox.Text = "" Then
                            pStep1.Visible = False
                            pStep2.Visible = True
                        ElseIf Not UCAmount.TextBox.Text = "" And Not UCChequeNo.TextBox.Text = "" Then
                            ShowTutorialLabels()
                            pStep1.Visible = False
                            pStep2.Visible = False
                            Timer1.Enabled = True
                            Timer2.Enabled = True
                        End If

                    End If
                End If

            End If
            ' Runs on every key press, not just Enter, clearing the stored payee selection that
            ' save_cheque requires.
            payeeIndex = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The count flag skips the first selection change; every change after that updates the
    ''' recipient label and payeeIndex, but only in database mode.
    ''' </summary>
    Private Sub ddlPayee_SelectedIndexChanged(ByVal sender As System.Object, _
    ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlPayee.SelectedIndexChanged
        Try
            If rdoDatabase.IsChecked = True Then
                If count = 1 Then
                    Dim PayeeName As String = ddlPayee.SelectedItem.Text
                    payeeIndex = ddlPayee.SelectedItem.Text
                    ' Only the first & is doubled, so a label with one ampersand shows it
                    ' literally instead of treating it as a mnemonic.
                    If PayeeName.Contains("&") Then
                        Dim strIndex As Integer = PayeeName.IndexOf("&")
                        PayeeName = PayeeName.Insert(strIndex, "&")
                    End If

                    If StarPayee Then
                        lblRecipient.Text = "***" & PayeeName & "***"
                    Else
                        lblRecipient.Text = PayeeName
                    End If

                End If
            End If
            ' count is set after the check, which makes the first event a no-op.
            count = 1
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies the on-screen pixels of pLayout into memoryImage, disposing any earlier capture
    ''' first. The bitmap is sized from the panel size, while the copy uses the client rectangle.
    ''' </summary>
    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.pLayout.CreateGraphics()
        Dim s As Size = Me.pLayout.Size
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        Dim dc1 As IntPtr = myGraphics.GetHdc()
        Dim dc2 As IntPtr = memoryGraphics.GetHdc()
        ' BitBlt copies from the panel's device context into the bitmap's device context. Both
        ' handles must be held from GetHdc while the copy runs.
        BitBlt(dc2, 0, 0, Me.pLayout.ClientRectangle.Width, Me.pLayout.ClientRectangle.Height, dc1, 0, 0, CopyPixelOperation.SourceCopy)
        ' The device contexts are released before both Graphics objects are disposed.
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub

    ''' <summary>
    ''' Takes the cheque printer from the first printer row. An empty table throws here, and this
    ''' method has no Catch to handle it.
    ''' </summary>
    Private Sub set_Printer()
        dtPrinter.Clear()
        dtPrinter = oBLPrinter.SelectAll
        PrinterName = CType(dtPrinter.Rows(0).Item("ChqPrinter"), String)
    End Sub

    ''' <summary>
    ''' Intersects the margin bounds with the printable area, then makes the insets equal on
    ''' opposite sides. For example, on an 850-wide page with bounds 25 to 820, the insets are 25
    ''' and 30, so both become 30 and the result runs from 30 to 820.
    ''' </summary>
    Public Function GetBestPrintableArea(ByVal e As PrintPageEventArgs) As RectangleF
        ' get MarginBounds property of PrintPageEventArgs
        Dim tmp As RectangleF = e.MarginBounds

        Dim retval As New RectangleF
        Dim printArea As RectangleF = e.PageSettings.PrintableArea
        Dim pageBounds As RectangleF = CType(e.PageBounds, RectangleF)
        ' A printer that reports no printable area (Mono's CUPS printers) prints the page inside its margins.
        If e.PageSettings.PrintableArea.IsEmpty Then Return tmp

        ' whether Landscape or Portrait, reverse the printable area if landscape
        If e.PageSettings.Landscape Then
            printArea = New RectangleF(printArea.Y, printArea.X, printArea.Height, printArea.Width)
        End If

        Dim remX As Single
        Dim remY As Single

        ' figure out best printing area based on MarginBounds and printable area
        retval = RectangleF.FromLTRB(Math.Max(tmp.Left, printArea.Left), _
                Math.Max(tmp.Top, printArea.Top), _
                Math.Min(tmp.Right, printArea.Right), _
                Math.Min(tmp.Bottom, printArea.Bottom))


        ' The larger of each pair of opposite insets is applied to both sides, so the area stays
        ' centred and inside both limits.
        remX = Math.Max(retval.Left, pageBounds.Right - retval.Right)
        remY = Math.Max(retval.Top, pageBounds.Bottom - retval.Bottom)
        retval = RectangleF.FromLTRB(remX, remY, pageBounds.Right - remX, pageBounds.Bottom - remY)

        Return retval
    End Function

    ''' <summary>
    ''' Before printing starts, margins are set to zero and OriginAtMargins is turned off, so
    ''' drawing coordinates start at the printable area's corner rather than at the margins.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrintDocument1.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
        PrintDocument1.OriginAtMargins = False
    End Sub

End Class

End Namespace
