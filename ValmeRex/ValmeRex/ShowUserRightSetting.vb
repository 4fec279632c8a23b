' Builds a one-column DataTable listing the right names available to the edition named in
' SoftwareType. add_Nodes empties and reshapes the shared table dt, then calls exactly one fill
' routine, which appends fixed strings in a fixed order through the shared scratch row dr. Lite
' gets the shortest list (25 names), Pro a superset of it (44), and Enterprise, Ultimate and Trial
' all get the largest list (54), which contains every Pro name. The returned table is the same
' object as the public dt field, so each call to add_Nodes rewrites the rows an earlier caller may
' still hold.
Namespace ValmeRex
Public Class ShowUserRightSetting

    ''' <summary>
    ''' The single table instance reused for every call; add_Nodes returns this reference rather
    ''' than a copy.
    ''' </summary>
    Public dt As New DataTable
    ''' <summary>
    ''' Scratch field shared by the fill routines; it only matters between NewRow and Rows.Add, and
    ''' afterwards it just points at the last row appended.
    ''' </summary>
    Dim dr As DataRow

    ''' <summary>
    ''' Returns dt filled for the current edition. If SoftwareType matches none of the five listed
    ''' values, control falls past the If and the function returns Nothing, with dt left holding
    ''' only the empty Rights column. Any exception is caught and discarded, which also ends in a
    ''' Nothing result.
    ''' </summary>
    Public Function add_Nodes() As DataTable
        Try
            ' Rows are cleared first, and then the columns are cleared too. Without Columns.Clear,
            ' the second call would try to add a second column named Rights, which raises a
            ' duplicate-name exception. That exception would be swallowed by the Catch and the
            ' call would return Nothing.
            dt.Clear()
            dt.Columns.Clear()

            ' Adding a column by name alone gives it the String type. It becomes column 0, and
            ' every fill routine writes through Item(0), so it must stay the first column.
            dt.Columns.Add("Rights")

            ' Each branch fills the table and returns at once, so only one list is ever appended
            ' per call.
            If SoftwareType = "Lite" Then
                Lite_Rights()
                Return dt
            ElseIf SoftwareType = "Pro" Then
                Pro_Rights()
                Return dt
            ElseIf SoftwareType = "Enterprise" Then
                Enterprise_Right()
                Return dt
            ElseIf SoftwareType = "Ultimate" Then
                ' Ultimate receives the same list as Enterprise, with no extra names.
                Enterprise_Right()
                Return dt
                '----Trial
            ElseIf SoftwareType = "Trial" Then
                ' Trial also receives the full Enterprise list, 54 names.
                Enterprise_Right()
                Return dt
            End If

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Appends 25 names and never clears the table; it relies on add_Nodes having emptied dt.
    ''' Called directly twice, it would leave every name in the table twice.
    ''' </summary>
    Sub Lite_Rights()
        ' NewRow builds a row with dt's current schema, but the row is detached until Rows.Add.
        ' Each name therefore costs exactly one NewRow and one Rows.Add, and rows keep insertion
        ' order, so Add_Payee sits at index 0.
        dr = dt.NewRow
        dr.Item(0) = "Add_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Edit_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Import_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Bank_Setup"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Alignment"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "BackupDB"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Default_Printer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_User"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Edit_User"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Company"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Print_LastCheque"
        dt.Rows.Add(dr)

        ' The five Delete_ entries that start here appear in the same order in all three lists,
        ' only at later positions.
        dr = dt.NewRow
        dr.Item(0) = "Delete_Cheque"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_Customer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_ACCategory"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_ACCode"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Sale_Tax_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Advanced_Search"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Allow_Changed_Company"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Withdrawal_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Voucher_Items"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Change_DB_Connection"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Reset_Database"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Setup_Printer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Cheque_SavePrint"
        dt.Rows.Add(dr)

    End Sub
    ''' <summary>
    ''' Appends 44 names. These cover every Lite name plus customer, withdrawal, voucher, cancel,
    ''' account code and category, amount format and several report entries. The shared names keep
    ''' their relative order, so code reading by position would see different indexes than in the
    ''' Lite table.
    ''' </summary>
    Sub Pro_Rights()
        dr = dt.NewRow
        dr.Item(0) = "Add_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Edit_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Import_Payee"
        dt.Rows.Add(dr)

        ' The three customer entries start here; they are absent from the Lite list.
        dr = dt.NewRow
        dr.Item(0) = "Add_Customer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Edit_Customer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Import_Customer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_Withdrawal_Type"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_Withdrawal_Detail"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Bank_Setup"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Alignment"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "BackupDB"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Default_Printer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_User"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Edit_User"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Company"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Print_LastCheque"
        dt.Rows.Add(dr)

        ' Voucher, Cancel_Voucher and Cancel_Cheque first appear at this level and are carried
        ' unchanged into the Enterprise list.
        dr = dt.NewRow
        dr.Item(0) = "Voucher"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Cancel_Voucher"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Cancel_Cheque"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "BankWise_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Manage_ACCode"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Manage_ACCategory"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Edit_Voucher"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Deposit_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Postdated_Cheque_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "PayeeWise_Report"
        dt.Rows.Add(dr)

        ' The amount-format pair appears in both Pro and Enterprise but not in Lite.
        dr = dt.NewRow
        dr.Item(0) = "Config_Amount_Format"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_Amount_Format"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Account_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Cheque_Book_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_Cheque"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_Customer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_ACCategory"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_ACCode"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Sale_Tax_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Advanced_Search"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Allow_Changed_Company"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Withdrawal_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Voucher_Items"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Change_DB_Connection"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Reset_Database"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Setup_Printer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Cheque_SavePrint"
        dt.Rows.Add(dr)

    End Sub

    ''' <summary>
    ''' Appends 54 names: all 44 Pro names plus 10 deposit, batch printing and reconciliation
    ''' entries. It serves three editions, so a name added here reaches Enterprise, Ultimate and
    ''' Trial together.
    ''' </summary>
    Sub Enterprise_Right()
        dr = dt.NewRow
        dr.Item(0) = "Add_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Edit_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Import_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_Customer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Edit_Customer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Import_Customer"
        dt.Rows.Add(dr)

        ' The deposit type and detail entries start here and exist only in this list.
        dr = dt.NewRow
        dr.Item(0) = "Add_Deposit_Type"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_Deposit_Detail"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Import_Deposit_Detail"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_Withdrawal_Type"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_Withdrawal_Detail"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Bank_Setup"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Alignment"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "BackupDB"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Default_Printer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_User"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Edit_User"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Company"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Print_LastCheque"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Voucher"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Cancel_Voucher"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Cancel_Cheque"
        dt.Rows.Add(dr)

        ' Edit_Deposit is placed between Cancel_Cheque and BankWise_Report. As a result,
        ' BankWise_Report is at index 23 here, but at index 19 in the Pro list.
        dr = dt.NewRow
        dr.Item(0) = "Edit_Deposit"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "BankWise_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Manage_ACCode"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Manage_ACCategory"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Edit_Voucher"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Deposit_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Postdated_Cheque_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "PayeeWise_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        ' The batch printing, reconciliation and deposit receipt entries from here to
        ' Config_Deposit_Receipt are the names only this list supplies, apart from the earlier
        ' deposit entries.
        dr.Item(0) = "Batch_Printing"
        dt.Rows.Add(dr)


        dr = dt.NewRow
        dr.Item(0) = "Bank_Reconciliation"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Bank_Reconciiation_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Deposit_Receipt"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Deposit_Print_Range"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Config_Deposit_Receipt"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Config_Amount_Format"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Add_Amount_Format"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Account_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Cheque_Book_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_Cheque"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_Payee"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_Customer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_ACCategory"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Delete_ACCode"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Sale_Tax_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Advanced_Search"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Allow_Changed_Company"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Withdrawal_Report"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Voucher_Items"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Change_DB_Connection"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Reset_Database"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr.Item(0) = "Setup_Printer"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        ' Cheque_SavePrint is last in all three lists, so it lands at index 24 for Lite, 43 for
        ' Pro and 53 for Enterprise, Ultimate and Trial.
        dr.Item(0) = "Cheque_SavePrint"
        dt.Rows.Add(dr)

    End Sub

End Class
End Namespace
