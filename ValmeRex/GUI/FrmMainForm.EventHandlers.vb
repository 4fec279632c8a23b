' Routes the main form's navigation labels and one menu item to the screens they open. Most
' handlers follow one sequence: ask checkPanelControls whether the current view may be replaced,
' call show_splitpanel in most cases, strip SplitPanel2 of its children apart from the
' lblToolTipText label, then add a new user control docked to fill the panel. The two withdrawal
' entry points add a gate that reads the company's voucher settings through oBLVoucher before the
' withdrawal screen is added. The remaining handlers open separate windows, hand an address to the
' shell or end the application.
Namespace GUI
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

#Region " Event Handlers "

    ''' <summary>
    ''' Menu-item twin of lblWithdrawal_Click. It runs the same checks and opens the same
    ''' frmWithdrawalDetail screen, so a change to the voucher gate has to be made in both handlers.
    ''' </summary>
    Private Sub AddWithdwlDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddWithdwlDetailToolStripMenuItem.Click

        Try

            ' When checkPanelControls returns False the handler stops before the panel is touched,
            ' so the current view stays in place.
            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            ' Removes children whose Name differs from lblToolTipText, so that label stays in
            ' SplitPanel2 across screen switches.
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next

            ' The table held in dtVoucher is emptied and then replaced by the fresh result for
            ' SubMain.CompID, so the check below sees the company's current voucher settings.
            dtVoucher.Clear()
            dtVoucher = oBLVoucher.SelectAll(SubMain.CompID)
            ' A company with no voucher row is treated like an inactive voucher. The message is
            ' shown and nothing is added, which leaves SplitPanel2 without the view removed above.
            If dtVoucher.Rows.Count = 0 Then
                MessageBox.Show("Payment Voucher is inactive. Please active Payment Voucher to use this feature.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            Else
                ' Only the first row is consulted. Its VoucherActive value becomes text and is
                ' compared with False: a stored False gives "False", matches, and blocks the
                ' screen, while a stored True lets the handler continue.
                If dtVoucher.Rows(0)("VoucherActive").ToString = False Then
                    MessageBox.Show("Payment Voucher is inactive. Please active Payment Voucher to use this feature.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            End If

            ' Reached only after the voucher gate passes.
            Dim frmWithdrawal As New frmWithdrawalDetail
            frmWithdrawal.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmWithdrawal)
        Catch ex As Exception
            ' Errors are reported with the exception's message text only.
            MessageBox.Show(ex.Message)

        End Try
    End Sub
    
    ''' <summary>
    ''' The lblPayee label opens the frmEditCust screen.
    ''' </summary>
    Private Sub lblPayee_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles lblPayee.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' The matching lblCust handler below opens frmEditPayee instead.
            Dim frmEditDetail As New frmEditCust
            frmEditDetail.Dock = DockStyle.Fill
            ' Unlike lblVoucher_Click, an exception in this handler ends it without showing any
            ' message.
            SplitPanel2.Controls.Add(frmEditDetail)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblCust_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles lblCust.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' The lblCust label opens the frmEditPayee screen.
            Dim frmEditDetail As New frmEditPayee
            frmEditDetail.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmEditDetail)
        Catch ex As Exception

        End Try

    End Sub
 
    Private Sub lblVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVoucher.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' The voucher setup screen has no voucher gate, so it stays reachable while
            ' VoucherActive is False, unlike the withdrawal screens.
            Dim frmVoucher As New frmVoucherSetup
            frmVoucher.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmVoucher)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub lblDefaultPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDefaultPrinter.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' Opens the default printer settings view in the panel.
            Dim frmDefaultPrintr As New frmDefaultPrinter
            frmDefaultPrintr.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmDefaultPrintr)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike most menu handlers, this one does not call show_splitpanel before swapping panels.
    ''' </summary>
    Private Sub lblRecon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRecon.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            Dim BankRecon As New frmBankRecon
            BankRecon.Dock = DockStyle.Fill
            ' Dock is set before the control is added, so the reconciliation screen fills
            ' SplitPanel2 from its first layout.
            SplitPanel2.Controls.Add(BankRecon)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub lblDeposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDeposit.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' The deposit screen has no voucher gate, in contrast to the withdrawal handlers.
            Dim frmDepositDetails As New frmDepositDetail
            frmDepositDetails.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmDepositDetails)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblWithdrawal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWithdrawal.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next

            ' Same gate as the menu-item handler: with no voucher row, or a first row whose
            ' VoucherActive reads False, the withdrawal screen is not opened.
            dtVoucher.Clear()
            dtVoucher = oBLVoucher.SelectAll(SubMain.CompID)
            If dtVoucher.Rows.Count = 0 Then
                MessageBox.Show("Payment Voucher is inactive. Please active Payment Voucher to use this feature.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            Else
                If dtVoucher.Rows(0)("VoucherActive").ToString = False Then
                    MessageBox.Show("Payment Voucher is inactive. Please active Payment Voucher to use this feature.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            End If


            ' Reached only when a voucher row exists and its first row does not read False.
            Dim frmWithdrawal As New frmWithdrawalDetail
            frmWithdrawal.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmWithdrawal)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub lblBatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBatch.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' Opens the batch printing screen. As with the other handlers that have an empty
            ' Catch, failures here show no message.
            Dim frmBatch As New frmBatchPrinting
            frmBatch.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmBatch)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Like lblRecon_Click, this handler skips show_splitpanel.
    ''' </summary>
    Private Sub lblCancelVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCancelVoucher.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' lblCancelVoucher opens the frmVoucherEdit screen.
            Dim frmViewVoucher As New frmVoucherEdit
            frmViewVoucher.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmViewVoucher)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Skips show_splitpanel like the other edit and cancel handlers.
    ''' </summary>
    Private Sub lblEditDeposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEditDeposit.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' Opens the deposit edit screen without the voucher gate.
            Dim frmEditDeposit As New frmEditDepositDetail
            frmEditDeposit.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmEditDeposit)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblBackupDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackupDB.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' Opens the database backup screen in the panel.
            Dim frmBackup As New frmBackupDB
            frmBackup.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmBackup)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblAlign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAlign.Click
        Try
            ' Bypasses checkPanelControls and SplitPanel2 altogether. ChequeForm is prepared with
            ' an empty string argument, then shown modally, so the main form waits until it
            ' closes.
            ChequeForm.From_Cheque_Printing("")

            ChequeForm.ShowDialog()
        Catch ex As Exception
            ' Shows the full exception text including the stack trace, unlike the ex.Message used
            ' elsewhere.
            MessageBox.Show(ex.ToString)
        End Try
        
    End Sub

    Private Sub lblEditUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEditUser.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' Opens the user editing screen in the panel.
            Dim frmUsr As New frmUser
            frmUsr.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmUsr)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblBank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBank.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            Dim frmBnk As New frmBankDetail
            ' Here the control is added before Dock is set. Setting Dock on a control that already
            ' has a parent makes the parent lay it out again, so the bank screen still fills the
            ' panel.
            SplitPanel2.Controls.Add(frmBnk)
            frmBnk.Dock = DockStyle.Fill
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCompany.Click
        Try

            If checkPanelControls() = False Then Exit Sub
            show_splitpanel()
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            Dim frmCom As New frmCompany
            ' Same add-then-dock order as lblBank_Click, with the same filled result.
            SplitPanel2.Controls.Add(frmCom)
            frmCom.Dock = DockStyle.Fill
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Skips show_splitpanel like the other cancel and edit handlers.
    ''' </summary>
    Private Sub lblCancelCheque_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles lblCancelCheque.Click
        Try


            If checkPanelControls() = False Then Exit Sub
            For Each ctrl In SplitPanel2.Controls
                If ctrl.Name <> "lblToolTipText" Then

                    SplitPanel2.Controls.Remove(ctrl)
                End If
            Next
            ' lblCancelCheque opens the frmEditCheque screen.
            Dim frmEditCheck As New frmEditCheque
            frmEditCheck.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(frmEditCheck)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblRegKey_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblRegKey.Click
        Try

            ' Show opens the registration form modeless and skips checkPanelControls, so the main
            ' form stays usable and its panel is left untouched.
            frmRegistrationForm.Show()

        Catch ex As Exception

        End Try
    End Sub


    Private Sub lblBuyNow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblBuyNow.Click
        Try

            ' Process.Start hands the address to the shell, which opens it with the system's
            ' default handler. Any failure to launch is ignored without a message.
            System.Diagnostics.Process.Start("http://secure.shop.example/")

        Catch ex As Exception

        End Try

    End Sub


   
    Private Sub lblExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblExit.Click
        ' Application.Exit closes the forms on the message loop without calling
        ' checkPanelControls, so the state of the current view is not checked first.
        Application.Exit()
    End Sub

#End Region

End Class
End Namespace
