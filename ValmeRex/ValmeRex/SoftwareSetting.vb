Namespace ValmeRex
''' <summary>
''' Edition and user rights of the main window. define_ProgramRight sets the program-wide flags of
''' SubMain for the edition in SoftwareType; Lite_Rights disables the menu items and tiles whose
''' right the edition or the user lacks; Enable_All undoes that before an edition switch.
''' </summary>
Public Class SoftwareSetting

    Dim oBLUserRights As New BL.clsUserRights
    Dim objRights As New ShowUserRightSetting

    ''' <summary>
    ''' The User_Rights column of each right and the main-window items it opens.
    ''' </summary>
    Private Function rightItems() As Dictionary(Of String, Object())
        Dim f As FrmMainForm = FrmMainForm
        Dim d As New Dictionary(Of String, Object())
        d.Add("Add_Customer", {f.AddCustomerToolStripMenuItem1})
        d.Add("Edit_Customer", {f.EditCustomerToolStripMenuItem1, f.lblCust})
        d.Add("Import_Customer", {f.ImportCustomerToolStripMenuItem1})
        d.Add("Add_Payee", {f.AddPayeeToolStripMenuItem})
        d.Add("Edit_Payee", {f.EditPayeeToolStripMenuItem1, f.lblPayee})
        d.Add("Import_Payee", {f.ImportPayeeToolStripMenuItem1})
        d.Add("Add_User", {f.AddUserToolStripMenuItem})
        d.Add("Edit_User", {f.EditUserToolStripMenuItem, f.lblEditUser})
        d.Add("Add_Deposit_Type", {f.AddDepositTypeToolStripMenuItem1})
        d.Add("Add_Deposit_Detail", {f.AddDepositDetailToolStripMenuItem1, f.lblDeposit})
        d.Add("Import_Deposit_Detail", {f.ImportDepositDetailToolStripMenuItem})
        d.Add("Add_Withdrawal_Type", {f.AddWithdrawalTypeToolStripMenuItem1})
        d.Add("Add_Withdrawal_Detail", {f.AddWithdwlDetailToolStripMenuItem, f.lblWithdrawal})
        d.Add("Bank_Reconciliation", {f.BankReconciliationToolStripMenuItem3, f.lblRecon})
        d.Add("Bank_Reconciiation_Report", {f.BankReconciliationToolStripMenuItem4})
        d.Add("BankWise_Report", {f.BankwiseReportToolStripMenuItem1})
        d.Add("Deposit_Report", {f.DepositReportToolStripMenuItem1})
        d.Add("Postdated_Cheque_Report", {f.PostDatedToolStripMenuItem})
        d.Add("PayeeWise_Report", {f.PayeeWiseReportToolStripMenuItem1})
        d.Add("Print_LastCheque", {f.PrintLastChequeToolStripMenuItem2})
        d.Add("Batch_Printing", {f.BatchPrintingToolStripMenuItem2, f.lblBatch})
        d.Add("Manage_ACCategory", {f.ManageACCategoriesToolStripMenuItem})
        d.Add("Manage_ACCode", {f.ManageACCodesToolStripMenuItem})
        d.Add("Edit_Voucher", {f.EditVoucherToolStripMenuItem, f.lblCancelVoucher})
        d.Add("Alignment", {f.lblAlign})
        d.Add("Company", {f.EditCompanyToolStripMenuItem, f.lblCompany})
        d.Add("Bank_Setup", {f.BankToolStripMenuItem, f.lblBank})
        d.Add("Cancel_Cheque", {f.EditChequeToolStripMenuItem1, f.lblCancelCheque})
        d.Add("Edit_Deposit", {f.EditDepositToolStripMenuItem, f.lblEditDeposit})
        d.Add("BackupDB", {f.DBBackupToolStripMenuItem, f.lblBackupDB})
        d.Add("Default_Printer", {f.lblDefaultPrinter})
        d.Add("Voucher", {f.VoucherSetupToolStripMenuItem, f.lblVoucher})
        d.Add("Deposit_Receipt", {f.DepositWithReceiptToolStripMenuItem})
        d.Add("Config_Deposit_Receipt", {f.DepositReceiptToolStripMenuItem})
        d.Add("Config_Voucher_Receipt", {f.VoucherReceiptToolStripMenuItem})
        d.Add("Config_Amount_Format", {f.AmountFormatToolStripMenuItem1})
        d.Add("Account_Report", {f.ACReportToolStripMenuItem})
        d.Add("Cheque_Book_Report", {f.ChequeBookReportToolStripMenuItem})
        d.Add("Sale_Tax_Report", {f.SalesTaxReportToolStripMenuItem1})
        d.Add("Advanced_Search", {f.AdvancedSearchToolStripMenuItem, f.lblAdvSearch})
        d.Add("Withdrawal_Report", {f.WithdrawalVoucherReportToolStripMenuItem})
        d.Add("Voucher_Items", {f.ItemListToolStripMenuItem1})
        d.Add("Change_DB_Connection", {f.ChangeDBConnectionToolStripMenuItem})
        d.Add("Reset_Database", {f.ResetDatabaseToolStripMenuItem1})
        d.Add("Setup_Printer", {f.SetupPrinterToolStripMenuItem})
        Return d
    End Function

    ''' <summary>
    ''' Sets SubMain.AddUser, DepositPrintRange and AddAmtFormat to whether the edition in
    ''' SoftwareType holds that right. Touches no form, so the splash screen's worker may call it.
    ''' </summary>
    Public Sub define_ProgramRight()
        Try
            Dim dt As DataTable = objRights.add_Nodes()
            AddUser = hasRight(dt, "Add_User")
            DepositPrintRange = hasRight(dt, "Deposit_Print_Range")
            AddAmtFormat = hasRight(dt, "Add_Amount_Format")
        Catch ex As Exception
        End Try
    End Sub

    Private Function hasRight(ByVal dt As DataTable, ByVal name As String) As Boolean
        If dt Is Nothing Then Return False
        Return dt.Select("Rights='" & name & "'").Length > 0
    End Function

    ''' <summary>
    ''' Enables every menu item and tile that Lite_Rights may have disabled.
    ''' </summary>
    Public Sub Enable_All()
        Try
            For Each items As Object() In rightItems().Values
                For Each item As Object In items
                    item.Enabled = True
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disables each item whose right is missing from the edition's list or is not granted in the
    ''' User_Rights row of LoginName. With no rights row only the edition decides; no edition lists
    ''' Config_Voucher_Receipt, so only the user's row decides that one.
    ''' </summary>
    Public Sub Lite_Rights(ByVal LoginName As String, ByVal CompID As Integer)
        Try
            Dim dtEdition As DataTable = objRights.add_Nodes()
            Dim dtUser As DataTable = oBLUserRights.SelectbyUserID(LoginName)
            For Each right As KeyValuePair(Of String, Object()) In rightItems()
                Dim allowed As Boolean = hasRight(dtEdition, right.Key) OrElse right.Key = "Config_Voucher_Receipt"
                If allowed AndAlso dtUser IsNot Nothing AndAlso dtUser.Rows.Count > 0 AndAlso dtUser.Columns.Contains(right.Key) Then
                    Dim value As Object = dtUser.Rows(0).Item(right.Key)
                    allowed = Not IsDBNull(value) AndAlso CBool(value)
                End If
                For Each item As Object In right.Value
                    item.Enabled = allowed
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
