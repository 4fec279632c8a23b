' Opens the application's tool screens as tabs in the radMainForm page view, with one click
' handler per action label. Each handler first looks for a page whose Text equals its caption and,
' if one exists, just selects it; otherwise it docks radMainForm into SplitPanel2, sets
' showPanel1, increments pageIndex, and adds a new page that hosts a newly built screen docked to
' fill it. The withdrawal handler first reads the voucher setup for CompID through oBLVoucher and
' will not open while the payment voucher is inactive. The cheque alignment handler also rebuilds
' the split-panel layout from ddlViewMode and showPanel1 before opening its tab. Every handler
' catches exceptions, but only the alignment handler shows them; the others return silently.
Imports Telerik.WinControls.UI

Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Business-layer voucher setup object queried by lblWithdrawal_Click with SelectAll(CompID);
    ''' it must be assigned before that handler runs.
    ''' </summary>
    Dim oBLVoucher As BL.clsVoucherSetup
    ''' <summary>
    ''' Holds the last voucher setup result read by lblWithdrawal_Click; each click replaces it with
    ''' a fresh query result.
    ''' </summary>
    Dim dtVoucher As DataTable
    ''' <summary>
    ''' Decides whether lblAlign_Click makes lblToolTipText visible again after hiding it at the
    ''' start of the layout rebuild.
    ''' </summary>
    Private showTooltip As Boolean

