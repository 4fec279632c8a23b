' Handles the main form's maintenance menu commands, most of which open a screen as a tab in the
' radMainForm page view. Each tab handler first scans the existing pages for its fixed caption. If
' it finds one, it just selects that page and returns, so repeated clicks reuse one tab per
' screen. Otherwise it hosts radMainForm in SplitPanel2, sets the shared showPanel1 flag and bumps
' the shared pageIndex counter, then adds a new captioned page, selects it and docks a freshly
' created child control inside it. The font and printing handlers instead show separate forms
' through their Visual Basic default instances.
Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Opens or reselects the Edit Company tab. The caption tested in the loop must equal the
    ''' tb.Text set below, character for character, or every click adds another tab with the same
    ''' caption. The empty Catch swallows any exception, so a failure can leave the click with no
    ''' visible effect after some of the steps below have already run.
    ''' </summary>
    Private Sub EditCompanyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            ' Only captions are compared; page Name values play no part, and the first page with a
            ' matching caption is the one selected.
            For Each page In radMainForm.Pages
                If page.Text = "Edit Company" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            ' Adding radMainForm to SplitPanel2's controls moves it there from any other parent,
            ' since a WinForms control has one parent at a time. Doing this on every new tab keeps
            ' the page view in that panel whichever screen is opened first.
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            ' showPanel1 is set to True on every new tab, and no handler in this file ever sets it
            ' back to False.
            showPanel1 = True
            ' pageIndex rises only when a new tab is built, never when an existing tab is
            ' reselected, because the earlier Exit Sub skips this line.
            pageIndex += 1
            tb.Name = "tbEditCompany"
            tb.Text = "Edit Company"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            ' The page is added to Pages before it is made the SelectedPage, so selection always
            ' targets a page the view already contains.
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            Dim FrmC As New frmCompany
            ' Fill docking makes the child control resize with the tab page instead of keeping its
            ' designed size.
            FrmC.Dock = DockStyle.Fill
            tb.Controls.Add(FrmC)

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Shows the default instance of Form1 without blocking, so the main form stays visible and
    ''' usable while it is open.
    ''' </summary>
    Private Sub TestFontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form1.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hides the main form, then ShowDialog blocks this handler until the cheque form closes.
    ''' Nothing in this handler makes the main form visible again after the dialog returns.
    ''' </summary>
    Private Sub ChequePrintingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Visible = False
            FrmTourIssuedCheque.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same hide-then-modal sequence as cheque printing, but for the batch printing form.
    ''' </summary>
    Private Sub BatchPrintingToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Visible = False
            FrmTourBatchPrinting.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same hide-then-modal sequence, for the cheque-with-voucher printing form.
    ''' </summary>
    Private Sub ChequeVoucherPrintingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Visible = False
            FrmTourIssuedChqwithVou.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same open-or-reselect sequence as Edit Company, keyed on the caption "Add User"
    ''' and hosting a new frmAddUser.
    ''' </summary>
    Private Sub AddUserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmNewUser As New frmAddUser
            For Each page In radMainForm.Pages
                If page.Text = "Add User" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbAddUser"
            tb.Text = "Add User"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb

            frmNewUser.Dock = DockStyle.Fill
            tb.Controls.Add(frmNewUser)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same open-or-reselect sequence, keyed on "Edit User" and hosting a new frmUser.
    ''' </summary>
    Private Sub EditUserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmU As New frmUser
            For Each page In radMainForm.Pages
                If page.Text = "Edit User" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbEditUser"
            tb.Text = "Edit User"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            frmU.Dock = DockStyle.Fill
            tb.Controls.Add(frmU)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Follows the same open-or-reselect sequence, keyed on "Bank" and hosting a new frmBankDetail.
    ''' </summary>
    Private Sub BankToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmB As New frmBankDetail
            For Each page In radMainForm.Pages
                If page.Text = "Bank" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbBank"
            tb.Text = "Bank"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            frmB.Dock = DockStyle.Fill
            tb.Controls.Add(frmB)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same open-or-reselect sequence, keyed on "Add Customer" and hosting a new
    ''' frmAddCustomer.
    ''' </summary>
    Private Sub AddCustomerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmAddCust As New frmAddCustomer
            For Each page In radMainForm.Pages
                If page.Text = "Add Customer" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbAddCustomer"
            tb.Text = "Add Customer"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            frmAddCust.Dock = DockStyle.Fill
            tb.Controls.Add(frmAddCust)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The duplicate check matches the caption "Edit Customer" even though the hosted control is
    ''' frmEditPayee. Changing the caption in only one of its two places means an existing tab is no
    ''' longer found and reused.
    ''' </summary>
    Private Sub EditCustomerToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmEditCustomer As New frmEditPayee
            For Each page In radMainForm.Pages
                If page.Text = "Edit Customer" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbEditCust"
            tb.Text = "Edit Customer"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            frmEditCustomer.Dock = DockStyle.Fill
            tb.Controls.Add(frmEditCustomer)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same open-or-reselect sequence, keyed on "Import Customer" and hosting a new
    ''' frmImportCust.
    ''' </summary>
    Private Sub ImportCustomerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmImportC As New frmImportCust
            For Each page In radMainForm.Pages
                If page.Text = "Import Customer" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbImportCustomer"
            tb.Text = "Import Customer"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            frmImportC.Dock = DockStyle.Fill
            tb.Controls.Add(frmImportC)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same open-or-reselect sequence, keyed on "Add Withdrawal Type" and hosting a new
    ''' frmWithdrawalType.
    ''' </summary>
    Private Sub AddWithdrawalTypeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmWType As New frmWithdrawalType
            For Each page In radMainForm.Pages
                If page.Text = "Add Withdrawal Type" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbAddWithdrawalType"
            tb.Text = "Add Withdrawal Type"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            frmWType.Dock = DockStyle.Fill
            tb.Controls.Add(frmWType)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other tab handlers, this one first checks the payment voucher setting and refuses
    ''' to open when that setting is off. It also reports exceptions instead of hiding them. The
    ''' check runs before the page search, so even reselecting an already open tab requires the
    ''' setting to still be on.
    ''' </summary>
    Private Sub AddWithdwlDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The current table is emptied and then replaced by a fresh query result for the
            ' current CompID. Only the first row of that result is consulted below.
            dtVoucher.Clear()
            dtVoucher = oBLVoucher.SelectAll(CompID)
            ' A result with no rows is treated like an inactive voucher: the same message appears
            ' and no tab is opened or selected.
            If dtVoucher.Rows.Count = 0 Then
                MessageBox.Show("Payment Voucher is inactive. Please active Payment Voucher to use this feature.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The flag is read as text and passed to CBool, which accepts "True"/"False" or
            ' numeric text such as "1". Any other text throws an InvalidCastException, which the
            ' Catch reports in a message, and no tab opens.
            If CBool(dtVoucher.Rows(0).Item("VoucherActive").ToString) = False Then
                ' The wording matches the empty-result message above, so the user cannot tell a
                ' missing voucher row from a switched-off one.
                MessageBox.Show("Payment Voucher is inactive. Please active Payment Voucher to use this feature.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmWDetail As New frmWithdrawalDetail
            ' From here on the sequence matches the other tab handlers, keyed on "Add Withdrawal
            ' Details".
            For Each page In radMainForm.Pages
                If page.Text = "Add Withdrawal Details" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbAddWithdrawalDetails"
            tb.Text = "Add Withdrawal Details"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            frmWDetail.Dock = DockStyle.Fill
            tb.Controls.Add(frmWDetail)

        Catch ex As Exception
            ' Every failure in this handler ends here, including a failed query and a flag that
            ' CBool rejects. It appears as an error box titled with SubMain.appName.
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same open-or-reselect sequence, keyed on "Edit Deposit" and hosting a new
    ''' frmEditDepositDetail.
    ''' </summary>
    Private Sub EditDepositToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmdepD As New frmEditDepositDetail
            For Each page In radMainForm.Pages
                If page.Text = "Edit Deposit" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbEditDeposit"
            tb.Text = "Edit Deposit"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            frmdepD.Dock = DockStyle.Fill
            tb.Controls.Add(frmdepD)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Try block. An exception while building the Deposit Receipt Number tab
    ''' therefore propagates out of the click handler instead of being swallowed as in its
    ''' neighbours.
    ''' </summary>
    Private Sub DepositReceiptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim tb As New Telerik.WinControls.UI.RadPageViewPage
        Dim frmDepo As New frmConfigDepositReceipts
        For Each page In radMainForm.Pages
            If page.Text = "Deposit Receipt Number" Then
                radMainForm.SelectedPage = page
                Exit Sub
            End If
        Next
        SplitPanel2.Controls.Add(radMainForm)
        radMainForm.Dock = DockStyle.Fill
        showPanel1 = True
        pageIndex += 1
        tb.Name = "tbDepositReceiptNumber"
        tb.Text = "Deposit Receipt Number"
        tb.BackgroundImage = My.Resources.qsfModuleTop2
        radMainForm.Pages.Add(tb)
        radMainForm.SelectedPage = tb
        frmDepo.Dock = DockStyle.Fill
        tb.Controls.Add(frmDepo)

    End Sub

    ''' <summary>
    ''' Follows the same open-or-reselect sequence, keyed on "Amount Format" and hosting a new
    ''' frmAmountFormat.
    ''' </summary>
    Private Sub AmountFormatToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim FrmAM As New frmAmountFormat
            For Each page In radMainForm.Pages
                If page.Text = "Amount Format" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbAmountFormat"
            tb.Text = "Amount Format"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            FrmAM.Dock = DockStyle.Fill
            tb.Controls.Add(FrmAM)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same open-or-reselect sequence, keyed on "Change DB Connection". It differs only
    ''' in setting a property on the hosted control before that control is placed.
    ''' </summary>
    Private Sub ChangeDBConnectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmConnection As New frmConnectionStrings
            For Each page In radMainForm.Pages
                If page.Text = "Change DB Connection" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbChangeDBConnection"
            tb.Text = "Change DB Connection"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            ' FormName receives "Main" before the control is docked and added to the page, so the
            ' value is already set when the control joins the tab.
            frmConnection.FormName = "Main"
            frmConnection.Dock = DockStyle.Fill
            tb.Controls.Add(frmConnection)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The tab is found by its caption "Voucher Items", not by the page name tbItemList, so
    ''' changing tb.Name alone does not affect whether an open tab is reused.
    ''' </summary>
    Private Sub ItemListToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim tb As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmvItems As New frmVoucherItems
            For Each page In radMainForm.Pages
                If page.Text = "Voucher Items" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1
            tb.Name = "tbItemList"
            tb.Text = "Voucher Items"
            tb.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tb)
            radMainForm.SelectedPage = tb
            frmvItems.Dock = DockStyle.Fill
            tb.Controls.Add(frmvItems)
        Catch ex As Exception
        End Try
    End Sub


End Class
End Namespace
