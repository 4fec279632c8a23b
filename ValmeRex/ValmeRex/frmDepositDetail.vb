' Provides a Windows Forms screen where deposits are typed into a Telerik grid and then inserted
' through the business layer. On load it fetches accounts, deposit types and customers, turns them
' into lookup columns, adds a sum row for Amount, restores any saved layout and applies language
' resources. Row-add and cell-edit handlers check values before they stay in the grid. Save walks
' every grid row, fills one shared model object, gives it the next receipt number for its year and
' inserts it. Validation, saving, localization and export all read cells by index 0 to 5, so the
' column order set in Load must hold everywhere.
Imports System.Globalization
Imports System.IO
Imports Telerik.WinControls.UI

Namespace ValmeRex
Public Class frmDepositDetail
    ''' <summary>
    ''' Business-layer objects are created once per form instance and reused by every handler below.
    ''' </summary>
    Dim oBLAccount As New BL.clsAccount
    Dim oBLDepositType As New BL.clsDepositType
    Dim oBLCustomer As New BL.clsCustomer_Payee
    Dim oBLDepositDetail As New BL.clsDepositDetail
    ''' <summary>
    ''' One model instance serves every row in Save; the properties Save sets are overwritten before
    ''' each insert.
    ''' </summary>
    Dim objDeposit As New Modal.clsDepositDetail

    Dim dtAccount As New DataTable
    Dim dtDepositType As New DataTable
    Dim dtCustomer As New DataTable
    ''' <summary>
    ''' Lookup source for the Bank Account combo: a display text column and an AccountID value
    ''' column, rebuilt by addcolumn_dttemp.
    ''' </summary>
    Dim dttemp As New DataTable

    Dim drtemp As DataRow

    '2.Deposit
    Dim colBank As New GridViewComboBoxColumn("Bank Account")
    ''' <summary>
    ''' With colBank, these six columns are built with the form and added in Load, where their order
    ''' fixes the cell indexes used elsewhere.
    ''' </summary>
    Dim colDepositType As New GridViewComboBoxColumn("Deposit Type")
    Dim colCustomer As New GridViewComboBoxColumn("Received From")
    Dim colDescription As New GridViewTextBoxColumn("Description")
    Dim colAmount As New GridViewTextBoxColumn("Amount")
    Dim colDate As New GridViewDateTimeColumn("Deposit Date")
    Dim summaryRowItem As GridViewSummaryRowItem

    ''' <summary>
    ''' Sums the column named "Amount", the same text the Amount column was constructed with.
    ''' </summary>
    Dim summaryItem As New GridViewSummaryItem


#Region "Save GridLayout"
    ''' <summary>
    ''' Load reads this file when it exists and btnSaveLayout writes it, so both share one layout
    ''' per installation folder.
    ''' </summary>
    Private layoutFile As String = Application.StartupPath + "\GridLayout\DepositDetail.xml"