#Region "Action Panel1"

    Private Sub lblVoucher_Click(sender As Object, e As EventArgs)

        Try
            Dim tbVoucherSetup As New RadPageViewPage

            Dim frmVoucher As New frmVoucherSetup

            ' The existing tab is found by comparing its Text with the caption assigned below, not
            ' by its Name, so both strings must stay identical; if they differ, every click adds
            ' another Voucher Setup tab.
            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                If page.Text = "Voucher Setup" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            ' Re-adds the page view to SplitPanel2 and docks it to fill before each new tab, so
            ' the tab is shown there whatever container held radMainForm before.
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            ' Marks that a tool tab has been opened; lblAlign_Click reads this flag to decide
            ' whether SplitPanel1 is shown again.
            showPanel1 = True
            ' Incremented once per newly created tab; reselecting an existing tab returns earlier
            ' and leaves it unchanged.
            pageIndex = pageIndex + 1

            tbVoucherSetup.Name = "tbVoucherSetup"
            tbVoucherSetup.Text = "Voucher Setup"
            tbVoucherSetup.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbVoucherSetup)
            ' Selecting the page before the screen is added means the tab is already active when
            ' its content appears.
            radMainForm.SelectedPage = tbVoucherSetup
            frmVoucher.Dock = DockStyle.Fill
            tbVoucherSetup.Controls.Add(frmVoucher)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblDefaultPrinter_Click(sender As Object, e As EventArgs)

        Try
            Dim tbSetupPrinter As New RadPageViewPage

            Dim frmDefPrinter As New frmDefaultPrinter

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                ' The lookup key is the same "Setup Printer" caption set on the new page further
                ' down.
                If page.Text = "Setup Printer" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            tbSetupPrinter.Name = "tbSetupPrinter"
            tbSetupPrinter.Text = "Setup Printer"
            tbSetupPrinter.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbSetupPrinter)
            radMainForm.SelectedPage = tbSetupPrinter
            frmDefPrinter.Dock = DockStyle.Fill
            tbSetupPrinter.Controls.Add(frmDefPrinter)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblRecon_Click(sender As Object, e As EventArgs)

        Try
            Dim tbBankRecon As New RadPageViewPage

            Dim frmRecon As New frmBankRecon

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                ' Comparison is whole-string equality, so this "Bank Reconciliation" tab and the
                ' separate "Bank" tab never match each other.
                If page.Text = "Bank Reconciliation" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            ' Name differs from the caption-based pattern, but only Text is used to find the tab
            ' again, so the Name has no effect on reuse.
            tbBankRecon.Name = "tbBankReconciliation"
            tbBankRecon.Text = "Bank Reconciliation"
            tbBankRecon.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbBankRecon)
            radMainForm.SelectedPage = tbBankRecon
            frmRecon.Dock = DockStyle.Fill
            tbBankRecon.Controls.Add(frmRecon)

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Action Panel2"

    Private Sub lblDeposit_Click(sender As Object, e As EventArgs)

        Try
            Dim tbDeposit As New RadPageViewPage

            Dim frmDeposit As New frmDepositDetail

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                ' A second click on the deposit action reuses this tab, so one deposit entry
                ' screen is open at a time.
                If page.Text = "Add Deposit Details" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            tbDeposit.Name = "tbAddDepositDetails"
            tbDeposit.Text = "Add Deposit Details"
            tbDeposit.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbDeposit)
            radMainForm.SelectedPage = tbDeposit
            frmDeposit.Dock = DockStyle.Fill
            tbDeposit.Controls.Add(frmDeposit)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblWithdrawal_Click(sender As Object, e As EventArgs)

        Try

            dtVoucher.Clear()
            ' The query result replaces the field's table, so later checks read only the rows
            ' returned for the current CompID.
            dtVoucher = oBLVoucher.SelectAll(CompID)
            ' An empty result means no voucher setup exists for the company and is reported the
            ' same way as an inactive voucher.
            If dtVoucher.Rows.Count = 0 Then
                MessageBox.Show("Payment Voucher is inactive. Please active Payment Voucher to use this feature.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Only the first row is read. A DBNull value becomes an empty string, which is treated
            ' the same as an inactive voucher.
            Dim valueVoucherActive As String = dtVoucher.Rows(0).Item("VoucherActive").ToString
            ' CBool accepts "True"/"False" and numeric text, so "1" lets the tab open and "0" or
            ' "False" shows the message; text it cannot convert raises an exception that the outer
            ' Catch absorbs, and no tab opens.
            If String.IsNullOrEmpty(valueVoucherActive) OrElse Not CBool(valueVoucherActive) Then
                MessageBox.Show("Payment Voucher is inactive. Please active Payment Voucher to use this feature.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The voucher check comes before the tab lookup, so an already open withdrawal tab is
            ' not reselected once the voucher has been made inactive.
            Dim tbWithdrawal As New RadPageViewPage

            Dim frmWithdrawal As New frmWithdrawalDetail

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                If page.Text = "Add Withdrawal Details" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            tbWithdrawal.Name = "tbAddWithdrawalDetails"
            tbWithdrawal.Text = "Add Withdrawal Details"
            tbWithdrawal.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbWithdrawal)
            radMainForm.SelectedPage = tbWithdrawal
            frmWithdrawal.Dock = DockStyle.Fill
            tbWithdrawal.Controls.Add(frmWithdrawal)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblBatch_Click(sender As Object, e As EventArgs)

        Try
            Dim tbBatch As New RadPageViewPage

            Dim frmBatch As New frmBatchPrinting

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                ' Caption "Batch Printing" is both the lookup key and the new tab's text.
                If page.Text = "Batch Printing" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            tbBatch.Name = "tbBatchPrinting"
            tbBatch.Text = "Batch Printing"
            tbBatch.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbBatch)
            radMainForm.SelectedPage = tbBatch
            frmBatch.Dock = DockStyle.Fill
            tbBatch.Controls.Add(frmBatch)

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Action Panel3"

    Private Sub lblCancelVoucher_Click(sender As Object, e As EventArgs)

        Try
            Dim tbVoucherEdit As New RadPageViewPage

            Dim frmVoucherEdit As New frmVoucherEdit

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                ' This handler opens the "Edit Voucher" screen; its tab caption is unrelated to
                ' the handler's name.
                If page.Text = "Edit Voucher" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            tbVoucherEdit.Name = "tbVoucherEdit"
            tbVoucherEdit.Text = "Edit Voucher"
            tbVoucherEdit.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbVoucherEdit)
            radMainForm.SelectedPage = tbVoucherEdit
            frmVoucherEdit.Dock = DockStyle.Fill
            tbVoucherEdit.Controls.Add(frmVoucherEdit)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblEditDeposit_Click(sender As Object, e As EventArgs)

        Try
            Dim tbEditDeposit As New RadPageViewPage

            Dim frmEditDeposit As New frmEditDepositDetail

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                ' "Edit Deposit" is distinct from "Add Deposit Details", so the add and edit
                ' deposit screens can be open in separate tabs at once.
                If page.Text = "Edit Deposit" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            tbEditDeposit.Name = "tbEditDeposit"
            tbEditDeposit.Text = "Edit Deposit"
            tbEditDeposit.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbEditDeposit)
            radMainForm.SelectedPage = tbEditDeposit
            frmEditDeposit.Dock = DockStyle.Fill
            tbEditDeposit.Controls.Add(frmEditDeposit)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblAlign_Click(sender As Object, e As EventArgs)

        Try
            ' Collapses and hides every panel first, so only the panels chosen by the view mode
            ' below are shown again; a view mode index other than 0 or 1 leaves them all hidden.
            Me.SplitPanel1.Collapsed = True
            Me.SplitPanel2.Collapsed = True
            Me.RadScrollablePanel1.Hide()
            Me.SplitPanel1.Hide()
            Me.SplitPanel2.Hide()
            ' The tooltip label is hidden during the layout rebuild and shown again at the end, or
            ' on the reselect path, only when showTooltip is set.
            Me.lblToolTipText.Visible = False

            ' View mode 0 restores the scrollable panel; SplitPanel1 and SplitPanel3 return only
            ' once a tool tab has set showPanel1, otherwise just SplitPanel2 is shown.
            If Me.ddlViewMode.SelectedIndex = 0 Then
                If Me.showPanel1 Then
                    Me.SplitPanel1.Collapsed = False
                    Me.SplitPanel2.Collapsed = False
                    Me.SplitPanel3.Collapsed = False
                    Me.RadScrollablePanel1.Show()
                    Me.SplitPanel1.Show()
                    Me.SplitPanel2.Show()
                    Me.SplitPanel3.Show()
                Else
                    Me.RadScrollablePanel1.Show()
                    Me.SplitPanel2.Collapsed = False
                    Me.SplitPanel2.Show()
                End If
            End If
            ' View mode 1 leaves the scrollable panel and SplitPanel3 hidden, showing SplitPanel2
            ' and, after a tool tab has been opened, SplitPanel1.
            If Me.ddlViewMode.SelectedIndex = 1 Then
                Me.SplitPanel2.Collapsed = False
                Me.SplitPanel2.Show()
                If Me.showPanel1 Then
                    Me.SplitPanel1.Collapsed = False
                    Me.SplitPanel1.Show()
                End If
            End If

            Dim tbChequeAlignment As New RadPageViewPage

            Dim frmChequeAlignment As New frmChequeForm

            ' The layout above is applied before this lookup, so reselecting an existing alignment
            ' tab still rebuilds the panels.
            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                If page.Text = "Cheque Alignment" Then
                    radMainForm.SelectedPage = page
                    ' Leaving here skips the tooltip restore at the end, so the tooltip label
                    ' is restored here when the alignment tab is only reselected.
                    If Me.showTooltip Then
                        Me.lblToolTipText.Visible = True
                    End If
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            ' The layout was already chosen with the old flag: if showPanel1 was False when this
            ' tab is first opened, SplitPanel1 stays hidden until the next alignment click, which
            ' then sees True.
            showPanel1 = True
            pageIndex = pageIndex + 1

            tbChequeAlignment.Name = "tbChequeAlignment"
            tbChequeAlignment.Text = "Cheque Alignment"
            tbChequeAlignment.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbChequeAlignment)
            radMainForm.SelectedPage = tbChequeAlignment
            frmChequeAlignment.Dock = DockStyle.Fill
            tbChequeAlignment.Controls.Add(frmChequeAlignment)

            If Me.showTooltip Then
                Me.lblToolTipText.Visible = True
            End If
        Catch ex As Exception
            ' Unlike the other handlers, this one shows the full exception text instead of
            ' discarding it.
            MessageBox.Show(ex.ToString())
        End Try

    End Sub

