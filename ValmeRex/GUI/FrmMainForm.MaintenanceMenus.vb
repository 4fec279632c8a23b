' Menu handlers that swap the working screen shown in the right half of the main form's split
' container, plus two that open modal dialogs instead. Nearly every handler runs the same
' sequence: ask checkPanelControls whether a switch may happen, optionally call show_splitpanel,
' strip every control except lblToolTipText out of SplitPanel2, then create a fresh screen and
' dock it to fill the panel. SplitPanel2 is the shared state: whatever screen is in it is
' replaced, never stacked, and the tooltip label is the only control that survives every switch.
' Handlers differ only in the screen class they create, whether show_splitpanel is called first,
' and how exceptions are handled.
Namespace GUI
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm


#Region "System Maintenance"


    ''' <summary>
    ''' Opens the customer import screen in the right panel, using the full sequence of guard,
    ''' show_splitpanel, clearing and docking.
    ''' </summary>
    Private Sub ImportCustomerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ImportCustomerToolStripMenuItem1.Click
        Dim c As Object

        ' When checkPanelControls returns False the handler leaves at once, so the current screen
        ' and show_splitpanel are both left untouched.
        If checkPanelControls() = False Then
            Exit Sub
        End If
        ' show_splitpanel runs before the old screen is removed, while it is still in the panel.
        Call show_splitpanel()

        ' c is declared as Object, so c.Name below is resolved late-bound at run time against each
        ' control in the panel.
        For Each c In SplitPanel2.Controls
            ' Controls are matched by Name alone, so after the switch the panel holds the tooltip
            ' label plus exactly the one new screen added below.
            If c.Name <> "lblToolTipText" Then
                SplitPanel2.Controls.Remove(c)
            End If
        Next

        ' A new screen instance is created on every click, so reopening the same menu item starts
        ' from a fresh screen rather than restoring the previous one.
        Dim child As New frmImportCust()
        child.Dock = DockStyle.Fill
        SplitPanel2.Controls.Add(child)

    End Sub


    ''' <summary>
    ''' Shows the deposit type maintenance screen, following the same guard, show_splitpanel, clear
    ''' and add order as the customer import handler.
    ''' </summary>
    Private Sub AddDepositTypeToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AddDepositTypeToolStripMenuItem1.Click
        Dim c As Object

        If checkPanelControls() = False Then
            Exit Sub
        End If
        Call show_splitpanel()

        For Each c In SplitPanel2.Controls
            If c.Name <> "lblToolTipText" Then
                SplitPanel2.Controls.Remove(c)
            End If
        Next

        Dim child As New frmDepositType()

        SplitPanel2.Controls.Add(child)


        ' Dock is set after the control is already in the panel; changing Dock re-runs layout, so
        ' the result matches setting it before Add.
        child.Dock = DockStyle.Fill

    End Sub


    ''' <summary>
    ''' Shows the withdrawal type screen; its steps mirror the deposit type handler, including
    ''' docking after the add.
    ''' </summary>
    Private Sub AddWithdrawalTypeToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AddWithdrawalTypeToolStripMenuItem1.Click
        Dim c As Object

        If checkPanelControls() = False Then
            Exit Sub
        End If
        Call show_splitpanel()

        For Each c In SplitPanel2.Controls
            If c.Name <> "lblToolTipText" Then
                SplitPanel2.Controls.Remove(c)
            End If
        Next

        Dim child As New frmWithdrawalType()

        SplitPanel2.Controls.Add(child)


        child.Dock = DockStyle.Fill

    End Sub

    ''' <summary>
    ''' Shows the account category maintenance screen in the right panel.
    ''' </summary>
    Private Sub ManageACCategoriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManageACCategoriesToolStripMenuItem.Click
        Dim c As Object

        If checkPanelControls() = False Then
            Exit Sub
        End If
        Call show_splitpanel()

        For Each c In SplitPanel2.Controls
            If c.Name <> "lblToolTipText" Then
                SplitPanel2.Controls.Remove(c)
            End If
        Next

        Dim child As New frmACCategory()
        child.Dock = DockStyle.Fill
        SplitPanel2.Controls.Add(child)

    End Sub

    ''' <summary>
    ''' Shows the account code maintenance screen; the sequence is the same as for categories.
    ''' </summary>
    Private Sub ManageACCodesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManageACCodesToolStripMenuItem.Click
        Dim c As Object

        If checkPanelControls() = False Then
            Exit Sub
        End If
        Call show_splitpanel()

        For Each c In SplitPanel2.Controls
            If c.Name <> "lblToolTipText" Then
                SplitPanel2.Controls.Remove(c)
            End If
        Next


        Dim child As New frmACCode()
        child.Dock = DockStyle.Fill
        SplitPanel2.Controls.Add(child)

    End Sub

    Private Sub AddUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddUserToolStripMenuItem.Click
        ' Opens the add-user form modally; this call blocks until it is closed, and no guard or
        ' panel clearing happens, so the current screen stays visible behind it.
        FrmAddUsers.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the user editing screen; unlike the handlers above, the whole switch runs inside a Try
    ''' block.
    ''' </summary>
    Private Sub EditUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditUserToolStripMenuItem.Click
        Try
            Dim c As Object

            ' Exit Sub from inside the Try block still leaves the handler normally, with no
            ' exception involved.
            If checkPanelControls() = False Then
                Exit Sub
            End If
            Call show_splitpanel()

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            Dim child As New frmUser()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)


        Catch ex As Exception

        End Try

    End Sub