#End Region

    Public Sub frmDepositDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim sorting As String
        Dim sortColumn, sortDirection As String
        Dim i As Integer
        Try
            ' Clears old rows and lookup data before refilling.
            gvDeposit.Rows.Clear()
            dtAccount.Clear()
            dtDepositType.Clear()
            dtCustomer.Clear()

            ' The dttemp schema must exist before account rows are added to it below.
            addcolumn_dttemp()

            ' A company ID of 0 takes all active accounts; any other value limits accounts to that
            ' company.
            If SubMain.CompID = 0 Then
                dtAccount = oBLAccount.SelectActive()
            Else
                dtAccount = oBLAccount.SelectByCompID(SubMain.CompID)
            End If

            dtDepositType = oBLDepositType.SelectAll()
            ' Customers are always filtered by company ID, including when it is 0.
            dtCustomer = oBLCustomer.Cust_SelectByCompID(SubMain.CompID)

            For i = 0 To dtAccount.Rows.Count - 1
                drtemp = dttemp.NewRow
                ' Display text joins bank code and account number, e.g. code "ABC" and number
                ' "123" show as "ABC-123".
                drtemp.Item(0) = dtAccount.Rows(i).Item("BankCode").ToString + "-" + dtAccount.Rows(i).Item("AccountNumber").ToString
                drtemp.Item(1) = dtAccount.Rows(i).Item("AccountID")
                dttemp.Rows.Add(drtemp)
            Next

            ' FormatString governs how grid cells display dates; Format and CustomFormat govern
            ' the editor. Both are day-first.
            colDate.FormatString = "{0:dd/MM/yyyy}"
            colDate.Format = DateTimePickerFormat.Custom
            colDate.CustomFormat = "dd/MM/yyyy"

            ' The combo shows BankAccount text but stores AccountID as the cell value, which Save
            ' reads from cell 0.
            colBank.DataSource = dttemp
            colBank.DisplayMember = "BankAccount"
            colBank.ValueMember = "AccountID"

            colDepositType.DataSource = dtDepositType
            colDepositType.DisplayMember = "DepositName"
            colDepositType.ValueMember = "DepositTypeID"

            colCustomer.DataSource = dtCustomer
            colCustomer.DisplayMember = "Name"
            colCustomer.ValueMember = "ID"

            ' This Add order defines cell indexes 0 to 5: bank, deposit type, customer,
            ' description, amount, date.
            gvDeposit.Columns.Add(colBank)
            gvDeposit.Columns.Add(colDepositType)
            gvDeposit.Columns.Add(colCustomer)
            gvDeposit.Columns.Add(colDescription)
            colAmount.TextAlignment = ContentAlignment.MiddleRight
            gvDeposit.Columns.Add(colAmount)
            gvDeposit.Columns.Add(colDate)

            summaryItem.Name = "Amount"
            summaryItem.Aggregate = GridAggregateFunction.Sum

            ' The sum row is added at the bottom and totals the Amount column as rows change.
            Me.summaryRowItem = New GridViewSummaryRowItem(New GridViewSummaryItem() {summaryItem})
            gvDeposit.SummaryRowsBottom.Add(summaryRowItem)

            ' The layout is loaded after the columns exist so it applies to them; a sort order
            ' saved in it is what the loop below detects.
            If File.Exists(layoutFile) Then gvDeposit.LoadLayout(layoutFile)

            ' Must run after the columns are added, because it sets header texts by column index.
            ChangeLanguage(SubMain.App_Language)

            'label alignment on top
            lblHeader1.Parent = PictureBox1
            ' Reparenting the labels onto the picture box draws them over its image; Left and Top
            ' are then relative to the picture box.
            lblHearder2.Parent = PictureBox1
            lblHeader1.Left = 100
            lblHeader1.Top = 12
            lblHearder2.Left = 100
            lblHearder2.Top = 31

            ' Both toolbar buttons share the hover handlers in the "Label hoverd" region.
            AddHandler btnSave.MouseMove, AddressOf Label_Over
            AddHandler btnSave.MouseLeave, AddressOf Label_Leave

            AddHandler btnSaveLayout.MouseMove, AddressOf Label_Over
            AddHandler btnSaveLayout.MouseLeave, AddressOf Label_Leave

            ' Finds the first column with a sort order and maps its name to a database field. For
            ' example, "Received From" sorted descending gives " 1=0 and  ORDER BY PayeeID  DESC".
            For i = 0 To gvDeposit.ColumnCount - 1
                If gvDeposit.Columns(i).SortOrder <> Telerik.WinControls.UI.RadSortOrder.None Then
                    sortColumn = gvDeposit.Columns(i).Name.ToString
                    If sortColumn = "Bank Account" Then
                        sortColumn = "AccountID"
                    ElseIf sortColumn = "Deposit Type" Then
                        sortColumn = "DepositTypeID"
                    ElseIf sortColumn = "Received From" Then
                        sortColumn = "PayeeID"
                    ElseIf sortColumn = "Description" Then
                        sortColumn = "Description"
                    ElseIf sortColumn = "Amount" Then
                        sortColumn = "Amount"
                    ElseIf sortColumn = "Deposit Date" Then
                        sortColumn = "DepositDate"
                    End If

                    If gvDeposit.Columns(i).SortOrder = Telerik.WinControls.UI.RadSortOrder.Ascending Then
                        sortDirection = " ASC"
                    Else
                        sortDirection = " DESC"
                    End If
                    sorting = " 1=0 and " & " ORDER BY " + sortColumn + " " + sortDirection
                    ' Only the first sorted column is used.
                    Exit For
                End If
            Next
            ' If no column has a sort order, sorting is never assigned before this call. An
            ' exception anywhere in Load silently stops the rest of setup.
            oBLDepositDetail.SelectDepositbyCondition(sorting)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Stores the language, applies resources for that culture to the form and to each top-level
    ''' control, and to children of Panel, RadPanel and PictureBox one level deep. Grid headers are
    ''' then set by index from one of three resource classes; any other language keeps the current
    ''' headers.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        SubMain.Language = lang
        Dim cul As CultureInfo = New CultureInfo(lang)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(Me.GetType)
        resources.ApplyResources(Me, "$this", cul)

        Dim ctl As Control
        Dim gt As Control
        For Each ctl In Me.Controls
            If TypeOf (ctl) Is Panel Or TypeOf (ctl) Is Telerik.WinControls.UI.RadPanel Or TypeOf (ctl) Is PictureBox Then
                For Each gt In ctl.Controls
                    resources.ApplyResources(gt, gt.Name, cul)
                Next
            End If
            resources.ApplyResources(ctl, ctl.Name, cul)
        Next

        ' Compares SubMain.App_Language, not the lang parameter; Load passes that same value.
        If (SubMain.App_Language = "zh-CHS") Then
            gvDeposit.Columns(0).HeaderText = My.Resources.rsChinese.colBank
            gvDeposit.Columns(1).HeaderText = My.Resources.rsChinese.colDepositType
            gvDeposit.Columns(2).HeaderText = My.Resources.rsChinese.colCustomer
            gvDeposit.Columns(3).HeaderText = My.Resources.rsChinese.colDescription
            gvDeposit.Columns(4).HeaderText = My.Resources.rsChinese.colAmount
            gvDeposit.Columns(5).HeaderText = My.Resources.rsChinese.colDate
        ElseIf (SubMain.App_Language = "fr-FR") Then
            gvDeposit.Columns(0).HeaderText = My.Resources.rsFrench.colBank
            gvDeposit.Columns(1).HeaderText = My.Resources.rsFrench.colDepositType
            gvDeposit.Columns(2).HeaderText = My.Resources.rsFrench.colCustomer
            gvDeposit.Columns(3).HeaderText = My.Resources.rsFrench.colDescription
            gvDeposit.Columns(4).HeaderText = My.Resources.rsFrench.colAmount
            gvDeposit.Columns(5).HeaderText = My.Resources.rsFrench.colDate
        ElseIf (SubMain.App_Language = "en-US") Then
            gvDeposit.Columns(0).HeaderText = My.Resources.rsEnglish.colBank
            gvDeposit.Columns(1).HeaderText = My.Resources.rsEnglish.colDepositType
            gvDeposit.Columns(2).HeaderText = My.Resources.rsEnglish.colCustomer
            gvDeposit.Columns(3).HeaderText = My.Resources.rsEnglish.colDescription
            gvDeposit.Columns(4).HeaderText = My.Resources.rsEnglish.colAmount
            gvDeposit.Columns(5).HeaderText = My.Resources.rsEnglish.colDate
        End If

    End Sub
    ''' <summary>
    ''' Clears rows before columns; the column names must match DisplayMember and ValueMember set on
    ''' colBank.
    ''' </summary>
    Private Sub addcolumn_dttemp()
        dttemp.Clear()
        dttemp.Columns.Clear()
        dttemp.Columns.Add("BankAccount")
        dttemp.Columns.Add("AccountID")

    End Sub

    ''' <summary>
    ''' Checks run in order (date, bank, type, customer, description, amount), and the first failure
    ''' shows the same message and cancels the new row. A date check failure exits before the Try.
    ''' </summary>
    Private Sub gvDeposit_UserAddingRow(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvDeposit.UserAddingRow
        If gvDeposit.CurrentRow.Cells(5).Value = Nothing Then
            MessageBox.Show("Field(s) can not be Null/Invalid..", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
            Exit Sub
        End If

        Try
            ' vbEmpty is the VariantType value 0, so this is true for an unselected (Nothing)
            ' combo cell and also for a selected ID of 0.
            If gvDeposit.CurrentRow.Cells(0).Value = vbEmpty Then
                MessageBox.Show("Field(s) can not be Null/Invalid..", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            ElseIf gvDeposit.CurrentRow.Cells(1).Value = vbEmpty Then
                MessageBox.Show("Field(s) can not be Null/Invalid..", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            ElseIf gvDeposit.CurrentRow.Cells(2).Value = vbEmpty Then
                MessageBox.Show("Field(s) can not be Null/Invalid..", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            ElseIf gvDeposit.CurrentRow.Cells(3).Value = Nothing Then
                MessageBox.Show("Field(s) can not be Null/Invalid..", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Puts an empty string in the description cell so it holds a string instead of
                ' Nothing.
                gvDeposit.CurrentRow.Cells(3).Value = ""
                e.Cancel = True
            ElseIf Trim(gvDeposit.CurrentRow.Cells(3).Value.ToString).Length = 0 Then
                MessageBox.Show("Field(s) can not be Null/Invalid..", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                gvDeposit.CurrentRow.Cells(3).Value = ""
                e.Cancel = True
            ElseIf Trim(gvDeposit.CurrentRow.Cells(4).Value).Length = 0 Then
                MessageBox.Show("Field(s) can not be Null/Invalid..", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            ElseIf Trim(gvDeposit.CurrentRow.Cells(4).Value.ToString).Length > 0 Then
                ' IsNumeric follows the current culture, e.g. "1,000.50" passes in en-US and "abc"
                ' cancels the row.
                If IsNumeric(gvDeposit.CurrentRow.Cells(4).Value) = True Then

                Else
                    MessageBox.Show("Field(s) can not be Null/Invalid..", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Cancel = True
                End If
            End If

            ' An exception in these checks is swallowed and the row is not cancelled.
            Me.gvDeposit.Refresh()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub gvDeposit_UserDeletingRow(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvDeposit.UserDeletingRow
        Try
            ' Only Yes lets the deletion go ahead.
            If MessageBox.Show("sure, do you want to delete?", SubMain.appName, MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Else
                e.Cancel = True
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Export"
    ''' <summary>
    ''' Export state is kept at form level and cleared at the start of each export.
    ''' </summary>
    Dim dtExport As New DataTable
    Dim dr As DataRow
    Dim filename As String
    Dim objExport As New Export
    ''' <summary>
    ''' Builds a DataTable whose column names are the current, possibly translated, header texts. It
    ''' copies cell Values, so combo columns export stored IDs rather than their display text.
    ''' Nothing happens when the grid has no rows.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click
        Try
            dtExport.Rows.Clear()
            dtExport.Columns.Clear()

            If gvDeposit.Rows.Count > 0 Then
                Dim i, j As Integer
                For i = 0 To gvDeposit.Columns.Count - 1
                    dtExport.Columns.Add(gvDeposit.Columns(i).HeaderText)
                Next

                For i = 0 To gvDeposit.Rows.Count - 1
                    dr = dtExport.NewRow
                    For j = 0 To gvDeposit.Columns.Count - 1
                        dr(j) = gvDeposit.Rows(i).Cells(j).Value
                    Next
                    dtExport.Rows.Add(dr)
                Next

                With SaveFileDialog1
                    .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                    .FilterIndex = 1
                    .Title = "Import Excel File"
                End With

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    filename = SaveFileDialog1.FileName
                    If dtExport.Rows.Count = 0 Then
                        MessageBox.Show("There is no data to Export.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' The Export class writes the table to the chosen path.
                        objExport.ExportToExcel(dtExport, filename)
                        MessageBox.Show("The file is exported successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Label hoverd"
    ''' <summary>
    ''' Shows a hand cursor and the shared toolbar hover image on whichever control raised the
    ''' event.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim label As Control = CType(sender, Control)
            Me.Cursor = System.Windows.Forms.Cursors.Hand
            label.BackgroundImage = SubMain.ToolbarHoverImage()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Restores the default cursor, removes the image and makes the background transparent.
    ''' </summary>
    Private Sub Label_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim label As Control = CType(sender, Control)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            label.BackgroundImage = Nothing
            label.BackColor = Drawing.Color.Transparent
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub btnSaveLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLayout.Click
        Try
            ' Overwrites the same file Load reads; failures such as a missing folder are reported
            ' with the exception message.
            gvDeposit.SaveLayout(layoutFile)
            MessageBox.Show("Grid Layout has been saved successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closes the screen by removing it from the main form's panel; Remove does not dispose the
        ' control.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    ''' <summary>
    ''' Each row is mapped from fixed cell indexes into objDeposit and inserted on its own.
    ''' DepositDate drops the time part, while ReconDate takes the raw cell value.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim i, iCount As Integer
        Try
            iCount = 0
            If gvDeposit.Rows.Count = 0 Then
                MessageBox.Show("There is no data to save.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                For i = 0 To gvDeposit.Rows.Count - 1
                    ' Cells 0 to 2 hold the IDs stored by the combo columns, not their display
                    ' texts.
                    objDeposit.AccountID = gvDeposit.Rows(i).Cells(0).Value
                    objDeposit.Amount = gvDeposit.Rows(i).Cells(4).Value
                    objDeposit.DepositDate = CDate(gvDeposit.Rows(i).Cells(5).Value).Date
                    objDeposit.DepositTypeID = gvDeposit.Rows(i).Cells(1).Value
                    objDeposit.PayeeID = gvDeposit.Rows(i).Cells(2).Value
                    objDeposit.Description = gvDeposit.Rows(i).Cells(3).Value
                    ' Every new deposit starts as not cleared.
                    objDeposit.ReconStatus = "NOT CLEAR"
                    objDeposit.ReconDate = gvDeposit.Rows(i).Cells(5).Value
                    ' The receipt number is queried for each row, so each insert can advance it.
                    ' If the query returns 41 for the deposit's year, the row gets 42; ReceiptYear
                    ' is that same year.
                    objDeposit.ReceiptNo = oBLDepositDetail.GetReceiptNoByCompYear(objDeposit.DepositDate.Year, SubMain.CompID) + 1
                    objDeposit.ReceiptYear = objDeposit.DepositDate.Year

                    oBLDepositDetail.DBInsert(objDeposit)
                    ' Counts inserts that returned, so the Catch knows how many leading rows were
                    ' saved.
                    iCount = iCount + 1
                Next

                MessageBox.Show(iCount & " Deposit(s) have been saved successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid is cleared only after every insert has returned. An exception part-way
                ' through removes only the rows already inserted, leaving the rest in the grid.
                gvDeposit.Rows.Clear()
            End If
        Catch ex As Exception
            ' Saved rows are the first iCount rows, so row 0 is removed iCount times. If the third
            ' insert throws, iCount is 2, the first two rows go, and the failed row becomes first.
            For i = 1 To iCount
                gvDeposit.Rows.Remove(gvDeposit.Rows(0))
            Next
            MessageBox.Show(iCount & " Deposit(s) have been saved; the rest were not saved. " & ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Dim oldDesc As String
    Dim oldAmt As Double
    ''' <summary>
    ''' Runs on every cell repaint and rewrites the current row's amount each time: non-numeric
    ''' values are blanked and numeric ones reformatted with two decimals, e.g. "12.5" becomes
    ''' "12.50" and 1234 becomes "1234.00" without group separators.
    ''' </summary>
    Private Sub gvDeposit_CellFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles gvDeposit.CellFormatting
        Try

            If gvDeposit.CurrentRow.Cells(4).Value IsNot Nothing Then
                If Not (IsNumeric(gvDeposit.CurrentRow.Cells(4).Value)) Then
                    gvDeposit.CurrentRow.Cells(4).Value = ""
                Else
                    Dim rgx As New System.Text.RegularExpressions.Regex("$[^\w\.\,!""%^&*\(\)-_+=::@']")
                    Dim sAmount As String = rgx.Replace(gvDeposit.CurrentRow.Cells(4).Value.ToString, " ")
                    If sAmount.Contains("$") Then
                        ' A result still containing "$" is blanked instead of converted.
                        gvDeposit.CurrentRow.Cells(4).Value = ""
                    Else
                        ' Convert.ToDecimal parses with the current culture.
                        gvDeposit.CurrentRow.Cells(4).Value = Convert.ToDecimal(sAmount).ToString("##0.00")
                    End If

                End If
            End If

            ' Cell elements are reused across cells, so alignment is set each time the Amount cell
            ' is formatted.
            If e.CellElement.ColumnInfo.Name = "Amount" Then
                e.CellElement.TextAlignment = ContentAlignment.MiddleRight
            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Sub frmDepositDetail_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Enter

    End Sub
    ''' <summary>
    ''' Holds the value of the cell being edited, captured in CellBeginEdit and restored in
    ''' CellEndEdit.
    ''' </summary>
    Dim oldValue As String

    ''' <summary>
    ''' If a cell that had a value is left blank or whitespace, its old value is put back and a
    ''' warning shown; e.g. "Rent" edited to "  " returns to "Rent". A cell that started empty may
    ''' be left empty.
    ''' </summary>
    Private Sub gvDeposit_CellEndEdit(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvDeposit.CellEndEdit
        Try
            If oldValue <> Nothing Then
                ' In VB, comparing a string with Nothing treats Nothing as "", so a trimmed empty
                ' value matches.
                If Trim(gvDeposit.CurrentCell.Value) = Nothing Then
                    gvDeposit.CurrentCell.Value = oldValue
                    MessageBox.Show("cannot accept empty value.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    gvDeposit.CurrentCell.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("please check the value.." + e.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the current value as a string before editing starts, for CellEndEdit to restore.
    ''' </summary>
    Private Sub gvDeposit_CellBeginEdit(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellCancelEventArgs) Handles gvDeposit.CellBeginEdit
        Try
            oldValue = gvDeposit.CurrentCell.Value
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