#End Region

#Region "User Maintenance"

    Private Sub lblEditUser_Click(sender As Object, e As EventArgs)

        Try
            Dim tbEditUser As New RadPageViewPage

            Dim frmUserSetup As New frmUser

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                ' The user screen opens under the "Edit User" caption, which is also its reuse
                ' key.
                If page.Text = "Edit User" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            tbEditUser.Name = "tbEditUser"
            tbEditUser.Text = "Edit User"
            tbEditUser.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbEditUser)
            radMainForm.SelectedPage = tbEditUser
            frmUserSetup.Dock = DockStyle.Fill
            tbEditUser.Controls.Add(frmUserSetup)

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Bank Maintenance"

    Private Sub lblBank_Click(sender As Object, e As EventArgs)

        Try
            Dim tbBank As New RadPageViewPage

            Dim frmBankSetup As New frmBankDetail

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                ' The short caption "Bank" matches only a tab titled exactly "Bank".
                If page.Text = "Bank" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            tbBank.Name = "tbBank"
            tbBank.Text = "Bank"
            tbBank.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbBank)
            radMainForm.SelectedPage = tbBank
            frmBankSetup.Dock = DockStyle.Fill
            tbBank.Controls.Add(frmBankSetup)

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Company Details"

    Private Sub lblCompany_Click(sender As Object, e As EventArgs)

        Try
            Dim tbCompany As New RadPageViewPage

            ' As in the other handlers, the form is built before any page is added, so an exception
            ' in its constructor leaves no empty "Edit Company" tab behind.
            Dim frmComp As New frmCompany

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                ' Reselecting an open "Edit Company" tab keeps its current screen and drops the
                ' newly built frmCompany.
                If page.Text = "Edit Company" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            tbCompany.Name = "tbEditCompany"
            tbCompany.Text = "Edit Company"
            tbCompany.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbCompany)
            radMainForm.SelectedPage = tbCompany
            frmComp.Dock = System.Windows.Forms.DockStyle.Fill
            tbCompany.Controls.Add(frmComp)

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Cancel Cheque"

    Private Sub lblCancelCheque_Click_1(sender As Object, e As EventArgs)

        Try
            Dim tbEditCheque As New RadPageViewPage

            Dim frmEditCheque As New frmEditCheque

            For Each page As Telerik.WinControls.UI.RadPageViewPage In radMainForm.Pages
                ' This handler's tab is titled "Manage Cheque", and that title is the key used to
                ' find it again on a later click.
                If page.Text = "Manage Cheque" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If

            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            ' Name and Text follow the same pattern here, though only Text is used for reuse.
            tbEditCheque.Name = "tbManageCheque"
            tbEditCheque.Text = "Manage Cheque"
            tbEditCheque.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tbEditCheque)
            radMainForm.SelectedPage = tbEditCheque
            frmEditCheque.Dock = DockStyle.Fill
            tbEditCheque.Controls.Add(frmEditCheque)

        Catch ex As Exception

        End Try

    End Sub

#End Region


End Class
End Namespace
