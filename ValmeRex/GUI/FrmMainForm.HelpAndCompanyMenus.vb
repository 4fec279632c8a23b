' Handles the main form's voucher, company and help commands, plus two bank-account tree events.
' The voucher and company-edit handlers share one sequence: checkPanelControls must return True,
' then SplitPanel2 is emptied of every control except lblToolTipText, and a new editor control is
' docked to fill the panel. The help, feedback and error-report items open web pages in the
' default browser, and any failure is silently ignored. The company wizard runs modally, after
' which the wizard menu item is enabled or disabled from the number of stored companies.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Windows.Forms
Imports System.Diagnostics
Imports microsoft.Win32
Imports DL.Utils
Imports System.Drawing.Drawing2D

Namespace GUI
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm


    Private Sub VoucherSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoucherSetupToolStripMenuItem.Click
        Try
            ' When checkPanelControls returns False, the current panel content is left untouched
            ' and no new editor is shown.
            If checkPanelControls() = False Then Exit Sub
            ' The loop walks backwards because each Remove shifts later controls down one index,
            ' so a forward loop would skip every other control.
            For i As Integer = Me.SplitPanel2.Controls.Count - 1 To 0 Step -1
                Dim c As Control = Me.SplitPanel2.Controls(i)
                ' lblToolTipText is kept so it survives every panel swap.
                If c.Name <> "lblToolTipText" Then
                    Me.SplitPanel2.Controls.Remove(c)
                End If
            Next
            Dim frmVoucher As New frmVoucherSetup()
            ' Fill docking makes the editor take up the whole panel area not used by the remaining
            ' tooltip label.
            frmVoucher.Dock = DockStyle.Fill

            Me.SplitPanel2.Controls.Add(frmVoucher)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub EditVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditVoucherToolStripMenuItem.Click
        Try
            If checkPanelControls() = False Then Exit Sub
            ' Uses the same backwards clearing as the voucher setup handler, keeping only
            ' lblToolTipText.
            For i As Integer = Me.SplitPanel2.Controls.Count - 1 To 0 Step -1
                Dim c As Control = Me.SplitPanel2.Controls(i)
                If c.Name <> "lblToolTipText" Then
                    Me.SplitPanel2.Controls.Remove(c)
                End If
            Next
            Dim evc As New frmVoucherEdit()
            evc.Dock = DockStyle.Fill

            Me.SplitPanel2.Controls.Add(evc)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub tvBankAccount_SelectedNodeChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.RadTreeViewEventArgs) Handles tvBankAccount.SelectedNodeChanged

    End Sub

    Private Sub AboutValmeRexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutValmeRexToolStripMenuItem.Click
        Try
            ' Shows the about dialog modally, so the main form is blocked until it closes; any
            ' exception is swallowed without a message.
            frmAbout.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TechnicalQuestionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechnicalQuestionToolStripMenuItem.Click
        Try
            ' Process.Start hands the address to the shell, which opens it in the default browser;
            ' if that fails, the empty Catch means the user sees nothing.
            Process.Start("http://www.vendor-support.example/HelpSystem/default.htm")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnlineFeedbackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineFeedbackToolStripMenuItem.Click
        Try
            Process.Start("http://www.vendor-support.example/feedback.htm")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ErrorReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErrorReportToolStripMenuItem.Click
        Try
            Process.Start("http://www.vendor-support.example/errorrpt-chequeprinting.shtml ")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSupport.Click
        Try
            Process.Start("http://www.vendor-support.example/HelpSystem/default.htm")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblErpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErpt.Click
        Try
            Process.Start("http://www.vendor-support.example/errorrpt-chequeprinting.shtml ")
        Catch ex As Exception

        End Try
    End Sub


#Region " COMPANY "

    Private Sub NewCompanyWizardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewCompanyWizardToolStripMenuItem.Click

        Try

            ' The wizard is modal, so the company count below is read only after it closes and
            ' reflects any company it created.
            FrmWizardform.ShowDialog()

            ' Only these editions re-check the limit; for any other edition the menu item's
            ' enabled state is left as it was.
            If SoftwareType = "Pro" Or SoftwareType = "Lite" Or productType = "Trial" Then
                Dim dt As New DataTable

                dt = oBLCompany.SelectAll()

                ' Example: two stored rows give 2 > 1, so the item is disabled; zero or one row
                ' re-enables it.
                If dt.Rows.Count > 1 Then
                    NewCompanyWizardToolStripMenuItem.Enabled = False
                Else
                    NewCompanyWizardToolStripMenuItem.Enabled = True
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub EditCompanyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCompanyToolStripMenuItem.Click
        Try
            If checkPanelControls() = False Then Exit Sub
            ' Unlike the voucher handlers, this one calls show_splitpanel before clearing
            ' SplitPanel2.
            show_splitpanel()
            For i As Integer = Me.SplitPanel2.Controls.Count - 1 To 0 Step -1
                Dim c As Control = Me.SplitPanel2.Controls(i)
                If c.Name <> "lblToolTipText" Then
                    Me.SplitPanel2.Controls.Remove(c)
                End If
            Next
            Dim frmComp As New frmCompany()
            Me.SplitPanel2.Controls.Add(frmComp)
            frmComp.Dock = DockStyle.Fill
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub ItemListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemListToolStripMenuItem.Click
        Try
            ' The "Main" tag is passed before Show, so the item form has it by the time it becomes
            ' visible; Show is non-modal, so the main form stays usable.
            FrmVoucherItem.getParentForm("Main")
            FrmVoucherItem.Show()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub TestFontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Form1.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tvBankAccount_DragEnding(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.RadTreeViewDragCancelEventArgs) Handles tvBankAccount.DragEnding
        Try
            ' Cancelling only AsChildNode drops means nodes can still be reordered as siblings but
            ' can never be nested, so the tree keeps a single level.
            If e.DropPosition = Telerik.WinControls.UI.DropPosition.AsChildNode Then
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lnklblVideo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblVideo.LinkClicked
        Try
            ' Like the other help links, a failed launch is ignored without any message.
            Process.Start("http://vendor-support.example/preview-cheque-printing-software.shtml")
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
