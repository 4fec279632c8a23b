' Runs a bank reconciliation screen. The user picks one company bank account and a date range, and
' Generate loads withdrawals (issued cheques and vouchers) and deposits from the business layer
' into two Telerik grids. The user then ticks Status and sets Recon Dates, and Update writes each
' row's status and date back. The grids are filled and read by column position, so the column
' order built in Load must match the indexes used by the fill, update and language code, and the
' grid column names must match the names mapped to query columns. Load must run before Generate,
' because it builds the account list and the columns.
Imports BL
Imports Modal
Imports Telerik.WinControls
Imports Telerik.WinControls.UI.Localization
Imports Telerik.WinControls.UI
Imports System.Globalization
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Namespace ValmeRex
Public Class frmBankRecon

    ''' <summary>
    ''' Business-layer objects that run the withdrawal, deposit and account queries and updates for
    ''' the whole lifetime of the form.
    ''' </summary>
    Dim oBLWithdrawal As New clsIssuedChq_Voucher
    Dim oBLDeposit As New BL.clsDepositDetail
    Dim oBLAccount As New BL.clsAccount

    ''' <summary>
    ''' Single carrier objects reused for every row in btnUpdate_Click: each row overwrites their
    ''' fields before being passed to the business layer.
    ''' </summary>
    Dim oWithdrawal As New clsIssuedChq_Vou
    Dim oDeposit As New Modal.clsDepositDetail

    Dim dtAccount As New DataTable
    Dim dttempAccount As New DataTable
    Dim dtWithdwlRecon As New DataTable
    Dim dtDepositRecon As New DataTable
    ''' <summary>
    ''' Scratch row shared by the account-list loop in Load and by create_status; it holds only the
    ''' row currently being built.
    ''' </summary>
    Dim dr As DataRow

    ''' <summary>
    ''' Column names double as keys: Generate maps them to SQL column names for ORDER BY, and cells
    ''' are read by name as well as by index. Renaming a column here breaks both.
    ''' </summary>
    Dim colwdlChqNo As GridViewTextBoxColumn = New GridViewTextBoxColumn("ChequeNo.")
    Dim colwdlVouNo As GridViewTextBoxColumn = New GridViewTextBoxColumn("VoucherNo.")
    Dim colwdlDate As GridViewTextBoxColumn = New GridViewTextBoxColumn("Date")
    Dim colwdlPayee As GridViewTextBoxColumn = New GridViewTextBoxColumn("Payee Name")
    Dim colwdlAmount As GridViewTextBoxColumn = New GridViewTextBoxColumn("Amount")
    Dim colwdlReconDate As GridViewDateTimeColumn = New GridViewDateTimeColumn("Recon Date")
    Dim colwdlStatus As GridViewCheckBoxColumn = New GridViewCheckBoxColumn("Status")
    Dim colwdlID As GridViewTextBoxColumn = New GridViewTextBoxColumn("ID")

    Dim coldeptDate As GridViewTextBoxColumn = New GridViewTextBoxColumn("Date")
    Dim coldeptCustomer As GridViewTextBoxColumn = New GridViewTextBoxColumn("Customer Name")
    Dim coldeptAmount As GridViewTextBoxColumn = New GridViewTextBoxColumn("Amount")
    Dim coldeptReconDate As GridViewDateTimeColumn = New GridViewDateTimeColumn("Recon Date")
    Dim coldeptStatus As GridViewCheckBoxColumn = New GridViewCheckBoxColumn("Status")
    Dim coldeptID As GridViewTextBoxColumn = New GridViewTextBoxColumn("ID")

    ''' <summary>
    ''' Captured once from the thread culture when the form is created. ChangeLanguage builds its
    ''' own CultureInfo and leaves this unchanged, so Update's short date pattern follows the system
    ''' culture.
    ''' </summary>
    Dim date_info As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat
    ''' <summary>
    ''' Layout files live under the application folder; btnSaveLayout_Click writes them and Load
    ''' reads them back only if they exist.
    ''' </summary>
    Dim sWithdwl As String = Application.StartupPath & "\GridLayout\ReconWithdwl.xml"
    Dim sDeposit As String = Application.StartupPath & "\GridLayout\ReconDeposit.xml"

    Dim dtStatus As New DataTable
    ''' <summary>
    ''' Holds the withdrawal WHERE fragment chosen in Generate from the two checkboxes.
    ''' </summary>
    Dim strSQL As String

    Sub frmBankRecon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The range defaults to today, so a first Generate shows only today's items.
            dtpFrom.Value = DateTime.Now
            dtpTo.Value = DateTime.Now
            dtpReconDate.Value = DateTime.Now

            'BANK ACCount
            dtAccount.Clear()
            dttempAccount.Clear()
            ' Accounts are limited to the current company; the combo shows the text
            ' "BankCode-AccountNumber" and returns AccountID as its value, e.g. code ABC and
            ' number 123 appear as "ABC-123".
            dtAccount = oBLAccount.SelectByCompID(CompID)
            ' The temp table's columns must exist before the loop fills dr(0) and dr(1) by
            ' position.
            Call Create_tempAccount()

            Call create_status()

            dtpReconDate.Value = DateTime.Today.Date

            For i = 0 To dtAccount.Rows.Count - 1
                dr = dttempAccount.NewRow
                dr(0) = dtAccount.Rows(i).Item("BankCode") & "-" & dtAccount.Rows(i).Item("AccountNumber")
                dr(1) = dtAccount.Rows(i).Item("AccountID")
                dttempAccount.Rows.Add(dr)
            Next
            ddlAccount.DataSource = dttempAccount
            ddlAccount.DisplayMember = "BankAccount"
            ddlAccount.ValueMember = "AccountID"
            ' Selecting the first account gives Generate a SelectedValue without any user action.
            ddlAccount.SelectedIndex = 0
            ' The grids hold this screen's own columns (the fill loops index them); a saved layout
            ' then sets their headers, widths and order.
            If gvWithdrawal.Columns.Count = 0 Then gvWithdrawal.Columns.AddRange(colwdlChqNo, colwdlVouNo, colwdlDate, colwdlPayee, colwdlAmount, colwdlReconDate, colwdlStatus, colwdlID)
            If gvDeposit.Columns.Count = 0 Then gvDeposit.Columns.AddRange(coldeptDate, coldeptCustomer, coldeptAmount, coldeptReconDate, coldeptStatus, coldeptID)
            If System.IO.File.Exists(sDeposit) Then gvDeposit.LoadLayout(sDeposit)
            If System.IO.File.Exists(sWithdwl) Then gvWithdrawal.LoadLayout(sWithdwl)

            ' Only Recon Date and Status stay editable; they are the two values Update sends back.
            ' ID columns are hidden, but the fill and update code still uses them to find the
            ' database row.
            colwdlChqNo.ReadOnly = True
            colwdlVouNo.ReadOnly = True
            colwdlDate.ReadOnly = True
            colwdlPayee.ReadOnly = True
            colwdlAmount.ReadOnly = True
            colwdlID.IsVisible = False

            coldeptDate.ReadOnly = True
            coldeptCustomer.ReadOnly = True
            coldeptAmount.ReadOnly = True
            coldeptID.IsVisible = False

            ' Runs after the columns exist, because it relabels them by index.
            ChangeLanguage(App_Language)
            ' The withdrawal panel takes a share of the main form's width, e.g. 1800 px / 1.8 =
            ' 1000 px.
            pnlWithDraw.Width = FrmMainForm.Width / 1.8
            ' Re-parenting the header labels onto the picture box lets them sit over the banner
            ' image; Left and Top are then relative to the picture box.
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1
            lblHeader1.Left = 100
            lblHeader1.Top = 15
            lblHearder2.Left = 100
            lblHearder2.Top = 33

            ' Generate, Save Layout and Update share the hover handlers, which swap in a
            ' background image and a hand cursor.
            AddHandler btnGenerate.MouseMove, AddressOf Label_Over
            AddHandler btnGenerate.MouseLeave, AddressOf Label_Leave
            AddHandler btnSaveLayout.MouseMove, AddressOf Label_Over
            AddHandler btnSaveLayout.MouseLeave, AddressOf Label_Leave
            AddHandler btnUpdate.MouseMove, AddressOf Label_Over
            AddHandler btnUpdate.MouseLeave, AddressOf Label_Leave
            gvWithdrawal.AutoGenerateColumns = False


        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Builds a two-row lookup, ID 0 = CLEAR and ID 1 = NOT CLEAR. Columns and rows are cleared
    ''' first, so calling it again rebuilds the table instead of appending.
    ''' </summary>
    Private Sub create_status()
        dtStatus.Columns.Clear()
        dtStatus.Rows.Clear()
        dtStatus.Columns.Add("ID")
        dtStatus.Columns.Add("StatusName")

        dr = dtStatus.NewRow
        dr(0) = 0
        dr(1) = "CLEAR"
        dtStatus.Rows.Add(dr)

        dr = dtStatus.NewRow
        dr(0) = 1
        dr(1) = "NOT CLEAR"
        dtStatus.Rows.Add(dr)

    End Sub

    ''' <summary>
    ''' Stores the language in the shared Language value, then applies the form's localized
    ''' resources to the form, each top-level control, and one level of children inside Panel,
    ''' RadPanel and PictureBox containers. Deeper nested controls are not reached. Grid headers
    ''' come from separate resource sets because the grid columns are created in code, not by the
    ''' designer.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim currentCulture As CultureInfo = New CultureInfo(lang)
        Dim resources As ComponentResourceManager = New ComponentResourceManager(Me.GetType)
        resources.ApplyResources(Me, "$this", currentCulture)
        For Each ctrl As Control In Me.Controls

            If TypeOf ctrl Is Panel Or TypeOf ctrl Is RadPanel Or TypeOf ctrl Is PictureBox Then
                For Each c As Control In ctrl.Controls
                    resources.ApplyResources(c, c.Name, currentCulture)
                Next
            End If
            resources.ApplyResources(ctrl, ctrl.Name, currentCulture)
        Next

        ' Only Chinese, French and English get new headers; any other language keeps the headers
        ' from the column names or the saved layout. The hidden ID columns (7 and 5) are never
        ' relabelled.
        If App_Language = "zh-CHS" Then
            gvWithdrawal.Columns(0).HeaderText = My.Resources.rsChinese.colChqNo
            gvWithdrawal.Columns(1).HeaderText = My.Resources.rsChinese.colVoucherNo
            gvWithdrawal.Columns(2).HeaderText = My.Resources.rsChinese.colDate
            gvWithdrawal.Columns(3).HeaderText = My.Resources.rsChinese.colPayee
            gvWithdrawal.Columns(4).HeaderText = My.Resources.rsChinese.colAmount
            gvWithdrawal.Columns(5).HeaderText = My.Resources.rsChinese.colReconDate
            gvWithdrawal.Columns(6).HeaderText = My.Resources.rsChinese.colStatus

            gvDeposit.Columns(0).HeaderText = My.Resources.rsChinese.colDate
            gvDeposit.Columns(1).HeaderText = My.Resources.rsChinese.colCustomer
            gvDeposit.Columns(2).HeaderText = My.Resources.rsChinese.colAmount
            gvDeposit.Columns(3).HeaderText = My.Resources.rsChinese.colReconDate
            gvDeposit.Columns(4).HeaderText = My.Resources.rsChinese.colStatus
        ElseIf (App_Language = "fr-FR") Then
            gvWithdrawal.Columns(0).HeaderText = My.Resources.rsFrench.colChqNo
            gvWithdrawal.Columns(1).HeaderText = My.Resources.rsFrench.colVoucherNo
            gvWithdrawal.Columns(2).HeaderText = My.Resources.rsFrench.colDate
            gvWithdrawal.Columns(3).HeaderText = My.Resources.rsFrench.colPayee
            gvWithdrawal.Columns(4).HeaderText = My.Resources.rsFrench.colAmount
            gvWithdrawal.Columns(5).HeaderText = My.Resources.rsFrench.colReconDate
            gvWithdrawal.Columns(6).HeaderText = My.Resources.rsFrench.colStatus

            gvDeposit.Columns(0).HeaderText = My.Resources.rsFrench.colDate
            gvDeposit.Columns(1).HeaderText = My.Resources.rsFrench.colCustomer
            gvDeposit.Columns(2).HeaderText = My.Resources.rsFrench.colAmount
            gvDeposit.Columns(3).HeaderText = My.Resources.rsFrench.colReconDate
            gvDeposit.Columns(4).HeaderText = My.Resources.rsFrench.colStatus
        ElseIf (App_Language = "en-US") Then
            gvWithdrawal.Columns(0).HeaderText = My.Resources.rsEnglish.colChqNo
            gvWithdrawal.Columns(1).HeaderText = My.Resources.rsEnglish.colVoucherNo
            gvWithdrawal.Columns(2).HeaderText = My.Resources.rsEnglish.colDate
            gvWithdrawal.Columns(3).HeaderText = My.Resources.rsEnglish.colPayee
            gvWithdrawal.Columns(4).HeaderText = My.Resources.rsEnglish.colAmount
            gvWithdrawal.Columns(5).HeaderText = My.Resources.rsEnglish.colReconDate
            gvWithdrawal.Columns(6).HeaderText = My.Resources.rsEnglish.colStatus

            gvDeposit.Columns(0).HeaderText = My.Resources.rsEnglish.colDate
            gvDeposit.Columns(1).HeaderText = My.Resources.rsEnglish.colCustomer
            gvDeposit.Columns(2).HeaderText = My.Resources.rsEnglish.colAmount
            gvDeposit.Columns(3).HeaderText = My.Resources.rsEnglish.colReconDate
            gvDeposit.Columns(4).HeaderText = My.Resources.rsEnglish.colStatus
        End If


    End Sub

    ''' <summary>
    ''' Column order matters: Load writes the display text to index 0 and the account ID to index 1.
    ''' </summary>
    Private Sub Create_tempAccount()
        dttempAccount.Columns.Clear()
        dttempAccount.Columns.Add("BankAccount")
        dttempAccount.Columns.Add("AccountID")
    End Sub
    ''' <summary>
    ''' The hover image is read from disk once and reused. If the file is missing, the error is
    ''' swallowed and the button keeps its look.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim c As Control = CType(sender, Control)

            Me.Cursor = Cursors.Hand
            c.BackgroundImage = SubMain.ToolbarHoverImage()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Undoes Label_Over by clearing the image and making the background transparent.
    ''' </summary>
    Private Sub Label_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim c As Control = CType(sender, Control)
            Me.Cursor = Cursors.Default

            c.BackgroundImage = Nothing
            c.BackColor = Color.Transparent
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Both branches do the same thing: they expand and show the main form's left panel, then
    ''' detach this form from the right panel. The date range is saved as "from*to" in the BankRecon
    ''' setting, the same format Generate writes.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            If FrmMainForm.hidepanels = False Then
                FrmMainForm.SplitPanel1.Collapsed = False
                FrmMainForm.SplitPanel1.Show()
            Else
                FrmMainForm.SplitPanel1.Collapsed = False
                FrmMainForm.SplitPanel1.Show()
            End If
            FrmMainForm.SplitPanel2.Controls.Remove(Me)
            FrmMainForm.showPanel1 = True
            My.Settings.BankRecon = dtpFrom.Value.Date & "*" & dtpTo.Value.Date
            My.Settings.Save()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnSaveLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLayout.Click
        Try
            ' The layout files store column order, width and header, so a saved reorder changes
            ' which column sits at each index after the next Load.
            gvDeposit.SaveLayout(sDeposit)
            gvWithdrawal.SaveLayout(sWithdwl)
            MessageBox.Show("Grid Layouts have been saved successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Reloads both grids for the chosen account and dates. Rows are re-read from the database each
    ''' time, so unsaved ticks are lost on Generate.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try

            ' Only the date parts are compared, so a range of one day is allowed.
            If dtpFrom.Value.Date > dtpTo.Value.Date Then
                MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
                dtpFrom.Focus()
                Exit Sub
            End If
            ' Recon Date is locked once a list is generated, so the default date filled in by
            ' CellClick stays the same for the whole session.
            dtpReconDate.Enabled = False
            dtWithdwlRecon.Clear()
            dtDepositRecon.Clear()
            gvDeposit.Rows.Clear()
            gvWithdrawal.Rows.Clear()
            Dim strOrder As String
            Dim columnName As String
            Dim orderby_sort As String

            ' Only the first sorted column counts (Exit For). Its grid name maps to a query
            ' column, e.g. "Payee Name" sorted descending gives " ORDER BY Name  DESC". A name
            ' with no mapping, such as the hidden ID column, is used as it stands.
            For i As Integer = 0 To gvWithdrawal.ColumnCount - 1
                If gvWithdrawal.Columns(i).SortOrder <> Telerik.WinControls.UI.RadSortOrder.None Then
                    columnName = gvWithdrawal.Columns(i).Name.ToString()

                    If columnName = "ChequeNo." Then
                        columnName = "ChequeNumber"
                    ElseIf columnName = "VoucherNo." Then
                        columnName = "VoucherNo"
                    ElseIf columnName = "Date" Then
                        columnName = "IssuedDate"
                    ElseIf columnName = "Payee Name" Then
                        columnName = "Name"
                    ElseIf columnName = "Recon Date" Then
                        columnName = "ReconDate"
                    ElseIf columnName = "Status" Then
                        columnName = "ReconStatus"
                    ElseIf columnName = "Amount" Then
                        columnName = "Amount"

                    End If
                    If gvWithdrawal.Columns(i).SortOrder = Telerik.WinControls.UI.RadSortOrder.Ascending Then
                        orderby_sort = " ASC"
                    Else
                        orderby_sort = " DESC"
                    End If
                    strOrder = " ORDER BY " & columnName & " " & orderby_sort
                    Exit For
                End If
            Next
            ' The checkboxes choose the withdrawal filter. Both checked calls SelectForRecon with
            ' no filter and no order. chkchq alone excludes Status 'Cancelled'. chkvou alone
            ' excludes ChequeStatus 'RETURN' and 'CANCEL'. Neither checked applies all three
            ' exclusions.
            If chkchq.Checked = True And chkvou.Checked = True Then
                dtWithdwlRecon = oBLWithdrawal.SelectForRecon(dtpFrom.Value, dtpTo.Value, ddlAccount.SelectedValue)
            ElseIf chkchq.Checked = True And chkvou.Checked = False Then
                strSQL = " Status <> 'Cancelled'"
                ' When no column is sorted, strOrder is still Nothing and the concatenation passes
                ' the filter alone.
                dtWithdwlRecon = oBLWithdrawal.SelectForReconBySQL(dtpFrom.Value, dtpTo.Value, ddlAccount.SelectedValue, strSQL & strOrder)
            ElseIf chkchq.Checked = False And chkvou.Checked = True Then
                strSQL = " ChequeStatus <> 'RETURN' and ChequeStatus <> 'CANCEL'"
                dtWithdwlRecon = oBLWithdrawal.SelectForReconBySQL(dtpFrom.Value, dtpTo.Value, ddlAccount.SelectedValue, strSQL & strOrder)
            ElseIf chkchq.Checked = False And chkvou.Checked = False Then
                strSQL = "ChequeStatus <> 'RETURN' and ChequeStatus <> 'CANCEL' and Status <> 'Cancelled'"
                dtWithdwlRecon = oBLWithdrawal.SelectForReconBySQL(dtpFrom.Value, dtpTo.Value, ddlAccount.SelectedValue, strSQL & strOrder)
            End If

            ' If no deposit column is sorted, the deposit query gets no ORDER BY.
            strOrder = ""
            ' Deposits use table-qualified names (Deposit.*, Customer_Payee.Name), so the deposit
            ' query joins those tables. Only the first sorted column is used.
            For i As Integer = 0 To gvDeposit.ColumnCount - 1
                If gvDeposit.Columns(i).SortOrder <> Telerik.WinControls.UI.RadSortOrder.None Then
                    columnName = gvDeposit.Columns(i).Name.ToString()
                    If columnName = "Date" Then
                        columnName = "Deposit.DepositDate"
                    ElseIf columnName = "Customer Name" Then
                        columnName = "Customer_Payee.Name"
                    ElseIf columnName = "Recon Date" Then
                        columnName = "Deposit.ReconDate"
                    ElseIf columnName = "Status" Then
                        columnName = "Deposit.ReconStatus"
                    ElseIf columnName = "Amount" Then
                        columnName = "Deposit.Amount"
                    End If
                    If gvDeposit.Columns(i).SortOrder = Telerik.WinControls.UI.RadSortOrder.Ascending Then
                        orderby_sort = " ASC"
                    Else
                        orderby_sort = " DESC"
                    End If
                    strOrder = " ORDER BY " & columnName & " " & orderby_sort

                    Exit For

                End If
            Next

            ' The dates are passed without time parts here, while the withdrawal calls above get
            ' the full DateTime values.
            dtDepositRecon = oBLDeposit.SelectForRecon(dtpFrom.Value.Date, dtpTo.Value.Date, ddlAccount.SelectedValue, strOrder)

            ' Each AddNew makes the new row current, so the CurrentRow writes below go to that
            ' row. Cells 0, 1, 3 and 4 are copied by source position and the others by source
            ' column name, so the query's column order matters.
            For i As Integer = 0 To dtWithdwlRecon.Rows.Count - 1
                gvWithdrawal.Rows.AddNew()
                gvWithdrawal.CurrentRow.Cells(0).Value = dtWithdwlRecon.Rows(i).Item(0)
                gvWithdrawal.CurrentRow.Cells(1).Value = dtWithdwlRecon.Rows(i).Item(1)
                gvWithdrawal.CurrentRow.Cells(2).Value = Format((CType(dtWithdwlRecon.Rows(i).Item("ChequeDate"), Date)), "dd-MMM-yyyy")
                gvWithdrawal.CurrentRow.Cells(3).Value = dtWithdwlRecon.Rows(i).Item(3)
                gvWithdrawal.CurrentRow.Cells(4).Value = dtWithdwlRecon.Rows(i).Item(4)
                ' Source status text maps to the checkbox: "NOT CLEAR" gives 0 (unticked), and any
                ' other value gives 1. Only cleared rows get a Recon Date copied, so an uncleared
                ' row shows an empty date.
                If dtWithdwlRecon.Rows(i).Item(6) = "NOT CLEAR" Then
                    gvWithdrawal.CurrentRow.Cells(6).Value = 0
                Else
                    gvWithdrawal.CurrentRow.Cells(6).Value = 1
                    gvWithdrawal.CurrentRow.Cells("Recon Date").Value = Format((CType(dtWithdwlRecon.Rows(i).Item("ReconDate"), Date)), "dd-MMM-yyyy")
                End If

                ' The hidden ID is the key btnUpdate_Click sends back as IssuedID.
                gvWithdrawal.CurrentRow.Cells(7).Value = dtWithdwlRecon.Rows(i).Item("IssuedID")
            Next

            For i As Integer = 0 To dtDepositRecon.Rows.Count - 1
                gvDeposit.Rows.AddNew()
                gvDeposit.CurrentRow.Cells(0).Value = Format(CType(dtDepositRecon.Rows(i).Item("DepositDate"), Date), "dd-MMM-yyyy")
                gvDeposit.CurrentRow.Cells(1).Value = dtDepositRecon.Rows(i).Item("Name")
                gvDeposit.CurrentRow.Cells(2).Value = dtDepositRecon.Rows(i).Item("Amount")
                ' Same mapping as withdrawals: "NOT CLEAR" leaves the box unticked and no recon
                ' date; anything else ticks it and copies ReconDate.
                If dtDepositRecon.Rows(i).Item("ReconStatus") = "NOT CLEAR" Then
                    gvDeposit.CurrentRow.Cells(4).Value = 0
                Else
                    gvDeposit.CurrentRow.Cells(4).Value = 1
                    gvDeposit.CurrentRow.Cells("Recon Date").Value = Format(CType(dtDepositRecon.Rows(i).Item("ReconDate"), Date), "dd-MMM-yyyy")
                End If

                gvDeposit.CurrentRow.Cells(5).Value = dtDepositRecon.Rows(i).Item("DepositID")
            Next
            My.Settings.BankRecon = dtpFrom.Value.Date & "*" & dtpTo.Value.Date
            My.Settings.Save()
            ' Update stays disabled only when both grids are empty; one non-empty grid is enough
            ' to enable it.
            If gvWithdrawal.Rows.Count = 0 And gvDeposit.Rows.Count = 0 Then
                btnUpdate.Enabled = False
            Else
                btnUpdate.Enabled = True
            End If

            gvWithdrawal.Refresh()
            gvDeposit.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sends every row of both grids, not just the edited ones, making one business-layer call per
    ''' row. An exception stops the loop with no message. Rows before the failing one have already
    ''' been passed on, and the grids are then not cleared.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try

            For i As Integer = 0 To gvWithdrawal.Rows.Count - 1

                ' An empty withdrawal Recon Date falls back to today. Otherwise the cell value is
                ' turned into text with the culture's short date pattern and converted back to a
                ' date when assigned.
                If gvWithdrawal.Rows(i).Cells(5).Value = Nothing Then
                    oWithdrawal.ReconDate = Now.Date
                Else
                    oWithdrawal.ReconDate = Format((gvWithdrawal.Rows(i).Cells(5).Value), date_info.ShortDatePattern)
                End If

                ' A ticked box is stored as "CLEAR" and an unticked one as "NOT CLEAR", the same
                ' text Generate reads back.
                If gvWithdrawal.Rows(i).Cells(6).Value = True Then
                    oWithdrawal.ReconStatus = "CLEAR"
                Else
                    oWithdrawal.ReconStatus = "NOT CLEAR"
                End If
                oWithdrawal.IssuedID = gvWithdrawal.Rows(i).Cells(7).Value

                oBLWithdrawal.WithdrawalReconStatus(oWithdrawal)
            Next
            For i As Integer = 0 To gvDeposit.Rows.Count - 1
                ' Deposits pass the Recon Date cell as it is, with no today fallback, so an
                ' uncleared deposit that was never clicked sends its empty cell value.
                oDeposit.ReconDate = gvDeposit.Rows(i).Cells(3).Value
                If gvDeposit.Rows(i).Cells(4).Value = True Then
                    oDeposit.ReconStatus = "CLEAR"
                Else
                    oDeposit.ReconStatus = "NOT CLEAR"
                End If
                oDeposit.DepositID = gvDeposit.Rows(i).Cells(5).Value
                oBLDeposit.DepositRecon(oDeposit)
            Next
            MessageBox.Show("Reconciliation Update successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Clearing the grids after a successful update forces a new Generate before more
            ' edits. Update is not disabled here.
            gvDeposit.Rows.Clear()
            gvWithdrawal.Rows.Clear()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs for every cell painted, not just Amount cells, and normalises the amount in the current
    ''' row. A non-numeric value is blanked; a numeric one goes through the regex replace and is
    ''' rewritten with two decimals, e.g. 1500 becomes "1500.00" and 0.5 becomes "0.50". A result
    ''' still containing "$" is blanked instead.
    ''' </summary>
    Private Sub gvWithdrawal_CellFormatting(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles gvWithdrawal.CellFormatting
        Try

            ' Re-asserts read-only on the cheque number column each time one of its cells is
            ' formatted.
            If e.CellElement.ColumnInfo.Name = "ChequeNo." Then
                e.CellElement.ColumnInfo.ReadOnly = True
            End If

            If gvWithdrawal.CurrentRow.Cells(4).Value Is Nothing = False Then
                If Not IsNumeric(gvWithdrawal.CurrentRow.Cells(4).Value) Then
                    gvWithdrawal.CurrentRow.Cells(4).Value = ""
                Else

                    Dim _regex As Regex = New Regex("$[^\w\.\,!""%^&*\(\)-_+=::@']")
                    Dim resultString As String = _regex.Replace(gvWithdrawal.CurrentRow.Cells(4).Value.ToString, " ")
                    If resultString.Contains("$") Then
                        gvWithdrawal.CurrentRow.Cells(4).Value = ""
                    Else
                        gvWithdrawal.CurrentRow.Cells(4).Value = Convert.ToDecimal(resultString).ToString("##0.00")
                    End If
                End If
            End If
            ' Amounts are right-aligned so their decimal points line up.
            If e.CellElement.ColumnInfo.Name = "Amount" Then
                CType(e.CellElement, Telerik.WinControls.UI.LightVisualElement).TextAlignment = ContentAlignment.MiddleRight
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Same amount normalisation as the withdrawal grid, on cell 2 (Amount) of the deposit grid's
    ''' current row.
    ''' </summary>
    Private Sub gvDeposit_CellFormatting(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles gvDeposit.CellFormatting
        Try
            If gvDeposit.CurrentRow.Cells(2).Value Is Nothing = False Then
                If Not IsNumeric(gvDeposit.CurrentRow.Cells(2).Value) Then
                    gvDeposit.CurrentRow.Cells(2).Value = ""
                Else

                    Dim _regex As Regex = New Regex("$[^\w\.\,!""%^&*\(\)-_+=::@']")
                    Dim resultString As String = _regex.Replace(gvDeposit.CurrentRow.Cells(2).Value.ToString, " ")
                    If resultString.Contains("$") Then
                        gvDeposit.CurrentRow.Cells(2).Value = ""
                    Else
                        gvDeposit.CurrentRow.Cells(2).Value = Convert.ToDecimal(resultString).ToString("##0.00")
                    End If
                End If
            End If
            If e.CellElement.ColumnInfo.Name = "Amount" Then
                CType(e.CellElement, Telerik.WinControls.UI.LightVisualElement).TextAlignment = ContentAlignment.MiddleRight
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Any click on a deposit row stamps an empty Recon Date with the date from dtpReconDate, e.g.
    ''' clicking a Status box on an uncleared row sets both. An existing date is rewritten in
    ''' dd-MMM-yyyy form.
    ''' </summary>
    Private Sub gvDeposit_CellClick(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvDeposit.CellClick
        If gvDeposit.RowCount = 0 Then
            Exit Sub
        End If
        If gvDeposit.CurrentRow.Cells("Recon Date").Value = Nothing Then
            gvDeposit.CurrentRow.Cells("Recon Date").Value = Format((dtpReconDate.Value), "dd-MMM-yyyy")
        Else
            gvDeposit.CurrentRow.Cells("Recon Date").Value = Format(CType(gvDeposit.CurrentRow.Cells("Recon Date").Value, Date), "dd-MMM-yyyy")

        End If

    End Sub

    ''' <summary>
    ''' Withdrawal counterpart of gvDeposit_CellClick. An existing Recon Date is converted to a Date
    ''' and then written back as dd-MMM-yyyy text.
    ''' </summary>
    Private Sub gvWithdrawal_CellClick(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvWithdrawal.CellClick
        If gvWithdrawal.RowCount = 0 Then
            Exit Sub
        End If
        If gvWithdrawal.CurrentRow.Cells("Recon Date").Value = Nothing Then
            gvWithdrawal.CurrentRow.Cells("Recon Date").Value = Format((dtpReconDate.Value), "dd-MMM-yyyy")
        Else
            Dim dd As Date = Format(CType(gvWithdrawal.CurrentRow.Cells("Recon Date").Value, Date), "dd-MMM-yyyy")
            gvWithdrawal.CurrentRow.Cells("Recon Date").Value = dd.ToString("dd-MMM-yyyy")
        End If
    End Sub

    Private Sub frmBankRecon_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Enter

    End Sub
End Class
End Namespace