#End Region


#Region "Deposit Detail"

    ''' <summary>
    ''' Shows the deposit detail entry screen, with the full sequence wrapped in Try.
    ''' </summary>
    Private Sub AddDepositDetailToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AddDepositDetailToolStripMenuItem1.Click
        Try
            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If
            Call show_splitpanel()

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            ' Created only after the panel has been cleared, so the new screen is the sole child
            ' besides the tooltip label.
            Dim child As New frmDepositDetail()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the deposit import screen in the right panel.
    ''' </summary>
    Private Sub ImportDepositDetailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportDepositDetailToolStripMenuItem.Click
        Try

            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If
            Call show_splitpanel()

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            Dim child As New frmImportDeposit()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Shows the deposit-with-receipt screen in the right panel.
    ''' </summary>
    Private Sub DepositWithReceiptToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DepositWithReceiptToolStripMenuItem.Click
        Try

            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If
            Call show_splitpanel()

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            Dim child As New frmDepositReceipt()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the system maintenance screens, this handler does not call show_splitpanel before
    ''' switching.
    ''' </summary>
    Private Sub DepositReportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DepositReportToolStripMenuItem1.Click


        Try

            ' The guard is still consulted here even though show_splitpanel is not.
            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            ' The deposit report screen is docked to fill whatever space SplitPanel2 currently
            ' has.
            Dim child As New frmDepositReport()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This handler also skips show_splitpanel before clearing the panel.
    ''' </summary>
    Private Sub BankReconciliationToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles BankReconciliationToolStripMenuItem3.Click
        ' Shows the bank reconciliation screen.
        Try

            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            Dim child As New frmBankRecon()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception
            ' This is the only handler in the document that reports a caught exception, showing
            ' its message text to the user in a message box.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

#Region "printing"

    ''' <summary>
    ''' Shows the amount format screen used by the printing menu, with the full sequence including
    ''' show_splitpanel.
    ''' </summary>
    Private Sub AmountFormatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AmountFormatToolStripMenuItem.Click
        Try
            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If
            Call show_splitpanel()

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next


            ' The amount format screen is added only after all earlier screens except the tooltip
            ' label have been removed.
            Dim child As New frmAmountFormat()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Shows the batch printing screen in the right panel.
    ''' </summary>
    Private Sub BatchPrintingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BatchPrintingToolStripMenuItem1.Click
        Try


            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If
            Call show_splitpanel()

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            Dim child As New frmBatchPrinting()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try
    End Sub


    Private Sub PrintLastChequeToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PrintLastChequeToolStripMenuItem1.Click
        Try

            ' Opens the last-cheque printing form modally without calling checkPanelControls, so
            ' it can appear over any screen currently shown in the panel.
            frmLastChqPrinting.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Like the report screens, this switch does not call show_splitpanel.
    ''' </summary>
    Private Sub PostDatedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PostDatedToolStripMenuItem.Click
        ' Shows the post-dated cheque screen in the right panel.
        Try

            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            ' The new post-dated cheque screen fills SplitPanel2 as it stands, since the panel is
            ' not set up beforehand.
            Dim child As New frmPostDateChq()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try
    End Sub


#End Region

#Region "deposit reports"
    ''' <summary>
    ''' The deposit report screens switch without calling show_splitpanel.
    ''' </summary>
    Private Sub PayeeWiseReportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PayeeWiseReportToolStripMenuItem1.Click
        ' Shows the payee-wise deposit report.
        Try

            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            ' Only the tooltip label remains in the panel at this point, so the payee-wise report
            ' is the single visible screen.
            Dim child As New frmPayee_Wise()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the bank-wise deposit report, using the same three steps as the payee-wise report.
    ''' </summary>
    Private Sub BankwiseReportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BankwiseReportToolStripMenuItem1.Click
        Try

            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            Dim child As New frmBankWise()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the account category report.
    ''' </summary>
    Private Sub ACReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ACReportToolStripMenuItem.Click
        Try

            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            ' Docked to fill the panel so that the report resizes along with the split container.
            Dim child As New frmACCat_Rpt()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try
    End Sub


#End Region


#Region "Cheque Printing + Detail"

    ''' <summary>
    ''' This report switches without calling show_splitpanel, the same as the deposit reports.
    ''' </summary>
    Private Sub ChequeBookReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChequeBookReportToolStripMenuItem.Click
        ' Shows the cheque book report.
        Try

            Dim c As Object

            If checkPanelControls() = False Then
                Exit Sub
            End If

            For Each c In SplitPanel2.Controls
                If c.Name <> "lblToolTipText" Then
                    SplitPanel2.Controls.Remove(c)
                End If
            Next

            ' A fresh report instance is built on each click, so any filter chosen on a previous
            ' copy of this screen is not carried over.
            Dim child As New frmChequeBook_Rpt()
            child.Dock = DockStyle.Fill
            SplitPanel2.Controls.Add(child)

        Catch ex As Exception

        End Try
    End Sub


#End Region

End Class
End Namespace
