' Sets up and localizes the two voucher grids: the voucher list (gvVoucher) and its detail lines
' (gvVoucherDetail). Setup_VoucherGrid and Setup_VoucherDetailGrid fill lookup tables from the
' business-layer objects, bind them to combo columns and add the columns in a fixed order.
' Setup_VoucherDetailGrid then calls Setup_SalesTax, which shows only the tax columns the company
' has switched on. ChangeLanguage and the CellFormatting handler refer to columns by index, so
' they rely on that column order being in place first. add_Combo reuses the payee table loaded by
' the voucher grid setup.
Imports System.Text.RegularExpressions
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Imports BL
Imports DL
Namespace ValmeRex
Partial Public Class frmVoucherEdit
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Stores the language, then reapplies the form's resources for that culture; "$this" localizes
    ''' the control itself and each child uses its own Name as the resource key.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        SubMain.Language = lang
        Dim cultureInfo As New Globalization.CultureInfo(lang)
        ' resources
        Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType())
        resources.ApplyResources(Me, "$this", cultureInfo)
        ' Children of top-level panels and picture boxes are localized one level down; p1, p2 and
        ' p3 are handled separately below because their children are not reached by this loop.
        For Each root As Control In Me.Controls
            If TypeOf root Is Panel Or TypeOf root Is RadPanel Or TypeOf root Is PictureBox Then
                For Each c As Control In root.Controls
                    resources.ApplyResources(c, c.Name, cultureInfo)
                Next
            End If
            resources.ApplyResources(root, root.Name, cultureInfo)
        Next

        For Each c As Control In Me.p1.Controls
            resources.ApplyResources(c, c.Name, cultureInfo)
        Next
        For Each c As Control In Me.p2.Controls
            resources.ApplyResources(c, c.Name, cultureInfo)
        Next
        For Each c As Control In Me.p3.Controls
            resources.ApplyResources(c, c.Name, cultureInfo)
        Next

        ' Grid header text is chosen by App_Language, not by the lang argument. Indices follow the
        ' order in which the setup methods add columns: voucher 2..8 is VoucherNo through Status,
        ' and detail column 7 is colAmountTax. If no language matches, the headers are left as
        ' they are.
        If SubMain.App_Language = "zh-CHS" Then
            Me.gvVoucher.Columns(2).HeaderText = My.Resources.rsChinese.colVoucherNo
            Me.gvVoucher.Columns(3).HeaderText = My.Resources.rsChinese.colPayee
            Me.gvVoucher.Columns(4).HeaderText = My.Resources.rsChinese.colAccountNo
            Me.gvVoucher.Columns(5).HeaderText = My.Resources.rsChinese.colWithdwlType
            Me.gvVoucher.Columns(6).HeaderText = My.Resources.rsChinese.colIssuedDate
            Me.gvVoucher.Columns(7).HeaderText = My.Resources.rsChinese.colAmount
            Me.gvVoucher.Columns(8).HeaderText = My.Resources.rsChinese.colStatus

            Me.gvVoucherDetail.Columns(0).HeaderText = My.Resources.rsChinese.colDescription
            Me.gvVoucherDetail.Columns(1).HeaderText = My.Resources.rsChinese.colACCat
            Me.gvVoucherDetail.Columns(2).HeaderText = My.Resources.rsChinese.colACCode
            Me.gvVoucherDetail.Columns(3).HeaderText = My.Resources.rsChinese.colAmount
            Me.gvVoucherDetail.Columns(7).HeaderText = My.Resources.rsChinese.AmountTax

        ElseIf SubMain.App_Language = "fr-FR" Then
            Me.gvVoucher.Columns(2).HeaderText = My.Resources.rsFrench.colVoucherNo
            Me.gvVoucher.Columns(3).HeaderText = My.Resources.rsFrench.colPayee
            Me.gvVoucher.Columns(4).HeaderText = My.Resources.rsFrench.colAccountNo
            Me.gvVoucher.Columns(5).HeaderText = My.Resources.rsFrench.colWithdwlType
            Me.gvVoucher.Columns(6).HeaderText = My.Resources.rsFrench.colIssuedDate
            Me.gvVoucher.Columns(7).HeaderText = My.Resources.rsFrench.colAmount
            Me.gvVoucher.Columns(8).HeaderText = My.Resources.rsFrench.colStatus

            Me.gvVoucherDetail.Columns(0).HeaderText = My.Resources.rsFrench.colDescription
            Me.gvVoucherDetail.Columns(1).HeaderText = My.Resources.rsFrench.colACCat
            Me.gvVoucherDetail.Columns(2).HeaderText = My.Resources.rsFrench.colACCode
            Me.gvVoucherDetail.Columns(3).HeaderText = My.Resources.rsFrench.colAmount
            Me.gvVoucherDetail.Columns(7).HeaderText = My.Resources.rsFrench.AmountTax


        ElseIf SubMain.App_Language = "en-US" Then
            Me.gvVoucher.Columns(2).HeaderText = "Voucher No."
            Me.gvVoucher.Columns(3).HeaderText = "Payee"
            Me.gvVoucher.Columns(4).HeaderText = "Account Number"
            Me.gvVoucher.Columns(5).HeaderText = "Withdrawal Type"
            Me.gvVoucher.Columns(6).HeaderText = "Issued Date"
            Me.gvVoucher.Columns(7).HeaderText = "Amount"
            Me.gvVoucher.Columns(8).HeaderText = "Status"

            Me.gvVoucherDetail.Columns(0).HeaderText = My.Resources.rsEnglish.colDescription
            Me.gvVoucherDetail.Columns(1).HeaderText = My.Resources.rsEnglish.colACCat
            Me.gvVoucherDetail.Columns(2).HeaderText = My.Resources.rsEnglish.colACCode
            Me.gvVoucherDetail.Columns(3).HeaderText = My.Resources.rsEnglish.colAmount
            Me.gvVoucherDetail.Columns(7).HeaderText = My.Resources.rsEnglish.AmountTax
        End If
    End Sub

    ''' <summary>
    ''' Fixes widths and the date format, binds lookup tables to the combo columns, then adds
    ''' columns in the order that the index-based code elsewhere depends on. Index 0 is colSelect, 7
    ''' is colAmount and 9 is the hidden colIssuedID.
    ''' </summary>
    Private Sub Setup_VoucherGrid()
        ' For example, an issue date of 5 March 2024 displays as 05-Mar-24.
        colIssuedDate.FormatString = "{0:dd-MMM-yy}"
        colVoucherNo.Width = 80
        colPayee.Width = 200
        colAccount.Width = 200
        colWithdwlType.Width = 100
        colIssuedDate.Width = 120
        colAmount.Width = 80
        colStatus.Width = 80

        dtPayee.Clear()
        ' dtPayee stays loaded after setup, and add_Combo builds the payee filter list from it.
        dtPayee = oBLPayee.Payee_SelectByCompID(SubMain.CompID)
        colPayee.DataSource = dtPayee
        colPayee.DisplayMember = "Name"
        colPayee.ValueMember = "ID"

        dtAccount.Clear()
        ' A CompID of 0 loads every active account instead of one company's accounts.
        If SubMain.CompID = 0 Then '(super user)
            dtAccount = oBLAccount.SelectActive
        Else
            dtAccount = oBLAccount.SelectByCompID(SubMain.CompID)
        End If
        ' Builds a display table where column 0 holds "BankCode-AccountNumber" and column 1 holds
        ' the AccountID. For example, bank BNK and account 1234 appear as "BNK-1234" while the
        ' stored value stays the ID.
        Dim x As Integer
        For x = 0 To dtAccount.Rows.Count - 1
            dr = dtTempAcct.NewRow
            dr(0) = dtAccount.Rows(x).Item("BankCode") & "-" & dtAccount.Rows(x).Item("AccountNumber").ToString 'combine for temp
            dr(1) = dtAccount.Rows(x).Item("AccountID")
            dtTempAcct.Rows.Add(dr)
        Next
        colAccount.DataSource = dtTempAcct
        colAccount.DisplayMember = "AccountNumber" 'for display only 
        colAccount.ValueMember = "AccountID"

        dtWithdwlType.Clear()
        dtWithdwlType = oBLWithdwlType.SelectAll
        colWithdwlType.DataSource = dtWithdwlType
        colWithdwlType.DisplayMember = "WithdrawalName"
        colWithdwlType.ValueMember = "WithdrawalTypeID"

        ' The issued ID is carried but hidden. Status, voucher number and amount cannot be edited
        ' in the grid.
        colIssuedID.IsVisible = False
        colStatus.ReadOnly = True
        colVoucherNo.ReadOnly = True
        colAmount.ReadOnly = True

        gvVoucher.Columns.Add(colSelect)
        gvVoucher.Columns.Add(colChkNO)
        gvVoucher.Columns.Add(colVoucherNo)
        gvVoucher.Columns.Add(colPayee)
        gvVoucher.Columns.Add(colAccount)
        gvVoucher.Columns.Add(colWithdwlType)
        gvVoucher.Columns.Add(colIssuedDate)
        gvVoucher.Columns.Add(colAmount)
        gvVoucher.Columns.Add(colStatus)
        gvVoucher.Columns.Add(colIssuedID)
    End Sub

    ''' <summary>
    ''' Reads the company's voucher setup from the first row only. Item(1) is a master switch, and
    ''' each ActiveN flag then reveals colTaxN with its SaleTextN as the header. With no row, or
    ''' with the switch off, the tax columns keep the hidden state set by Setup_VoucherDetailGrid.
    ''' The flags are converted with CBool from their string form.
    ''' </summary>
    Private Sub Setup_SalesTax()
        dtVoucherSetup.Clear()
        dtVoucherSetup = oBLVoucherSetup.SelectAll(SubMain.CompID)
        If dtVoucherSetup.Rows.Count > 0 Then
            If CBool(dtVoucherSetup.Rows(0).Item(1).ToString()) Then
                If CBool(dtVoucherSetup.Rows(0).Item("Active1").ToString()) Then
                    colTax1.HeaderText = dtVoucherSetup.Rows(0).Item("SaleText1").ToString()
                    colTax1.IsVisible = True
                End If
                If CBool(dtVoucherSetup.Rows(0).Item("Active2").ToString()) Then
                    colTax2.HeaderText = dtVoucherSetup.Rows(0).Item("SaleText2").ToString()
                    colTax2.IsVisible = True
                End If
                If CBool(dtVoucherSetup.Rows(0).Item("Active3").ToString()) Then
                    colTax3.HeaderText = dtVoucherSetup.Rows(0).Item("SaleText3").ToString()
                    colTax3.IsVisible = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Binds category and code lookups, hides all tax and tax-rate columns, adds columns in index
    ''' order (Description 0 to AmountTax 7, then the rates 8 to 10), and attaches a bottom summary
    ''' row. It then lets Setup_SalesTax reveal whichever taxes are active.
    ''' </summary>
    Private Sub Setup_VoucherDetailGrid()
        colDescription.Width = 150
        colACCat.Width = 100
        colACCode.Width = 100
        colDetailAmount.Width = 100
        colAmountTax.Width = 100
        colTax1.Width = 60
        colTax2.Width = 60
        colTax3.Width = 60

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

        ' Hidden here so that only the taxes enabled in Setup_SalesTax become visible. The rate
        ' columns are never shown by this code.
        colTax1.IsVisible = False
        colTax2.IsVisible = False
        colTax3.IsVisible = False
        colTaxRate1.IsVisible = False
        colTaxRate2.IsVisible = False
        colTaxRate3.IsVisible = False
        colAmountTax.ReadOnly = True

        colDetailAmount.TextAlignment = ContentAlignment.MiddleCenter
        colAmountTax.TextAlignment = ContentAlignment.MiddleCenter

        gvVoucherDetail.Columns.Add(colDescription)
        gvVoucherDetail.Columns.Add(colACCat)
        gvVoucherDetail.Columns.Add(colACCode)
        gvVoucherDetail.Columns.Add(colDetailAmount)
        gvVoucherDetail.Columns.Add(colTax1)
        gvVoucherDetail.Columns.Add(colTax2)
        gvVoucherDetail.Columns.Add(colTax3)
        gvVoucherDetail.Columns.Add(colAmountTax)
        gvVoucherDetail.Columns.Add(colTaxRate1)
        gvVoucherDetail.Columns.Add(colTaxRate2)
        gvVoucherDetail.Columns.Add(colTaxRate3)

        'Add Normal Column
        summaryAmount.Name = "Amount"
        summaryAmount.Aggregate = GridAggregateFunction.Sum
        summaryTaxAmount.Name = "Include Tax Amount"
        summaryTaxAmount.Aggregate = GridAggregateFunction.Sum
        summaryRowItem = New GridViewSummaryRowItem({summaryAmount, summaryTaxAmount})
        gvVoucherDetail.SummaryRowsBottom.Add(summaryRowItem)

        ' Must run after the columns are added and hidden above, otherwise its visibility changes
        ' would be overwritten.
        Setup_SalesTax()
    End Sub

    ''' <summary>
    ''' Fills the payee filter with an "All Payee" entry at index 0, then one entry per dtPayee row,
    ''' so combo index i+1 matches payee row i. Call it after Setup_VoucherGrid has loaded dtPayee.
    ''' </summary>
    Private Sub add_Combo()
        Try
            ddlPayee.Items.Clear()
            ddlPayee.Items.Add(" ----- All Payee ----- ")
            For i As Integer = 0 To dtPayee.Rows.Count - 1
                ddlPayee.Items.Add(dtPayee.Rows(i)("Name"))
            Next
            ddlPayee.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs for every formatted cell, but it normalizes cell 7 (Amount) of the current row rather
    ''' than the cell being formatted.
    ''' </summary>
    Private Sub gvVoucher_CellFormatting(ByVal sender As Object, ByVal e As CellFormattingEventArgs) Handles gvVoucher.CellFormatting
        If gvVoucher.RowCount <= 0 Then Exit Sub
        Try
            If gvVoucher.CurrentRow.Cells(7).Value IsNot Nothing Then
                ' Non-numeric amounts are blanked. Numeric ones go through the regex replace, are
                ' blanked if a "$" remains, and otherwise are rewritten with two decimals.
                If Not IsNumeric(gvVoucher.CurrentRow.Cells(7).Value) Then
                    gvVoucher.CurrentRow.Cells(7).Value = ""
                Else
                    Dim reg As Regex = New Regex("$[^\w\.\,!""%^&*\(\)-_+=::@']")
                    Dim newString As String = reg.Replace(gvVoucher.CurrentRow.Cells(7).Value.ToString(), " ")
                    If newString.Contains("$") Then
                        gvVoucher.CurrentRow.Cells(7).Value = ""
                    Else
                        ' "##0.00" keeps at least one integer digit and exactly two decimals: 12.5
                        ' becomes "12.50" and 0.5 becomes "0.50".
                        gvVoucher.CurrentRow.Cells(7).Value = Convert.ToDecimal(newString).ToString("##0.00") 'Check is double 
                    End If
                End If
            End If
            ' Right-aligns cells in the column named "Amount"; other columns keep their own
            ' alignment.
            If e.CellElement.ColumnInfo.Name = "Amount" Then
                e.CellElement.TextAlignment = ContentAlignment.MiddleRight
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
End Namespace
