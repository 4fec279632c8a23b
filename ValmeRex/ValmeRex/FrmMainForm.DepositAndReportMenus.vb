' Opens each deposit, account and report screen as a tab in one shared RadPageView, driven by menu
' items and labels on the main form. Every handler uses the same steps. It looks for an existing
' page whose caption matches and, if found, selects it and returns, so each screen appears at most
' once. Otherwise it docks the page view into SplitPanel2, sets showPanel1, bumps pageIndex, then
' adds and selects a new captioned page and docks a new screen control inside it. The caption is
' the only key for the lookup, so the text compared in the loop must equal the text given to the
' new page.
Imports Telerik.WinControls.UI
Imports ValmeRex.Cls
Imports BL

Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Holds every screen tab opened by the handlers below. Each handler adds it to SplitPanel2 and
    ''' docks it to fill before adding a page, so the first screen opened also places the page view
    ''' in the layout.
    ''' </summary>
    Public WithEvents radMainForm As Telerik.WinControls.UI.RadPageView

    ''' <summary>
    ''' Every handler in this file sets this to True just before building a new page; nothing here
    ''' sets it back to False or reads it.
    ''' </summary>
    Public showPanel1 As Boolean

    ''' <summary>
    ''' Counts pages created, not pages open. It starts at 0 and goes up by one only when a new page
    ''' is built. Reselecting an existing tab leaves it unchanged. For example, opening Deposit
    ''' Report, then Bank-Wise Report, then Deposit Report again leaves it at 2.
    ''' </summary>
    Private pageIndex As Integer

    ''' <summary>
    ''' Opens the Import Payee screen. This is the one handler here that declares the page outside
    ''' the Try, so its Catch can remove a page that was already added, and it is the one that shows
    ''' the exception message.
    ''' </summary>
    Private Sub ImportPayeeToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Dim p As New RadPageViewPage
        Try
            ' The screen control is built before the duplicate check, so it is constructed even
            ' when an existing tab is selected and the method exits; in that case it is never
            ' added to any page.
            Dim ImportPayee As New frmImportPayee()
            ' Caption match is exact and case-sensitive string equality; a page renamed elsewhere
            ' to different text would not be found and a second copy would be opened.
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Import Payee") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            ' The page view is re-added and re-docked on every new page rather than once at
            ' startup; the pages already in it are kept.
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbImportPayee"
            p.Text = "Import Payee"
            ' All pages created in this file share the same tab background image from project
            ' resources.
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            ' Selecting the page before the screen control is added means the tab is already
            ' visible when the control is docked into it.
            radMainForm.SelectedPage = p

            ImportPayee.Dock = DockStyle.Fill
            p.Controls.Add(ImportPayee)
        Catch ex As Exception
            ' Rolls back a half-built tab, for example when the screen control throws while being
            ' docked or added, so a later click does not find an empty page with this caption and
            ' stop there.
            If radMainForm.Pages.Contains(p) Then radMainForm.Pages.Remove(p)
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the Add Deposit Type screen, following the same find-or-create steps. Its Catch block
    ''' is empty, so on an exception no message appears and any page already added remains.
    ''' </summary>
    Private Sub AddDepositTypeToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim DepositType As New frmDepositType()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Add Deposit Type") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbAddDepositType"
            p.Text = "Add Deposit Type"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            DepositType.Dock = DockStyle.Fill
            p.Controls.Add(DepositType)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the A/C category management screen. The caption contains a slash, and the loop must
    ''' compare against that exact text for reselection to work.
    ''' </summary>
    Private Sub ManageACCategoriesToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim ManageCat As New frmACCategory()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Manage A/C Categories") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbManageACCategories"
            p.Text = "Manage A/C Categories"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            ManageCat.Dock = DockStyle.Fill
            p.Controls.Add(ManageCat)
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Opens the A/C code management screen as its own tab. Its caption differs from the category
    ''' screen's, so both can be open at once.
    ''' </summary>
    Private Sub ManageACCodesToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim ManageCode As New frmACCode()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Manage A/C Codes") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbManageACCodes"
            p.Text = "Manage A/C Codes"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            ManageCode.Dock = DockStyle.Fill
            p.Controls.Add(ManageCode)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the Add Deposit Details screen. Its caption is plural, so the loop must match the
    ''' plural text.
    ''' </summary>
    Private Sub AddDepositDetailToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim ADD As New frmDepositDetail()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Add Deposit Details") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbAddDepositDetails"
            p.Text = "Add Deposit Details"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            ADD.Dock = DockStyle.Fill
            p.Controls.Add(ADD)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the Import Deposit Details screen with the same steps; the hosted control is
    ''' frmImportDeposit.
    ''' </summary>
    Private Sub ImportDepositDetailToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim ImportDeposit As New frmImportDeposit()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Import Deposit Details") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbImportDepositDetails"
            p.Text = "Import Deposit Details"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            ImportDeposit.Dock = DockStyle.Fill
            p.Controls.Add(ImportDeposit)
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Opens the Deposit with Receipt screen, which hosts frmDepositReceipt.
    ''' </summary>
    Private Sub DepositWithReceiptToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim DepositReceipt As New frmDepositReceipt()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Deposit with Receipt") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            ' This Name is the same one the Import Deposit Details page uses. Lookups in this file
            ' go by Text, so both tabs can be open together, but anything that finds pages by Name
            ' will see two matches.
            p.Name = "tbImportDepositDetails"
            p.Text = "Deposit with Receipt"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            DepositReceipt.Dock = DockStyle.Fill
            p.Controls.Add(DepositReceipt)
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Opens the deposit report screen as a tab named tbDepositReport.
    ''' </summary>
    Private Sub DepositReportToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim RPT As New frmDepositReport()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Deposit Report") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbDepositReport"
            p.Text = "Deposit Report"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            RPT.Dock = DockStyle.Fill
            p.Controls.Add(RPT)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the postdated cheque report. The menu item is called PostDated, but the caption used
    ''' for matching is Postdated Cheque Report.
    ''' </summary>
    Private Sub PostDatedToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim POSTDATE As New frmPostDateChq()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Postdated Cheque Report") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbPostdatedChequeReport"
            p.Text = "Postdated Cheque Report"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            POSTDATE.Dock = DockStyle.Fill
            p.Controls.Add(POSTDATE)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Opens the payee-wise report. Apart from the shared steps, this handler also resizes
    ''' SplitPanel3.
    ''' </summary>
    Private Sub PayeeWiseReportToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim payee As New frmPayee_Wise()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Payee-Wise Report") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill

            ' Fixes SplitPanel3 at 25 pixels wide and the form's current height. No other handler
            ' in this file changes SplitPanel3, so its size stays as set here after other screens
            ' open.
            SplitPanel3.SizeInfo.AbsoluteSize = New System.Drawing.Size(25, Me.Height)

            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbPayeeWiseReport"
            p.Text = "Payee-Wise Report"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            payee.Dock = DockStyle.Fill
            p.Controls.Add(payee)
        Catch ex As Exception

        End Try

    End Sub



    ''' <summary>
    ''' Opens the bank-wise report, hosting frmBankWise under the caption Bank-Wise Report.
    ''' </summary>
    Private Sub BankwiseReportToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim bank As New frmBankWise()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Bank-Wise Report") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbBankWiseReport"
            p.Text = "Bank-Wise Report"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            bank.Dock = DockStyle.Fill
            p.Controls.Add(bank)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the account report. The control is frmACCat_Rpt and the caption used for matching is
    ''' Account Report.
    ''' </summary>
    Private Sub ACReportToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim AC As New frmACCat_Rpt()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Account Report") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbAccountReport"
            p.Text = "Account Report"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            AC.Dock = DockStyle.Fill
            p.Controls.Add(AC)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the cheque book report as a tab named tbChequeBookReport.
    ''' </summary>
    Private Sub ChequeBookReportToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim ChequeBook As New frmChequeBook_Rpt()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Cheque Book Report") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbChequeBookReport"
            p.Text = "Cheque Book Report"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            ChequeBook.Dock = DockStyle.Fill
            p.Controls.Add(ChequeBook)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the page captioned Edit Payee from a label click. The control it hosts is frmEditCust,
    ''' while lblCust_Click_1 below hosts frmEditPayee. Match on the caption, not the control type,
    ''' when locating this tab.
    ''' </summary>
    Private Sub lblPayee_Click_1(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim EditPayee As New frmEditCust()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Edit Payee") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbEditPayee"
            p.Text = "Edit Payee"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            EditPayee.Dock = DockStyle.Fill
            p.Controls.Add(EditPayee)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the page captioned Edit Customer from a label click, hosting frmEditPayee. It uses the
    ''' same find-or-create steps, and its page Name is tbEditCust.
    ''' </summary>
    Private Sub lblCust_Click_1(sender As Object, e As EventArgs)
        Try
            Dim p As New RadPageViewPage
            Dim EditCust As New frmEditPayee()
            For Each it As RadPageViewPage In radMainForm.Pages
                If (it.Text = "Edit Customer") Then
                    radMainForm.SelectedPage = it
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True

            pageIndex = pageIndex + 1

            p.Name = "tbEditCust"
            p.Text = "Edit Customer"
            p.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(p)
            radMainForm.SelectedPage = p

            EditCust.Dock = DockStyle.Fill
            p.Controls.Add(EditCust)
        Catch ex As Exception

        End Try

    End Sub

End Class
End Namespace
