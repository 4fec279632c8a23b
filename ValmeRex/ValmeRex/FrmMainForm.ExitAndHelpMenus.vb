' Handles the main window's exit sequence and several menu commands. On exit, exitMain reads the
' logged-in user's rights and saves which tab pages are open through oBLUser.DBUpdateTab, along
' with whether two side panels are collapsed. It can then offer a database backup before it
' confirms shutdown. The tab-opening handlers share one pattern: look in radMainForm for a
' RadPageViewPage by its caption and select it if found; otherwise dock radMainForm into
' SplitPanel2, increment pageIndex and add a new page that hosts a fill-docked user control.
' WritetoMainLayout stores the splitter widths and view settings in a text file under the startup
' folder, and the help items open addresses through the shell or show a modal about box.
#Region " Imports "

Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.IO

#End Region

Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

#Region " Variables "

    ''' <summary>
    ''' Company data object; the New Company Wizard handler calls SelectAll on it to count
    ''' companies, so if it is Nothing there the call raises and the empty Catch swallows it after
    ''' the page has already been added.
    ''' </summary>
    Private oBLCompany As BL.clsCompany
    ''' <summary>
    ''' Set True just before a confirmed shutdown and False when the user declines the exit prompt;
    ''' the backup path in exitMain leaves it unchanged.
    ''' </summary>
    Dim exitvar As Boolean

#End Region

#Region " New Code "

    ''' <summary>
    ''' Saves tab state first, then chooses between the backup page and the exit confirmation. Every
    ''' exception, including a failed rights lookup or conversion, lands in the empty Catch, so a
    ''' failure anywhere stops the sequence without closing the application.
    ''' </summary>
    Private Sub exitMain()
        Try
            ' Each flag starts False and becomes True only when an open page has the matching
            ' Name. They go to DBUpdateTab positionally, so a new tab needs a flag, a Case and a
            ' parameter in the same position in both calls.
            Dim boolAddPayee As Boolean = False
            Dim boolEditPayee As Boolean = False
            Dim boolAddCustomer As Boolean = False
            Dim boolEditCust As Boolean = False
            Dim boolImportPayee As Boolean = False
            Dim boolImportCustomer As Boolean = False
            Dim boolAddDepositType As Boolean = False
            Dim boolManageACCategories As Boolean = False
            Dim boolManageACCodes As Boolean = False
            Dim boolAddDepositDetails As Boolean = False
            Dim boolImportDeposit As Boolean = False
            Dim boolDepositwithReceipt As Boolean = False
            Dim boolDepositReport As Boolean = False
            Dim boolPostDatedChequeReport As Boolean = False
            Dim boolPayeeWiseReport As Boolean = False
            Dim boolBankWiseReport As Boolean = False
            Dim boolAccountReport As Boolean = False
            Dim boolChequeBookReport As Boolean = False
            Dim boolVoucherSetup As Boolean = False
            Dim boolBankReconciliation As Boolean = False
            Dim boolAddWithdrawalDetails As Boolean = False
            Dim boolBatchPrinting As Boolean = False
            Dim boolEditVoucher As Boolean = False
            Dim boolEditDeposit As Boolean = False
            Dim boolChequeAlignment As Boolean = False
            Dim boolAddUser As Boolean = False
            Dim boolEditUser As Boolean = False
            Dim boolBank As Boolean = False
            Dim boolEditCompany As Boolean = False
            Dim boolDBBackup As Boolean = False
            Dim boolNewCompanyWizard As Boolean = False
            Dim boolAddWithdrawalType As Boolean = False
            Dim boolDepositReceiptNumber As Boolean = False
            Dim boolAmountFormat As Boolean = False
            Dim boolChangeDBConnection As Boolean = False
            Dim boolItemList As Boolean = False
            Dim boolResetDatabase As Boolean = False
            Dim boolChequePrinting As Boolean = False
            Dim boolChequePrintingVoucher As Boolean = False
            Dim boolBankWiseReportReconciled As Boolean = False
            Dim boolPrintLastCheque As Boolean = False
            Dim boolManageCheque As Boolean = False
            Dim boolChequeTemplate As Boolean = False
            Dim boolSetupPrinter As Boolean = False
            Dim boolWithdrawalVoucherReport As Boolean = False
            Dim boolAdvancedSearch As Boolean = False
            Dim boolSalesTaxReport As Boolean = False
            Dim boolChangePassword As Boolean = False
            ' These two record whether SplitPanel3 and SplitPanel1 are collapsed at exit, as
            ' judged by their width below.
            Dim closeStatistic As Boolean = False
            Dim closeActiveBank As Boolean = False
            Dim dtuserRight As New DataTable

            ' Rights are looked up by login name and only the first row is read; if the table has
            ' no rows, the whole state save is skipped.
            dtuserRight = oBLUserRight.SelectbyUserID(SubMain.LoginName)
            If dtuserRight.Rows.Count > 0 Then
                ' The column is converted through its string form, so "True" and "False" parse
                ' while any other text raises FormatException and the Catch ends exitMain before
                ' any prompt.
                If Convert.ToBoolean(dtuserRight.Rows(0).Item("Save_User_Form").ToString()) = True Then
                    ' Pages are matched by Name, not caption, and each open page sets only its own
                    ' flag. For example, with Add Payee and Bank pages open, boolAddPayee and
                    ' boolBank become True and every other flag stays False; a Name matching no
                    ' Case changes nothing.
                    For Each pageRADPage As RadPageViewPage In Me.radMainForm.Pages
                        Select Case pageRADPage.Name
                            Case "tbAddPayee"
                                boolAddPayee = True
                                Exit Select
                            Case "tbEditPayee"
                                boolEditPayee = True
                                Exit Select
                            Case "tbAddCustomer"
                                boolAddCustomer = True
                                Exit Select
                            Case "tbEditCust"
                                boolEditCust = True
                                Exit Select
                            Case "tbImportPayee"
                                boolImportPayee = True
                                Exit Select
                            Case "tbImportCustomer"
                                boolImportCustomer = True
                                Exit Select
                            Case "tbAddDepositType"
                                boolAddDepositType = True
                                Exit Select
                            Case "tbManageACCategories"
                                boolManageACCategories = True
                                Exit Select
                            Case "tbManageACCodes"
                                boolManageACCodes = True
                                Exit Select

                            Case "tbAddDepositDetails"
                                boolAddDepositDetails = True
                                Exit Select
                            Case "tbImportDepositDetails"
                                boolImportDeposit = True
                                Exit Select
                            Case "tbImportDepositDetails"
                                boolDepositwithReceipt = True
                                Exit Select
                            Case "tbDepositReport"
                                boolDepositReport = True
                                Exit Select
                            Case "tbPostdatedChequeReport"
                                boolPostDatedChequeReport = True
                                Exit Select
                            Case "tbPayeeWiseReport"
                                boolPayeeWiseReport = True
                                Exit Select
                            Case "tbBankWiseReport"
                                boolBankWiseReport = True
                                Exit Select
                            Case "tbAccountReport"
                                boolAccountReport = True
                                Exit Select
                            Case "tbChequeBookReport"
                                boolChequeBookReport = True
                                Exit Select

                            Case "tbVoucherSetup"
                                boolVoucherSetup = True
                                Exit Select
                            Case "tbBankReconciliation"
                                boolBankReconciliation = True
                                Exit Select
                            Case "tbAddWithdrawalDetails"
                                boolAddWithdrawalDetails = True
                                Exit Select
                            Case "tbBatchPrinting"
                                boolBatchPrinting = True
                                Exit Select
                            Case "tbEditVoucher"
                                boolEditVoucher = True
                                Exit Select
                            Case "tbEditDeposit"
                                boolEditDeposit = True
                                Exit Select
                            Case "tbChequeAlignment"
                                boolChequeAlignment = True
                                Exit Select
                            Case "tbAddUser"
                                boolAddUser = True
                                Exit Select

                            Case "tbEditUser"
                                boolEditUser = True
                                Exit Select
                            Case "tbBank"
                                boolBank = True
                                Exit Select
                            Case "tbEditCompany"
                                boolEditCompany = True
                                Exit Select
                            Case "tbDBBackup"
                                boolDBBackup = True
                                Exit Select
                            Case "tbNewCompanyWizard"
                                boolNewCompanyWizard = True
                                Exit Select
                            Case "tbAddWithdrawalType"
                                boolAddWithdrawalType = True
                                Exit Select
                            Case "tbDepositReceiptNumber"
                                boolDepositReceiptNumber = True
                                Exit Select
                            Case "tbAmountFormat"
                                boolAmountFormat = True
                                Exit Select
                            Case "tbChangeDBConnection"
                                boolChangeDBConnection = True
                                Exit Select
                            Case "tbItemList"
                                boolItemList = True
                                Exit Select
                            Case "tbResetDatabase"
                                boolResetDatabase = True
                                Exit Select
                            Case "tbChequePrinting"
                                boolChequePrinting = True
                                Exit Select
                            Case "tbChequePrintingVoucher"
                                boolChequePrintingVoucher = True
                                Exit Select
                            Case "tbBankWiseReportReconciled"
                                boolBankWiseReportReconciled = True
                                Exit Select
                            Case "tbPrintLastCheque"
                                boolPrintLastCheque = True
                                Exit Select


                            Case "tbManageCheque"
                                boolManageCheque = True
                                Exit Select
                            Case "tbChqeueTemplate"
                                boolChequeTemplate = True
                                Exit Select
                            Case "tbSetupPrinter"
                                boolSetupPrinter = True
                                Exit Select

                            Case "tbWithdrawalVoucherReport"
                                boolWithdrawalVoucherReport = True
                                Exit Select

                            Case "tbAdvancedSearch"
                                boolAdvancedSearch = True
                                Exit Select

                            Case "tbSalesTaxReport"
                                boolSalesTaxReport = True
                                Exit Select

                            Case "tbChangePassword"
                                boolChangePassword = True
                                Exit Select
                        End Select

                    Next

                    ' A panel counts as collapsed only when its absolute width is exactly 25; any
                    ' other width, larger or smaller, is saved as open.
                    If SplitPanel3.SizeInfo.AbsoluteSize().Width = 25 Then
                        closeStatistic = True
                    Else
                        closeStatistic = False
                    End If
                    If SplitPanel1.SizeInfo.AbsoluteSize().Width = 25 Then
                        closeActiveBank = True
                    Else
                        closeActiveBank = False
                    End If
                    ' The flags are stored with the login name and company ID, so the saved tab
                    ' state belongs to that user and company pair.
                    oBLUser.DBUpdateTab(boolAddPayee, boolEditPayee, boolAddCustomer, boolEditCust, _
                                        boolImportPayee, boolImportCustomer, boolAddDepositType, _
                                        boolManageACCategories, boolManageACCodes, boolAddDepositDetails, _
                                        boolImportDeposit, boolDepositwithReceipt, boolDepositReport, _
                                        boolPostDatedChequeReport, boolPayeeWiseReport, boolBankWiseReport, _
                                        boolAccountReport, boolChequeBookReport, boolVoucherSetup, _
                                        boolBankReconciliation, boolAddWithdrawalDetails, boolBatchPrinting, _
                                        boolEditVoucher, boolEditDeposit, boolChequeAlignment, _
                                        boolAddUser, boolEditUser, boolBank, boolEditCompany, _
                                        boolDBBackup, boolNewCompanyWizard, boolAddWithdrawalType, boolDepositReceiptNumber, _
                                        boolAmountFormat, boolChangeDBConnection, boolItemList, boolResetDatabase, _
                                        boolChequePrinting, boolChequePrintingVoucher, boolBankWiseReportReconciled, boolPrintLastCheque, boolManageCheque, boolChequeTemplate, boolSetupPrinter, boolWithdrawalVoucherReport, boolAdvancedSearch, boolSalesTaxReport, boolChangePassword, closeStatistic, closeActiveBank, SubMain.LoginName, SubMain.CompID)
                Else
                    ' Reached when the user lacks the Save_User_Form right. No flag has been
                    ' touched on this path, so every tab flag and both panel flags are passed as
                    ' False.
                    oBLUser.DBUpdateTab(boolAddPayee, boolEditPayee, boolAddCustomer, boolEditCust, _
                                        boolImportPayee, boolImportCustomer, boolAddDepositType, _
                                        boolManageACCategories, boolManageACCodes, boolAddDepositDetails, _
                                        boolImportDeposit, boolDepositwithReceipt, boolDepositReport, _
                                        boolPostDatedChequeReport, boolPayeeWiseReport, boolBankWiseReport, _
                                        boolAccountReport, boolChequeBookReport, boolVoucherSetup, _
                                        boolBankReconciliation, boolAddWithdrawalDetails, boolBatchPrinting, _
                                        boolEditVoucher, boolEditDeposit, boolChequeAlignment, _
                                        boolAddUser, boolEditUser, boolBank, boolEditCompany, _
                                        boolDBBackup, boolNewCompanyWizard, boolAddWithdrawalType, boolDepositReceiptNumber, _
                                        boolAmountFormat, boolChangeDBConnection, boolItemList, boolResetDatabase, _
                                        boolChequePrinting, boolChequePrintingVoucher, boolBankWiseReportReconciled, boolPrintLastCheque, boolManageCheque, boolChequeTemplate, boolSetupPrinter, boolWithdrawalVoucherReport, boolAdvancedSearch, boolSalesTaxReport, boolChangePassword, closeStatistic, closeActiveBank, SubMain.LoginName, SubMain.CompID)
                End If
            End If

            ' A second lookup supplies BackupPrompt. Unlike the first one it is indexed without a
            ' row-count check, so an empty result raises at Rows(0) and the Catch ends the method
            ' with no prompt shown.
            Dim dtuserRights As DataTable = Nothing
            dtuserRights = oBLUserRight.SelectbyUserID(SubMain.LoginName)

            Dim Exitprompt As Boolean = False

            Exitprompt = Convert.ToBoolean(dtuserRights.Rows(0).Item("BackupPrompt").ToString())

            ' With BackupPrompt on, the user is asked about a backup first; No falls through to
            ' the normal exit confirmation, while Yes opens the backup page and leaves the
            ' application running.
            If Exitprompt Then
                Dim DBBackupPromp As Boolean = False
                If MessageBox.Show("Do you want to backup database?", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    DBBackupPromp = True
                Else
                    DBBackupPromp = False
                End If

                If DBBackupPromp Then
                    ' An existing "DB Backup" page is selected and the method returns, so a second
                    ' backup page is never added and the exit is abandoned.
                    Dim pgDBBackup As New RadPageViewPage
                    Dim frmDBBA As New frmBackupDB
                    For Each pageRADPage As RadPageViewPage In radMainForm.Pages
                        If pageRADPage.Text = "DB Backup" Then
                            radMainForm.SelectedPage = pageRADPage
                            Exit Sub
                        End If
                    Next
                    ' Re-hosts radMainForm in SplitPanel2, docks it to fill and increments
                    ' pageIndex once for the new page.
                    SplitPanel2.Controls.Add(radMainForm)
                    radMainForm.Dock = DockStyle.Fill
                    showPanel1 = True
                    pageIndex = pageIndex + 1
                    ' The loop at the top of exitMain maps this Name to boolDBBackup, so an open
                    ' backup page is recorded as open the next time state is saved.
                    pgDBBackup.Name = "tbDBBackup"
                    pgDBBackup.Text = "DB Backup"
                    pgDBBackup.BackgroundImage = My.Resources.qsfModuleTop2
                    radMainForm.Pages.Add(pgDBBackup)
                    radMainForm.SelectedPage = pgDBBackup
                    frmDBBA.Dock = DockStyle.Fill
                    ' exitMain ends here without closing anything, so after backing up the user
                    ' must choose exit again to leave.
                    pgDBBackup.Controls.Add(frmDBBA)

                Else
                    ' Declining keeps the application open and records exitvar as False.
                    If MessageBox.Show("Are you sure you want to exit from this application?", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' exitvar is set before Application.Exit so it already holds True while
                        ' the open forms are being closed. Me.Close comes first because Mono's
                        ' Application.Exit raises no FormClosed, and FormClosed writes the layout.
                        exitvar = True
                        Me.Close()
                        Application.Exit()
                    Else
                        exitvar = False
                    End If
                End If
            Else
                ' Taken when BackupPrompt is off: only the exit confirmation appears, with the
                ' same flag, close and exit order as the branch above.
                If MessageBox.Show("Are you sure you want to exit from this application?", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    exitvar = True
                    Me.Close()
                    Application.Exit()
                Else
                    exitvar = False
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Delegates to exitMain, which already catches its own exceptions, so this Try only guards the
    ''' call itself.
    ''' </summary>
    Private Sub RadLabel7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            exitMain()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Replaces the layout file with five asterisk-separated values: the widths of SplitPanel1,
    ''' SplitPanel2 and SplitPanel3, the view-mode index and SubMain.show_Instruction. For widths
    ''' 200, 600 and 250 with index 1, the text begins "200*600*250*1*" and ends with the
    ''' instruction value.
    ''' </summary>
    Private Sub WritetoMainLayout()
        Try
            Dim strLayout As String = Application.StartupPath & "\GridLayout\MainLayout.txt"
            ' The delete matters because OpenOrCreate does not truncate, so a shorter string
            ' written over an old file would leave its trailing characters. File.Delete does not
            ' raise for an absent file, but a missing GridLayout folder does, and the Catch then
            ' skips the write.
            File.Delete(strLayout)
            If Not File.Exists(strLayout) Then
                Dim fs As New FileStream(strLayout, FileMode.OpenOrCreate, FileAccess.Write)
                Dim sw As New StreamWriter(fs)
                sw.Write("")
                sw.Write(CStr(SplitPanel1.Width) & "*" & CStr(SplitPanel2.Width) & "*" & CStr(SplitPanel3.Width) & "*" & CStr(ddlViewMode.SelectedIndex) & "*" & CStr(SubMain.show_Instruction))
                ' The writer is closed before its stream so the buffered text is flushed into the
                ' file; an exception before this point skips both closes.
                sw.Close()
                fs.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens Voucher Setup in a tab, or focuses it when a page with that caption exists. The
    ''' duplicate check compares Text, so the caption set below and the string tested here must stay
    ''' identical or repeated pages appear.
    ''' </summary>
    Private Sub VoucherSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim pgVoucherSetup As New RadPageViewPage
            Dim frmVS As New frmVoucherSetup
            For Each pageRADPage As RadPageViewPage In radMainForm.Pages
                If pageRADPage.Text = "Voucher Setup" Then
                    radMainForm.SelectedPage = pageRADPage
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1
            ' exitMain compares this Name against its Case list, where it sets boolVoucherSetup.
            pgVoucherSetup.Name = "tbVoucherSetup"
            pgVoucherSetup.Text = "Voucher Setup"
            pgVoucherSetup.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(pgVoucherSetup)
            radMainForm.SelectedPage = pgVoucherSetup
            frmVS.Dock = DockStyle.Fill
            pgVoucherSetup.Controls.Add(frmVS)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same open-or-focus pattern for the page hosting frmVoucherEdit, keyed on the caption "Manage
    ''' Voucher".
    ''' </summary>
    Private Sub EditVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim pgEditVoucher As New RadPageViewPage
            Dim frmVE As New frmVoucherEdit
            For Each pageRADPage As RadPageViewPage In radMainForm.Pages
                If pageRADPage.Text = "Manage Voucher" Then
                    radMainForm.SelectedPage = pageRADPage
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1
            ' The Name given here is the value exitMain compares with its Case list when it saves
            ' open tabs.
            pgEditVoucher.Name = "tbVoucherEdit"
            pgEditVoucher.Text = "Manage Voucher"
            pgEditVoucher.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(pgEditVoucher)
            radMainForm.SelectedPage = pgEditVoucher
            frmVE.Dock = DockStyle.Fill
            pgEditVoucher.Controls.Add(frmVE)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the about form modally, so the main window takes no input until it is closed.
    ''' </summary>
    Private Sub AboutValmeRexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            frmCPAbout.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passing an address to Process.Start lets the shell's default handler, normally a browser,
    ''' open it; failures such as a missing handler are ignored.
    ''' </summary>
    Private Sub TechnicalQuestionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http://www.vendor.example/userguide/default.htm")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the contact page through the shell; the error-report item opens the same address.
    ''' </summary>
    Private Sub OnlineFeedbackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http://vendor.example/contact.html")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same target and behaviour as the feedback item.
    ''' </summary>
    Private Sub ErrorReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http://vendor.example/contact.html")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the New Company Wizard tab, then, for the Pro and Lite software types or the Trial
    ''' product type, enables or disables its menu item based on how many companies exist.
    ''' </summary>
    Private Sub NewCompanyWizardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim pgNewCompanyWizard As New RadPageViewPage
            For Each pageRADPage As RadPageViewPage In radMainForm.Pages
                If pageRADPage.Text = "New Company Wizard" Then
                    radMainForm.SelectedPage = pageRADPage
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1
            pgNewCompanyWizard.Name = "tbNewCompanyWizard"
            pgNewCompanyWizard.Text = "New Company Wizard"
            pgNewCompanyWizard.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(pgNewCompanyWizard)
            radMainForm.SelectedPage = pgNewCompanyWizard
            ' Unlike the other handlers, the wizard control is created only after the duplicate
            ' check passes.
            Dim CMP As New frmWizardFormUC
            CMP.Dock = DockStyle.Fill
            pgNewCompanyWizard.Controls.Add(CMP)
            ' VB's Or evaluates all three comparisons, and any one being true runs the count
            ' check; other types leave the menu item's Enabled state as it was.
            If SubMain.SoftwareType = "Pro" Or SubMain.SoftwareType = "Lite" Or SubMain.producttype = "Trial" Then
                Dim dt As New DataTable
                dt = oBLCompany.SelectAll()
                ' The item is disabled once more than one company row exists: 1 row keeps it
                ' enabled, 2 rows disable it. The count is taken when the page opens, so a company
                ' that the wizard adds afterwards is counted only on a later launch.
                If (dt.Rows.Count > 1) Then
                    NewCompanyWizardToolStripMenuItem.Enabled = False
                Else
                    NewCompanyWizardToolStripMenuItem.Enabled = True
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
End Namespace
