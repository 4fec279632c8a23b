' Fills a cheque-printing user control that also carries a voucher of expense lines. It pulls
' company, account, payee, cheque-book, category, code and voucher-setup data from the BL classes
' into DataTables. These are bound to dropdowns and to the Telerik grid gvVoucher, and the
' printable labels on pLayout are sized and styled from the rows of dtAlignmentDetail.
' GetAccountInfo must run before anything that reads AccountID. setup_cheque records star and
' capital-letter flags and page offsets in fields, and Check_VoucherNo works out the next voucher
' and receipt numbers.
Imports BL

Imports System.Globalization
Imports Telerik.WinControls.UI
Namespace GUI
Partial Public Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Grid columns that setup_voucher binds and adds to gvVoucher. The category and code combo
    ''' columns get their lists from dtACCat and dtACCode.
    ''' </summary>
    Dim colDescription As GridViewTextBoxColumn
    Dim colACCat As GridViewComboBoxColumn
    Dim colACCode As GridViewComboBoxColumn

    Dim colAmount As GridViewTextBoxColumn

    ''' <summary>
    ''' The tax check-box columns are shown only when the voucher setup row marks the matching
    ''' ActiveN as true. The TaxRate columns are added but stay hidden.
    ''' </summary>
    Dim Tax1 As GridViewCheckBoxColumn
    Dim Tax2 As GridViewCheckBoxColumn
    Dim Tax3 As GridViewCheckBoxColumn
    Dim TaxRate1 As GridViewTextBoxColumn
    Dim TaxRate2 As GridViewTextBoxColumn
    Dim TaxRate3 As GridViewTextBoxColumn
    Dim AmountTax As GridViewTextBoxColumn

    ''' <summary>
    ''' A single bottom summary row in gvVoucher that holds two Sum items, built in setup_voucher.
    ''' </summary>
    Dim summaryRowItem As GridViewSummaryRowItem
    Dim summaryAmount As GridViewSummaryItem
    Dim summaryTaxAmount As GridViewSummaryItem

    Private oBLPayee As clsCustomer_Payee
    Private oBLCompany As clsCompany
    Private oBLAccount As clsAccount
    Private oBLIssuedCheque As clsIssuedChq_Voucher
    Private oBLVoucher As clsVoucherSetup
    Private oBLACCat As clsACCategory
    Private oBLACCode As clsACCode
    Private oBLChqBook As clsChequeBook

    ''' <summary>
    ''' Each table is replaced by the result of a BL call. The Clear before each reassignment
    ''' empties the previous table's rows.
    ''' </summary>
    Private dtAlignmentDetail, dtPayee, dtCompany, dtAccount, dtIssuedCheque As DataTable
    Private dtVoucherSetup, dtACCat, dtACCode, dttempCode, dtChqBook As DataTable

    ''' <summary>
    ''' BankCode and AccountID are set together by GetAccountInfo. AccountID picks the cheque books
    ''' in Add_ChqBook and the currency units in get_accountinfo.
    ''' </summary>
    Private BankCode As String
    Private AccountID As Integer
    Private PageOrientation As String

    ''' <summary>
    ''' Set by setup_cheque from the alignment rows, so printing code can tell whether a label was
    ''' wrapped in *** or upper-cased.
    ''' </summary>
    Private StarPayee As Boolean
    Private StarAmountWord As Boolean
    Private starAmount As Boolean
    Private AllCapAmount As Boolean

    ''' <summary>
    ''' MainUnit and FractionUnit come from the first account row in get_accountinfo.
    ''' </summary>
    Private Amount As Double
    Private MainUnit As String
    Private FractionUnit As String

    ''' <summary>
    ''' Offsets taken from the Top and Left of the alignment row named pLayout.
    ''' </summary>
    Private pLayoutTop As Integer
    Private pLayoutLeft As Integer

    ''' <summary>
    ''' QuickAlign and UpdateDate are overwritten on every alignment row, so they keep the values of
    ''' the last row processed.
    ''' </summary>
    Private QuickAlign As String
    Private ReceiptNumber As Integer
    Private UpdateDate As Date
    ''' <summary>
    ''' The decoded background image. btnClose_Click disposes it.
    ''' </summary>
    Private setupimg As Image

