' Handles the main form's side links, menu items and bank account tree. Most handlers open a tool
' inside a tab of the page view radMainForm. They first look for a page with the same caption and
' select it if one exists. Otherwise they dock the page view into SplitPanel2, count the new page
' in pageIndex and add a new page holding the tool. Selecting a bank account in the tree loads its
' cheque book, rebuilds the account panel in SplitPanel3, and opens either a cheque printing page
' or a voucher printing page, depending on the company's first voucher row. Other links open web
' pages or registration forms, or resize the side panels.
imports System.Data.SqlClient
Imports System.Data
Imports System.Linq
Imports System.Management
Imports System.EventArgs
Imports Telerik.WinControls

Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Docked at the top of SplitPanel3, above the account panel, each time an account is selected
    ''' in the tree.
    ''' </summary>
    Friend WithEvents btnStatistic As Telerik.WinControls.UI.RadButton

    ''' <summary>
    ''' Supplies the picture shown on the Demo page.
    ''' </summary>
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox

#Region "Local variables for functionality"

    ''' <summary>
    ''' Business object that loads cheque book rows for an account; the tree handler reads the
    ''' chosen account's rows into dtcheque through it.
    ''' </summary>
    Dim OBLCheque As BL.clsChequeBook
    ''' <summary>
    ''' Holds the cheque book rows of the last selected account. It is cleared before each reload,
    ''' so it has to exist before the first selection.
    ''' </summary>
    Dim dtcheque As DataTable

    ''' <summary>
    ''' Set by the tree handler: acctID from the selected node's Value, and bankcode from the part
    ''' of its Name before the first dash. Both are passed on to the printing screens.
    ''' </summary>
    Public acctID, bankcode As String
#End Region

#Region "Local variables for GUI"
    ''' <summary>
    ''' The picture and page are reused by every Demo click, so the Demo tab is built once and later
    ''' clicks only select it.
    ''' </summary>
    Public img As PictureBox
    Public pageImg As Telerik.WinControls.UI.RadPageViewPage
#End Region

    ''' <summary>
    ''' Opens the advanced search tool in its own tab, or selects an existing tab captioned Advanced
    ''' Search. The match is by caption, so a different Text below would create a second tab on each
    ''' click.
    ''' </summary>
    Private Sub AdvancedSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim myPageAdvancedSearch As New Telerik.WinControls.UI.RadPageViewPage

            Dim advSearchScreen As New AdvancedSearch
            For Each page In radMainForm.Pages
                If page.Text = "Advanced Search" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next

            ' Docks the page view into the middle panel before the new page is added, so the tab
            ' shows even when the panel held other controls.
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            ' Counted only when a new page is made; reselecting an existing tab leaves pageIndex
            ' unchanged.
            pageIndex = pageIndex + 1

            myPageAdvancedSearch.Name = "tbAdvancedSearch"
            myPageAdvancedSearch.Text = "Advanced Search"
            myPageAdvancedSearch.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(myPageAdvancedSearch)
            radMainForm.SelectedPage = myPageAdvancedSearch

            advSearchScreen.Dock = System.Windows.Forms.DockStyle.Fill
            myPageAdvancedSearch.Controls.Add(advSearchScreen)
        Catch ex As Exception
            ' Shows the error text; a page added before the failure stays in the page view.
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same steps as the Advanced Search menu item, reached from the side link. Both use the same
    ''' caption, so either one selects a tab the other opened.
    ''' </summary>
    Private Sub lblAdvSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim myPageAdvancedSearch As New Telerik.WinControls.UI.RadPageViewPage

            Dim advSearchScreen As New AdvancedSearch
            For Each page In radMainForm.Pages
                If page.Text = "Advanced Search" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            myPageAdvancedSearch.Name = "tbAdvancedSearch"
            myPageAdvancedSearch.Text = "Advanced Search"
            myPageAdvancedSearch.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(myPageAdvancedSearch)
            radMainForm.SelectedPage = myPageAdvancedSearch

            advSearchScreen.Dock = System.Windows.Forms.DockStyle.Fill
            myPageAdvancedSearch.Controls.Add(advSearchScreen)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the database backup screen in a DB Backup tab, reusing an existing tab with that
    ''' caption.
    ''' </summary>
    Private Sub lblBackupDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim myPageDBBackup As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmBackup As New frmBackupDB
            For Each page In radMainForm.Pages
                If page.Text = "DB Backup" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            myPageDBBackup.Name = "tbDBBackup"
            myPageDBBackup.Text = "DB Backup"
            myPageDBBackup.BackgroundImage = My.Resources.qsfModuleTop2
            radMainForm.Pages.Add(myPageDBBackup)
            radMainForm.SelectedPage = myPageDBBackup

            frmBackup.Dock = DockStyle.Fill
            myPageDBBackup.Controls.Add(frmBackup)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the support web page in the default browser; a failure to start the browser is
    ''' ignored.
    ''' </summary>
    Private Sub lblSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http://www.printvendor.example/support.html")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the contact web page the same way, ignoring errors.
    ''' </summary>
    Private Sub lblErpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http://printvendor.example/contact.html")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the purchase web page; errors are ignored.
    ''' </summary>
    Private Sub lblBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http://secure.printvendor.example/")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows one of two registration forms, chosen by the softwareversion value; errors are
    ''' ignored.
    ''' </summary>
    Private Sub lblRegKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If softwareversion = "Original" Then
                frmCPRegistrationForm.Show()
            Else
                frmLANRETORegistrationForm.Show()
            End If
           
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets exitvar to False and then leaves through exitMain. The company menu calls the same
    ''' routine without changing exitvar.
    ''' </summary>
    Private Sub lblExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        exitvar = False
        exitMain()
    End Sub
    ''' <summary>
    ''' Opens the sales tax report in its own tab. Unlike most page handlers it has no Try, so an
    ''' error here reaches the caller.
    ''' </summary>
    Private Sub SalesTaxReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim myPageSTReport As New Telerik.WinControls.UI.RadPageViewPage
        Dim frmSTReport As New frmSalesTaxReport

        For Each page In radMainForm.Pages
            If page.Text = "Sales Tax Report" Then
                radMainForm.SelectedPage = page
                Exit Sub
            End If
        Next

        SplitPanel2.Controls.Add(radMainForm)
        radMainForm.Dock = DockStyle.Fill
        showPanel1 = True
        pageIndex = pageIndex + 1

        myPageSTReport.Name = "tbSalesTaxReport"
        myPageSTReport.Text = "Sales Tax Report"
        myPageSTReport.BackgroundImage = My.Resources.qsfModuleTop2
        radMainForm.Pages.Add(myPageSTReport)
        radMainForm.SelectedPage = myPageSTReport

        frmSTReport.Dock = System.Windows.Forms.DockStyle.Fill
        myPageSTReport.Controls.Add(frmSTReport)

    End Sub
    ''' <summary>
    ''' Shows pic1's image centred in a Demo tab. It adds no page view to SplitPanel2 and does not
    ''' change pageIndex.
    ''' </summary>
    Private Sub lblDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
 
        For Each page In radMainForm.Pages
            If page.Text = "Demo" Then
                radMainForm.SelectedPage = page
                Exit Sub
            End If
        Next


        pageImg.Name = "tbimage"

        pageImg.Text = "Demo"
        img.Image = pic1.Image
        img.SizeMode = PictureBoxSizeMode.CenterImage
        pageImg.Controls.Add(img)
        radMainForm.Pages.Add(pageImg)
        radMainForm.SelectedPage = pageImg
        ' The picture box gets a fixed 221 by 147 size after it is placed, rather than being
        ' docked.
        img.Size = New System.Drawing.Size(221, 147)
    End Sub

    ''' <summary>
    ''' The four expand and collapse links set a side panel's absolute width and keep its height
    ''' equal to the form's. The bank panel SplitPanel1 opens to 200 pixels and the statistics panel
    ''' SplitPanel3 opens to 150 pixels; both shrink to 25.
    ''' </summary>
    Private Sub lblExpandBank_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SplitPanel1.SizeInfo.AbsoluteSize = New Drawing.Size(200, Me.Height)
    End Sub

    Private Sub lblCollaspeBank_Click(sender As Object, e As System.EventArgs)
        SplitPanel1.SizeInfo.AbsoluteSize = New Drawing.Size(25, Me.Height)
    End Sub

    Private Sub lblCollepseStatistic_Click(sender As Object, e As System.EventArgs)
        SplitPanel3.SizeInfo.AbsoluteSize = New Drawing.Size(25, Me.Height)
    End Sub

    Private Sub lblExpandStatistic_Click(sender As Object, e As System.EventArgs)
        SplitPanel3.SizeInfo.AbsoluteSize = New Drawing.Size(150, Me.Height)
    End Sub

    Private Sub tvBankAccount_SelectedNodeChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.RadTreeViewEventArgs)
        Try
            ' A failure at any step leaves the panels half rebuilt and shows the error
            ' message.
            Try
                ' The node Value is kept as the account ID. CInt(acctID) further down needs it
                ' to be numeric, or the handler stops at that point.
                acctID = e.Node.Value
                ' Clears every check mark first, so only the chosen node stays checked.
                UncheckAllNodes(tvBankAccount.Nodes)

                e.Node.Checked = True

                ' The Add New Bank Account node opens the bank form instead of an account.
                If e.Node.Text = "Add New Bank Account" Then
                    lblBank_Click(sender, e)
                    Exit Sub
                End If
                e.Node.Checked = True

                dtcheque.Clear()

                ' Loads the cheque book rows for the selected node's Value, read as an integer.
                dtcheque = OBLCheque.SelectByAccountID(CInt(tvBankAccount.SelectedNode.Value))

                Dim cheqbookid As Integer
                ' With no cheque book rows, cheqbookid stays 0, and that 0 is passed on to the
                ' account panel.
                If dtcheque.Rows.Count > 0 Then
                    cheqbookid = dtcheque.Rows(0)("CheqBookID")
                End If
                ' BICheque builds the account panel from the account ID and the cheque book ID.
                Dim bAccount As New BICheque
                bAccount.get_accountinfo(CInt(tvBankAccount.SelectedNode.Value), cheqbookid)

                ' Takes out an earlier panel named BICheque and disposes it before the new one is
                ' added.
                For Each con In SplitPanel3.Controls
                    If con.Name = "BICheque" Then
                        SplitPanel3.Controls.Remove(con)
                        con.Dispose()
                    End If
                Next

                ' The button is docked at the top and the account panel fills the remaining space.
                btnStatistic.Dock = DockStyle.Top
                SplitPanel3.Controls.Add(btnStatistic)
                bAccount.Dock = DockStyle.Fill
                SplitPanel3.Controls.Add(bAccount)

                If e.Node.Text = "Add New Bank Account" Then
                    Exit Sub
                End If

                Dim bankAccount As String
                bankAccount = e.Node.Name
                ' bankcode is the node Name up to the first "-", so "ABC-001" gives "ABC". A Name
                ' with no "-", as a country node's, opens no account: nothing after this point runs.
                If bankAccount.IndexOf("-") < 0 Then Exit Sub
                bankcode = bankAccount.Substring(0, bankAccount.IndexOf("-"))
                ' ToList copies the collection first, so controls can be taken out of SplitPanel2
                ' during the loop.
                For Each con In SplitPanel2.Controls.OfType(Of Control)().ToList()
                    If con.Name <> "'pic1" Then
                        SplitPanel2.Controls.Remove(con)
                    End If
                Next

                ' Reloads the voucher rows for the current company; dtVoucher has to exist before
                ' the Clear.
                dtVoucher.Clear()

                dtVoucher = oBLVoucher.SelectAll(SubMain.CompID)
                ' No voucher rows, or a first row whose VoucherActive reads as false, opens the
                ' plain Cheque Printing page; otherwise the Cheque Printing Voucher page opens.
                If dtVoucher.Rows.Count = 0 Then
                    Dim myPageCK As New Telerik.WinControls.UI.RadPageViewPage
                    Dim ckprint As New ChequePrinting

                    ' Any earlier Cheque Printing tab is removed and disposed, so each selection
                    ' gives a fresh page bound to the new account.
                    For Each page In radMainForm.Pages.OfType(Of Telerik.WinControls.UI.RadPageViewPage)().ToList()
                        If page.Text = "Cheque Printing" Then
                            radMainForm.Pages.Remove(page)
                            page.Dispose()
                        End If
                    Next

                    SplitPanel2.Controls.Add(radMainForm)
                    radMainForm.Dock = DockStyle.Fill
                    showPanel1 = True
                    pageIndex = pageIndex + 1

                    myPageCK.Name = "tbChequePrinting"
                    myPageCK.Text = "Cheque Printing"
                    myPageCK.BackgroundImage = My.Resources.qsfModuleTop2
                    radMainForm.Pages.Add(myPageCK)
                    radMainForm.SelectedPage = myPageCK

                    ' The printing screen receives the bank code and the numeric account ID before
                    ' it is docked into the page.
                    ckprint.GetBankAccount(bankcode, CInt(acctID))

                    ckprint.Dock = DockStyle.Fill
                    myPageCK.Controls.Add(ckprint)
                Else
                    ' The flag is compared through its text, so the first row's value decides the
                    ' page for the whole company.
                    If dtVoucher.Rows(0)("VoucherActive").ToString = False Then
                        Dim myPageCK As New Telerik.WinControls.UI.RadPageViewPage
                        Dim ckprint As New ChequePrinting

                        For Each page In radMainForm.Pages.OfType(Of Telerik.WinControls.UI.RadPageViewPage)().ToList()
                            If page.Text = "Cheque Printing" Then
                                radMainForm.Pages.Remove(page)
                                page.Dispose()
                            End If
                        Next


                        SplitPanel2.Controls.Add(radMainForm)
                        radMainForm.Dock = DockStyle.Fill
                        showPanel1 = True
                        pageIndex = pageIndex + 1

                        myPageCK.Name = "tbChequePrinting"
                        myPageCK.Text = "Cheque Printing"
                        myPageCK.BackgroundImage = My.Resources.qsfModuleTop2
                        radMainForm.Pages.Add(myPageCK)
                        radMainForm.SelectedPage = myPageCK

                        ckprint.GetBankAccount(bankcode, CInt(acctID))

                        ckprint.Dock = DockStyle.Fill
                        myPageCK.Controls.Add(ckprint)
                    Else

                        Dim myPageCK As New Telerik.WinControls.UI.RadPageViewPage
                        Dim chkprintvoucher As New ChequePrinting_Voucher
                        ' Only an earlier voucher tab is removed here; a plain Cheque Printing tab
                        ' from an earlier selection is kept.
                        For Each page In radMainForm.Pages.OfType(Of Telerik.WinControls.UI.RadPageViewPage)().ToList()
                            If page.Text = "Cheque Printing Voucher" Then
                                radMainForm.Pages.Remove(page)
                                page.Dispose()
                            End If
                        Next
                        SplitPanel2.Controls.Add(radMainForm)
                        radMainForm.Dock = DockStyle.Fill
                        showPanel1 = True
                        pageIndex = pageIndex + 1

                        myPageCK.Name = "tbChequePrintingVoucher"
                        myPageCK.Text = "Cheque Printing Voucher"
                        myPageCK.BackgroundImage = My.Resources.qsfModuleTop2
                        radMainForm.Pages.Add(myPageCK)
                        radMainForm.SelectedPage = myPageCK

                        ' The voucher screen gets the same bank code and account ID, through
                        ' GetAccountInfo.
                        chkprintvoucher.GetAccountInfo(bankcode, CInt(acctID))

                        chkprintvoucher.Dock = DockStyle.Fill
                        myPageCK.Controls.Add(chkprintvoucher)

                    End If

                End If


                ' Widens the middle panel to the cheque width plus 15 pixels when the cheque is
                ' wider than the panel. For example, a ChequeWidth of 800 against a 600 pixel
                ' panel gives 815.
                If SubMain.ChequeWidth > SplitPanel2.Width Then
                    SplitPanel2.SizeInfo.AbsoluteSize = New Drawing.Size(SubMain.ChequeWidth + 15, Me.Height)
                Else
                End If


                If SubMain.CompID = 1 And SubMain.show_Instruction = True Then


                End If
                change_SplitPanel3()

                change_SplitPanel3()

                ' The statistics panel then takes the width held in splitpanel3width, at the
                ' form's height.
                SplitPanel3.SizeInfo.AbsoluteSize = New Drawing.Size(splitpanel3width, Me.Height)
                GC.Collect()
            Catch ex As Exception
                ' An error in any step is shown to the user by its message.
                MessageBox.Show(ex.Message)
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the other settings screen in an Other Setting tab, reusing one with that caption. It
    ''' has no Try, so errors pass to the caller.
    ''' </summary>
    Private Sub OtherSettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim myPageSetting As New Telerik.WinControls.UI.RadPageViewPage

        Dim frmOthersetting As New frmOtherSetting
        For Each page In radMainForm.Pages
            If page.Text = "Other Setting" Then
                radMainForm.SelectedPage = page
                Exit Sub
            End If
        Next

        SplitPanel2.Controls.Add(radMainForm)
        radMainForm.Dock = DockStyle.Fill
        showPanel1 = True
        pageIndex = pageIndex + 1

        myPageSetting.Name = "tbOtherSetting"
        myPageSetting.Text = "Other Setting"
        myPageSetting.BackgroundImage = My.Resources.qsfModuleTop2
        radMainForm.Pages.Add(myPageSetting)
        radMainForm.SelectedPage = myPageSetting

        frmOthersetting.Dock = DockStyle.Fill
        myPageSetting.Controls.Add(frmOthersetting)
    End Sub

    ''' <summary>
    ''' Opens the change password screen the same way, under the Change Password caption; it also
    ''' has no Try.
    ''' </summary>
    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim myPageChangePassword As New Telerik.WinControls.UI.RadPageViewPage

        Dim frmChangePassword As New frmChangePassword
        For Each page In radMainForm.Pages
            If page.Text = "Change Password" Then
                radMainForm.SelectedPage = page
                Exit Sub
            End If
        Next

        SplitPanel2.Controls.Add(radMainForm)
        radMainForm.Dock = DockStyle.Fill
        showPanel1 = True
        pageIndex = pageIndex + 1

        myPageChangePassword.Name = "tbChangePassword"
        myPageChangePassword.Text = "Change Password"
        myPageChangePassword.BackgroundImage = My.Resources.qsfModuleTop2
        radMainForm.Pages.Add(myPageChangePassword)
        radMainForm.SelectedPage = myPageChangePassword

        frmChangePassword.Dock = DockStyle.Fill
        myPageChangePassword.Controls.Add(frmChangePassword)
    End Sub

    Private Sub FrmMainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub

    Private Sub radMainForm_PageCollapsing(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.RadPageViewCancelEventArgs)
    End Sub

    Private Sub FrmMainForm_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub FrmMainForm_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub FrmMainForm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub FrmMainForm_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FrmMainForm_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Leaves through exitMain without setting exitvar, unlike the Exit link.
    ''' </summary>
    Private Sub mnuCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        exitMain()
    End Sub

    Private Sub prepayment_menuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub radMainForm_SelectedPageChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


End Class
End Namespace