#Region "ADD DESCRIPTION"
    ''' <summary>
    ''' Any failure while adding tooltips is swallowed, so the control still opens without them.
    ''' </summary>
    Private Sub add_tooltip()
        Try
            ToolTip1.SetToolTip(btnSave, "Save the existing cheque.")
            ToolTip1.SetToolTip(btnSaveNew, "Save the existing cheque and open next cheque")
            ToolTip1.SetToolTip(btnSavePrint, "Save the existing cheque and print the cheque")
            ToolTip1.SetToolTip(btnPrintNew, "Save the existing cheque, print the cheque and open the next cheque.")
            ToolTip1.SetToolTip(lblShowItem, "Click to show Voucher Item.")
        Catch ex As Exception
        End Try
    End Sub


#End Region


#Region "ADD DATA"

    ''' <summary>
    ''' Loads the cheque books for AccountID. With none, it warns and disables cheque-number entry.
    ''' With exactly one, it fetches the cheque number and shows a BICheque for that book in
    ''' SplitPanel3. With two or more, it only binds the list.
    ''' </summary>
    Private Sub Add_ChqBook()
        Try
            dtChqBook.Clear()
            dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
            ddlChequeBook.DataSource = dtChqBook
            ddlChequeBook.DisplayMember = "BookName"
            ddlChequeBook.ValueMember = "CheqBookID"

            If dtChqBook.Rows.Count = 0 Then
                MessageBox.Show("Cheque Book is finished or no Cheque Book. Please go to Bank and add Cheque Book in your Account.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                UCChequeNo.TextBox.Enabled = False
            ElseIf dtChqBook.Rows.Count = 1 Then
                get_ChqNumber()
                ' Controls are copied to an array first because removing items while enumerating
                ' the live collection would change it mid-loop. The bound Count - 1 gives exactly
                ' Count slots, and an empty panel gives an empty array.
                Dim panelCtls(FrmMainForm.SplitPanel3.Controls.Count - 1) As Control
                FrmMainForm.SplitPanel3.Controls.CopyTo(panelCtls, 0)
                For Each ctl In panelCtls
                    If ctl.Name <> "lblBI" Then
                        FrmMainForm.SplitPanel3.Controls.Remove(ctl)
                    End If
                Next
                Dim bicheque As New BICheque
                ' The first column of the single book row is passed as the book identifier.
                bicheque.get_accountinfo(AccountID, dtChqBook.Rows(0).Item(0).ToString)
                FrmMainForm.SplitPanel3.Controls.Add(bicheque)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the resources for culture lang to the control itself, to its top-level controls and
    ''' to the direct children of Panel, RadPanel and RadGroupBox containers. Deeper nesting is not
    ''' visited.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Try
            ' SubMain.Language is assigned before the culture is built. It keeps lang even if the
            ' CultureInfo constructor rejects the name and the outer Catch ends the method.
            SubMain.Language = lang
            Dim cul As CultureInfo = New CultureInfo(lang)  'en-US , jp-JP
            Dim resources As New System.ComponentModel.ComponentResourceManager(Me.[GetType]())
            resources.ApplyResources(Me, "$this", cul)

            For Each ctl As Control In Me.Controls
                If TypeOf ctl Is Panel Or TypeOf ctl Is RadPanel Or TypeOf ctl Is RadGroupBox Then
                    For Each ctlMain As Control In ctl.Controls
                        ' The inner Try lets one child fail to take its resources without stopping
                        ' the rest of the loop.
                        Try
                            resources.ApplyResources(ctlMain, ctlMain.Name, cul)
                        Catch ex As Exception
                        End Try
                    Next
                End If
                resources.ApplyResources(ctl, ctl.Name, cul)
            Next

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Must be called before the routines that read BankCode or AccountID.
    ''' </summary>
    Public Sub GetAccountInfo(ByVal bankcode As String, ByVal acctID As Integer)
        Me.BankCode = bankcode
        Me.AccountID = acctID
    End Sub

    ''' <summary>
    ''' Reads the name from the first company row. With no Try here, an empty result makes Rows(0)
    ''' throw to the caller.
    ''' </summary>
    Private Sub get_companyinfo()
        dtCompany.Clear()
        dtCompany = oBLCompany.SelectByID(SubMain.CompID)
        lblCompany.Text = dtCompany.Rows(0)("CompanyName")

    End Sub
    Private Sub add_payee()
        dtPayee.Clear()
        dtPayee = oBLPayee.Payee_SelectByCompID(SubMain.CompID)
        ddlPayee.DataSource = dtPayee
        ddlPayee.DisplayMember = "Name"
        ddlPayee.ValueMember = "ID"
        ' Setting Text after binding puts a prompt in the box instead of a payee name.
        ddlPayee.Text = "SELECT ....."

    End Sub

    ''' <summary>
    ''' Takes the currency units from the first row for AccountID. It also sets lblCompany from
    ''' SubMain.Company, so whichever of get_companyinfo or get_accountinfo runs last decides the
    ''' label.
    ''' </summary>
    Private Sub get_accountinfo()
        dtAccount.Clear()
        dtAccount = oBLAccount.SelectByAcctID(AccountID)

        MainUnit = dtAccount.Rows(0)("MainUnit")
        FractionUnit = dtAccount.Rows(0)("FractionUnit")

        lblCompany.Text = SubMain.Company

    End Sub

    ''' <summary>
    ''' Adds the columns in a fixed order: Description, category, code, Amount, Tax1 to Tax3,
    ''' AmountTax, then TaxRate1 to TaxRate3. gvVoucher_CellEditorInitialized1 reads Cells(1) as the
    ''' category, which depends on this order.
    ''' </summary>
    Private Sub setup_voucher()

        dtACCat.Clear()
        dtACCat = oBLACCat.SelectAll
        colACCat.DataSource = dtACCat
        colACCat.DisplayMember = "CatName"
        colACCat.ValueMember = "CatID"
        dtACCode.Clear()
        dtACCode = oBLACCode.SelectAll
        colACCode.DataSource = dtACCode
        colACCode.DisplayMember = "AcctCode"
        colACCode.ValueMember = "CodeID"

        gvVoucher.Columns.Add(colDescription)
        gvVoucher.Columns.Add(colACCat)
        gvVoucher.Columns.Add(colACCode)
        gvVoucher.Columns.Add(colAmount)
        gvVoucher.Columns.Add(Tax1)
        gvVoucher.Columns.Add(Tax2)
        gvVoucher.Columns.Add(Tax3)
        ' Every tax column is hidden first, then only the ones the setup activates are revealed
        ' below.
        Tax1.IsVisible = False
        Tax2.IsVisible = False
        Tax3.IsVisible = False
        TaxRate1.IsVisible = False
        TaxRate2.IsVisible = False
        TaxRate3.IsVisible = False
        dtVoucherSetup.Clear()
        dtVoucherSetup = oBLVoucher.SelectAll(SubMain.CompID)

        ' Only row 0 of the setup is read. CBool accepts "True" or "False" text and throws on
        ' anything else.
        If CBool(dtVoucherSetup.Rows(0).Item("Active1").ToString) Then
            Tax1.HeaderText = dtVoucherSetup.Rows(0).Item("SaleText1").ToString
            Tax1.IsVisible = True
        End If
        If CBool(dtVoucherSetup.Rows(0).Item("Active2").ToString) Then
            Tax2.HeaderText = dtVoucherSetup.Rows(0).Item("SaleText2").ToString
            Tax2.IsVisible = True
        End If
        If CBool(dtVoucherSetup.Rows(0).Item("Active3").ToString) Then
            Tax3.HeaderText = dtVoucherSetup.Rows(0).Item("SaleText3").ToString
            Tax3.IsVisible = True
        End If

        gvVoucher.Columns.Add(AmountTax)
        AmountTax.ReadOnly = True

        gvVoucher.Columns.Add(TaxRate1)
        gvVoucher.Columns.Add(TaxRate2)
        gvVoucher.Columns.Add(TaxRate3)


        ' Each summary item's Name selects the column it sums, so these strings must match the
        ' Name of the amount and tax-inclusive columns.
        summaryAmount.Name = "Amount"
        summaryAmount.Aggregate = GridAggregateFunction.Sum

        summaryTaxAmount.Name = "Include Tax Amount"
        summaryTaxAmount.Aggregate = GridAggregateFunction.Sum

        summaryRowItem = New GridViewSummaryRowItem(New GridViewSummaryItem() {summaryAmount, summaryTaxAmount})

        gvVoucher.SummaryRowsBottom.Add(summaryRowItem)

        ' Each call to Check_VoucherNo queries again and recomputes ReceiptNumber. When it returns
        ' 0, the voucher box keeps its current text.
        If Check_VoucherNo(SubMain.CompID) > 0 Then
            UCVoucherNo.TextBox.Text = Check_VoucherNo(SubMain.CompID)
        End If

    End Sub

#End Region

#Region "ADD DOCUMENT NO"

    ''' <summary>
    ''' Returns the next voucher number for a company, or 0 when compid is 0 or StartVoucherNo is
    ''' not positive. For example, with StartVoucherNo 100, a company with no issued cheques gets
    ''' 100, and one whose highest voucher is 57 gets 58. Whenever numbering applies, the voucher
    ''' box is disabled.
    ''' </summary>
    Private Function Check_VoucherNo(ByVal compid As Integer) As Integer

        dtCompany.Clear()
        dtIssuedCheque.Clear()
        dtCompany = oBLCompany.SelectByID(compid)

        Dim ckResult() As DataRow
        Dim VoucherLast As Integer

        If compid <> 0 Then

            If CInt(dtCompany.Rows(0).Item("StartVoucherNo")) > 0 Then

                dtIssuedCheque.Clear()
                dtIssuedCheque = oBLIssuedCheque.SelectAll
                ' A filter such as "CompID=5" tests whether the company already has any issued
                ' cheque.
                ckResult = dtIssuedCheque.Select("CompID=" & compid & "")
                If ckResult.Length > 0 Then

                    VoucherLast = oBLIssuedCheque.SelectMaxVoucherByComp(compid)
                    ' A maximum of 0 is treated as no earlier voucher, so numbering restarts at
                    ' StartVoucherNo.
                    If VoucherLast = 0 Then
                        VoucherLast = CInt(dtCompany.Rows(0).Item("StartVoucherNo"))
                    Else
                        VoucherLast = VoucherLast + 1
                    End If
                    UCVoucherNo.TextBox.Enabled = False
                Else
                    VoucherLast = CInt(dtCompany.Rows(0).Item("StartVoucherNo"))
                    UCVoucherNo.TextBox.Enabled = False
                End If

                ' The receipt number runs per company and calendar year. If 12 receipts exist this
                ' year the next is 13, and a first receipt of the year takes StartVoucherNo.
                ReceiptNumber = oBLIssuedCheque.GetReceiptNoByCompYear(Now.Year, compid)
                If ReceiptNumber = 0 Then
                    ReceiptNumber = CInt(dtCompany.Rows(0).Item("StartVoucherNo"))
                Else
                    ReceiptNumber = ReceiptNumber + 1
                End If
            End If

        End If

        Return VoucherLast

    End Function

#End Region

#Region "SETUP CHEQUE and VOUCHER POSITION"
    ''' <summary>
    ''' For each alignment row, the pLayout control whose Name equals column 1 gets its bounds,
    ''' font, stars and capitals from that row. The row named pLayout sizes the panel and loads its
    ''' background. One Try covers the whole loop, so an error stops the remaining rows.
    ''' </summary>
    Private Sub setup_cheque()
        Try
            Dim starcom As Boolean = False

            Dim i As Integer
            For i = 0 To dtAlignmentDetail.Rows.Count - 1

                QuickAlign = dtAlignmentDetail.Rows(i).Item("QuickAlign").ToString
                UpdateDate = dtAlignmentDetail.Rows(i).Item("DateUpdated").ToString
                starcom = False
                For Each ctl As Control In pLayout.Controls
                    If ctl.Name = dtAlignmentDetail.Rows(i)(1) Then
                        ctl.Left = dtAlignmentDetail.Rows(i).Item("Left")
                        ctl.Top = dtAlignmentDetail.Rows(i).Item("Top")
                        ctl.Width = dtAlignmentDetail.Rows(i).Item("Width")
                        ctl.Height = dtAlignmentDetail.Rows(i).Item("Height")
                        ' The Bold, Star and AllCap cells are compared to True through late
                        ' binding on the cell value.
                        If dtAlignmentDetail.Rows(i).Item("Bold") = True Then
                            ctl.Font = New Font(dtAlignmentDetail.Rows(i).Item("FontName").ToString, dtAlignmentDetail.Rows(i).Item("FontSize"), FontStyle.Bold)
                        Else
                            ctl.Font = New Font(dtAlignmentDetail.Rows(i).Item("FontName").ToString, dtAlignmentDetail.Rows(i).Item("FontSize"))
                        End If

                        If dtAlignmentDetail.Rows(i).Item("Star") = True Then

                            If ctl.Name = "lblRecipient" Then
                                StarPayee = True
                                ' The stars wrap whatever text the label holds at this moment.
                                lblRecipient.Text = "***" + lblRecipient.Text + "***"

                            ElseIf ctl.Name = "lblAmount" Then
                                starAmount = True
                                lblAmount.Text = "***" + lblAmount.Text + "***"

                            ElseIf ctl.Name = "lblAmountWord1" Then
                                ' lblAmountWord2 has no star setting of its own and follows the
                                ' lblAmountWord1 row.
                                StarAmountWord = True
                                lblAmountWord1.Text = "***" + lblAmountWord1.Text + "***"
                                lblAmountWord2.Text = "***" + lblAmountWord2.Text + "***"
                            End If

                        Else

                            If ctl.Name = "lblRecipient" Then
                                StarPayee = False
                            ElseIf ctl.Name = "lblAmount" Then
                                starAmount = False
                            ElseIf ctl.Name = "lblAmountWord1" Then
                                StarAmountWord = False

                            End If

                        End If

                        ' AllCap is read only from the lblAmountWord1 row and is applied to both
                        ' amount-word lines.
                        If ctl.Name = "lblAmountWord1" Then
                            If dtAlignmentDetail.Rows(i).Item("AllCap") = True Then
                                AllCapAmount = True
                                lblAmountWord1.Text = lblAmountWord1.Text.ToUpper()
                                lblAmountWord2.Text = lblAmountWord2.Text.ToUpper()
                            Else
                                AllCapAmount = False
                            End If
                        End If
                    End If
                Next

                ' The panel's own row sets the printable area, the background and the page
                ' settings.
                If dtAlignmentDetail.Rows(i).Item(1).ToString = "pLayout" Then
                    pLayout.Width = dtAlignmentDetail.Rows(i).Item("Width")
                    pLayout.Height = dtAlignmentDetail.Rows(i).Item("Height")

                    If dtAlignmentDetail.Rows(i).Item("BgImage").ToString <> "" Then
                        Try

                            ' The file under Cheque\ChequeLogo holds Base64 text, which is decoded
                            ' into the image bytes.
                            Dim impath As String = dtAlignmentDetail.Rows(i).Item("BgImage").ToString()
                            Dim fullName As String = Application.StartupPath() + "\Cheque\ChequeLogo\" + impath
                            Dim sr As New System.IO.StreamReader(fullName)

                            Dim rstr As String = sr.ReadToEnd()
                            sr.Close()
                            Dim rdata As String = ""

                            Dim bytes As Byte() = Convert.FromBase64String(rstr)
                            setupimg = Image.FromStream(New System.IO.MemoryStream(bytes))


                            Dim bp As New Bitmap(setupimg)
                            Dim crop As New Rectangle(0, 0, Math.Min(500, bp.Width), Math.Min(60, bp.Height))
                            Dim area As Bitmap = bp.Clone(crop, bp.PixelFormat)
                            area.Dispose()
                            bp.Dispose()
                            pLayout.BackgroundImage = setupimg

                            ' With no layout the image is drawn once, at its own size, from the
                            ' panel's top-left corner.
                            pLayout.BackgroundImageLayout = ImageLayout.None
                            sr.Close()

                        Catch ex As Exception
                            ' Any failure to read or decode the file leaves the panel with no
                            ' background.
                            pLayout.BackgroundImage = Nothing
                        End Try

                    Else
                        pLayout.BackgroundImage = Nothing
                    End If

                    pLayout.BackgroundImageLayout = ImageLayout.None

                    ' Kept as the page offsets and orientation for the pLayout row.
                    pLayoutTop = dtAlignmentDetail.Rows(i).Item("Top")
                    pLayoutLeft = dtAlignmentDetail.Rows(i).Item("Left")
                    PageOrientation = dtAlignmentDetail.Rows(i).Item("Orientation")
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Removes the control from SplitPanel2. Unlike btnClose_Click, it does not dispose setupimg.
    ''' </summary>
    Public Sub ButtonClose()
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub


    ''' <summary>
    ''' The background is cleared before the image is disposed, so the panel does not paint a
    ''' disposed image. The Try covers the case where setupimg was never loaded.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            pLayout.BackgroundImage = Nothing
            setupimg.Dispose()
        Catch ex As Exception
        End Try

        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub


    ''' <summary>
    ''' Database mode shows the payee list. Leaving it only hides the list, and
    ''' rdoNew_ToggleStateChanged handles txtPayee.
    ''' </summary>
    Private Sub rdoDatabase_ToggleStateChanged_1(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDatabase.ToggleStateChanged

        If rdoDatabase.IsChecked = True Then
            ddlPayee.Visible = True
            txtPayee.Visible = False

        Else
            ddlPayee.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' New mode shows an empty free-text payee box in place of the list.
    ''' </summary>
    Private Sub rdoNew_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoNew.ToggleStateChanged
        If rdoNew.IsChecked = True Then
            txtPayee.Visible = True
            txtPayee.Text = ""
            ddlPayee.Visible = False
        Else
            txtPayee.Visible = False
        End If
    End Sub

    Private Sub rdoCross_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoCross.ToggleStateChanged
        Try
            If rdoCross.IsChecked = True Then
                lblACPay.Visible = True
                lblLine.Visible = True

            Else
                lblACPay.Visible = False
                lblLine.Visible = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Bearer hides the A/C Payee text and its line and offers chkLine unchecked. Leaving Bearer
    ''' restores them and hides chkLine.
    ''' </summary>
    Private Sub rdoBearer_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoBearer.ToggleStateChanged
        Try
            If rdoBearer.IsChecked = True Then
                lblACPay.Visible = False
                lblLine.Visible = False
                chkLine.Visible = True
                chkLine.Checked = False
            Else
                lblACPay.Visible = True
                lblLine.Visible = True
                chkLine.Visible = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' When the A/C Code editor opens, its list is narrowed to the codes of the row's category in
    ''' Cells(1), then the current value is reselected. A category that does not parse as an integer
    ''' throws into the Catch, and the editor keeps its full list.
    ''' </summary>
    Private Sub gvVoucher_CellEditorInitialized1(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvVoucher.CellEditorInitialized
        Try
            If e.Column.HeaderText = "A/C Code" Then
                If Not gvVoucher.CurrentRow.Cells(1).Value = Nothing Then
                    Dim editor As RadDropDownListEditor = DirectCast(gvVoucher.ActiveEditor, RadDropDownListEditor)
                    Dim element As RadDropDownListEditorElement = DirectCast(editor.EditorElement, RadDropDownListEditorElement)
                    If Integer.Parse((gvVoucher.CurrentRow.Cells(1).Value).ToString) >= 0 Then

                        dttempCode.Clear()
                        dttempCode = oBLACCode.SelectbyACCatID(gvVoucher.CurrentRow.Cells(1).Value)

                        element.DataSource = dttempCode
                    End If
                    element.SelectedValue = gvVoucher.CurrentCell.Value
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub gvVoucher_CellValidating1(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.CellValidatingEventArgs) Handles gvVoucher.CellValidating
    End Sub
End Class
End Namespace
