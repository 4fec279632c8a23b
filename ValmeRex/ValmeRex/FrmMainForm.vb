' Restores the main window's state for the logged-in user, reads a saved panel layout and
' reapplies localized resources. readOpenedTab replays the menu and click handlers for each screen
' the user had open, based on per-user Boolean columns. It relies on oBLUserRight, oBLUser,
' dttempCountry and the tvBankAccount nodes being ready before it runs. readMainLayout sizes the
' three split panels and sets the view-mode dropdown from a text file. ChangeLanguage walks the
' form, its panels and the menu, applying culture-specific resources by control name.
' SetImgOpacity is a standalone helper that returns a copy of an image with its alpha scaled.
Imports BL
Imports DL
Imports System.IO
Imports System.Globalization
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports MyWebInfo
Imports Telerik.WinControls.UI

Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents RadScrollablePanel1 As Telerik.WinControls.UI.RadScrollablePanel
    Friend WithEvents NewCompanyWizardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The selected index of this dropdown is restored from the fourth field of the layout file.
    ''' </summary>
    Friend WithEvents ddlViewMode As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents SplitPanel3 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel2 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel1 As Telerik.WinControls.UI.SplitPanel
    ''' <summary>
    ''' Top-level nodes carry country names, which readOpenedTab matches against the Country column
    ''' of dttempCountry.
    ''' </summary>
    Friend WithEvents tvBankAccount As Telerik.WinControls.UI.RadTreeView

    ''' <summary>
    ''' Supplies the rights row whose Save_User_Form flag decides whether any saved screens are
    ''' reopened.
    ''' </summary>
    Dim oBLUserRight As BL.clsUserRights
    ''' <summary>
    ''' Supplies the per-user row of tb* flags, plus CloseStatistic and CloseActiveBank, for the
    ''' current company and login.
    ''' </summary>
    Dim oBLUser As clsUser
    ''' <summary>
    ''' Holds the last culture name passed to ChangeLanguage; it is set before the culture is built,
    ''' so it changes even if that name proves invalid.
    ''' </summary>
    Public language As String
    ''' <summary>
    ''' Rows with Country, BankAccount and AccountID columns, scanned when restoring the
    ''' cheque-printing screens.
    ''' </summary>
    Dim dttempCountry As System.Data.DataTable
    ''' <summary>
    ''' Remembers the third panel's width as read from the layout file.
    ''' </summary>
    Dim splitpanel3width As Integer
  
    ''' <summary>
    ''' Reopens the user's screens by calling their event handlers directly with the incoming sender
    ''' and e. Only the first row of each table is read. Each flag is read through ToString and
    ''' Convert.ToBoolean, so a value that is not a Boolean string throws. The empty Catch then
    ''' stops every restore after that point without a message.
    ''' </summary>
    Private Sub readOpenedTab(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim dt As New DataTable
            ' Restoring happens only when the rights row exists and Save_User_Form is true.
            ' Otherwise the method does nothing.
            dt = oBLUserRight.SelectbyUserID(SubMain.LoginName)
            If dt.Rows.Count > 0 Then
                If Convert.ToBoolean(dt.Rows(0).Item("Save_User_Form").ToString) = True Then
                    Dim dtDetail As New DataTable
                    dtDetail = oBLUser.SelectUser(SubMain.CompID, SubMain.LoginName)
                    If dtDetail.Rows.Count > 0 Then
                        ' The handlers run in this fixed sequence, so screens open in this order
                        ' and a later screen may end up in front.
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbAddPayee").ToString) = True Then
                            AddPayeeToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbEditPayee").ToString) = True Then
                            EditPayeeToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbAddCustomer").ToString) = True Then
                            AddCustomerToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbEditCustomer").ToString) = True Then
                            EditCustomerToolStripMenuItem1_Click_1(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbImportPayee").ToString) = True Then
                            ImportPayeeToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbImportCustomer").ToString) = True Then
                            ImportCustomerToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbAddDepositType").ToString) = True Then
                            AddDepositTypeToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbManageACCategories").ToString) = True Then
                            ManageACCategoriesToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbManageACCodes").ToString) = True Then
                            ManageACCodesToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbAddDepositDetails").ToString) = True Then
                            AddDepositDetailToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbImportDepositDetails").ToString) = True Then
                            ImportDepositDetailToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbDepositwithReceipt").ToString) = True Then
                            DepositWithReceiptToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbDepositReport").ToString) = True Then
                            DepositReportToolStripMenuItem1_Click(sender, e)
                        End If

                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbPostdatedChequeReport").ToString) = True Then
                            PostDatedToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbPayeeWiseReport").ToString) = True Then
                            PayeeWiseReportToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbBankWiseReport").ToString) = True Then
                            BankwiseReportToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbAccountReport").ToString) = True Then
                            ACReportToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbChequeBookReport").ToString) = True Then
                            ChequeBookReportToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbVoucherSetup").ToString) = True Then
                            VoucherSetupToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbBankReconciliation").ToString) = True Then
                            BankReconciliationToolStripMenuItem3_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbAddWithdrawalDetails").ToString) = True Then
                            AddWithdwlDetailToolStripMenuItem_Click(sender, e)
                        End If

                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbBatchPrinting").ToString) = True Then
                            BatchPrintingToolStripMenuItem2_Click_1(sender, e) 'no need to open popup when press batch printing period 
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbEditVoucher").ToString) = True Then
                            EditVoucherToolStripMenuItem_Click(sender, e) 'no need to open frmwithdrwalairaes 
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbEditDeposit").ToString) = True Then
                            EditDepositToolStripMenuItem_Click(sender, e) 'no need to open frmdepsoitairaes 
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbChequeAlignment").ToString) = True Then
                            lblAlign_Click(sender, e)
                        End If

                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbAddUser").ToString) = True Then
                            AddUserToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbEditUser").ToString) = True Then
                            EditUserToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbBank").ToString) = True Then
                            lblBank_Click(sender, e)
                        End If

                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbEditCompany").ToString) = True Then
                            EditCompanyToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbDBBackup").ToString) = True Then
                            DBBackupToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbNewCompanyWizard").ToString) = True Then
                            ' The wizard reopens only while its menu item is enabled, so a saved
                            ' flag cannot reach a wizard that has been disabled.
                            If NewCompanyWizardToolStripMenuItem.Enabled = True Then
                                NewCompanyWizardToolStripMenuItem_Click(sender, e)
                            End If
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbAddWithdrawalType").ToString) = True Then
                            AddWithdrawalTypeToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbDepositReceiptNumber").ToString) = True Then
                            DepositReceiptToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbAmountFormat").ToString) = True Then
                            AmountFormatToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbChangeDBConnection").ToString) = True Then
                            ChangeDBConnectionToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbItemList").ToString) = True Then
                            ItemListToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbResetDatabase").ToString) = True Then
                            ResetDatabaseToolStripMenuItem1_Click(sender, e)
                        End If

                        ' For each top-level country node, the first dttempCountry row with that
                        ' country becomes a new radio-button node. Its text is the BankAccount
                        ' column and its value is the AccountID column, and it is made the
                        ' SelectedNode. Because the outer loop keeps going, the last matching
                        ' country wins. For example, if countries A and B both have rows, the
                        ' selection ends on B's first account.
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbChequePrinting").ToString) = True Then
                            For i As Integer = 0 To tvBankAccount.Nodes.Count - 1
                                For j As Integer = 0 To dttempCountry.Rows.Count - 1
                                    If dttempCountry.Rows(j).Item("Country").ToString = tvBankAccount.Nodes(i).Text Then
                                        Dim subnode As New RadTreeNode(dttempCountry.Rows(j).Item("BankAccount").ToString)
                                        subnode.CheckType = CheckType.RadioButton
                                        subnode.Value = dttempCountry.Rows(j).Item("AccountID").ToString
                                        tvBankAccount.SelectedNode = subnode
                                        ' Exit For leaves only the inner loop, so each country
                                        ' contributes at most its first matching row.
                                        Exit For
                                    End If
                                Next
                            Next
                            ' The handler receives Nothing as its event args, so no clicked-node
                            ' information reaches it through e.
                            tvBankAccount_NodeMouseClick(sender, Nothing)
                        End If
                        ' This repeats the same account scan for the voucher variant. If both
                        ' cheque-printing flags are true, the node handler runs twice.
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbChequePrintingVoucher").ToString) = True Then
                            For i As Integer = 0 To tvBankAccount.Nodes.Count - 1
                                For j As Integer = 0 To dttempCountry.Rows.Count - 1
                                    If dttempCountry.Rows(j).Item("Country").ToString = tvBankAccount.Nodes(i).Text Then
                                        Dim subnode As New RadTreeNode(dttempCountry.Rows(j).Item("BankAccount").ToString)
                                        subnode.CheckType = CheckType.RadioButton
                                        subnode.Value = dttempCountry.Rows(j).Item("AccountID").ToString
                                        tvBankAccount.SelectedNode = subnode

                                        Exit For
                                    End If
                                Next
                            Next
                            tvBankAccount_NodeMouseClick(sender, Nothing)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbBankWiseReportReconciled").ToString) = True Then
                            BankReconciliationToolStripMenuItem4_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbPrintLastCheque").ToString) = True Then
                            PrintLastChequeToolStripMenuItem2_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbManageCheque").ToString) = True Then
                            EditChequeToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbChqeueTemplate").ToString) = True Then
                            ChequeTemplateToolStripMenuItem1_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbSetupPrinter").ToString) = True Then
                            SetupPrinterToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbWithdrawalVoucherReport").ToString) = True Then
                            WithdrawalVoucherReportToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbAdvancedSearch").ToString) = True Then
                            AdvancedSearchToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbChangePassword").ToString) = True Then
                            ChangePasswordToolStripMenuItem_Click(sender, e)
                        End If
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("tbSalesTaxReport").ToString) = True Then
                            SalesTaxReportToolStripMenuItem1_Click(sender, e)
                        End If
                        ' Exactly one of the two handlers runs: the statistic button when
                        ' CloseStatistic is true, otherwise the third-panel label.
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("CloseStatistic").ToString) = True Then
                            btnStatistic_Click(sender, e)
                        Else
                            lblsp3_Click(sender, e)
                        End If
                        ' Exactly one handler runs here too: the active-banks button when
                        ' CloseActiveBank is true, otherwise the first-panel label.
                        If Convert.ToBoolean(dtDetail.Rows(0).Item("CloseActiveBank").ToString) = True Then
                            btnActiveBanks_Click(sender, e)
                        Else
                            lblsp1_Click(sender, e)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Draws the image into a new bitmap of the same size through a ColorMatrix that is the
    ''' identity except for the alpha scale. Colours are kept and only alpha is multiplied by
    ''' imgOpac. For example, 0.5 turns an opaque pixel's alpha of 255 into about 127. The caller
    ''' owns the returned bitmap, and the source image is left as it was.
    ''' </summary>
    Public Shared Function SetImgOpacity(ByVal imgPic As Image, ByVal imgOpac As Single) As Image
        Dim bmp As New Bitmap(imgPic.Width, imgPic.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim colormatrix As ColorMatrix = New ColorMatrix()
        ' Matrix33 scales the alpha channel: 1 keeps the original transparency and 0 makes every
        ' pixel fully transparent.
        colormatrix.Matrix33 = imgOpac
        Dim imgAttribute As ImageAttributes = New ImageAttributes()
        imgAttribute.SetColorMatrix(colormatrix, ColorMatrixFlag.[Default], ColorAdjustType.Bitmap)
        ' The destination rectangle equals the source size, so the image is copied pixel for pixel
        ' with no scaling.
        g.DrawImage(imgPic, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, imgPic.Width, imgPic.Height, _
                              GraphicsUnit.Pixel, imgAttribute)
        ' The Graphics and ImageAttributes are released here. The bitmap is not, because it is
        ' returned.
        g.Dispose()
        imgAttribute.Dispose()
        Return bmp
    End Function
    ''' <summary>
    ''' Reads only the first line of GridLayout\MainLayout.txt under the application's startup
    ''' folder and applies it to the split panels and view mode.
    ''' </summary>
    Private Sub readMainLayout()
        Dim path As String = System.Windows.Forms.Application.StartupPath & "\GridLayout\MainLayout.txt"
        Dim line As String = ""

        ' The reader is opened before the Try, so a missing file throws straight to the caller,
        ' and Finally closes only a reader that opened.
        Dim objReader As New System.IO.StreamReader(path)
        Try
            line = objReader.ReadLine
            ' The first line holds five fields split by "*": three panel widths, the view-mode index
            ' and the instruction flag, e.g. "220*640*300*1*True". Non-numeric widths or fewer than
            ' five fields throw, and with no Catch here the caller gets the exception.
            Dim Parts() As String = Split(line, "*")
            ' Each width string is converted to an integer implicitly. The height always follows
            ' the form's current height, so only the width comes from the file.
            SplitPanel1.SizeInfo.AbsoluteSize = New System.Drawing.Size(Parts(0), Me.Height)
            SplitPanel2.SizeInfo.AbsoluteSize = New System.Drawing.Size(Parts(1), Me.Height)
            SplitPanel3.SizeInfo.AbsoluteSize = New System.Drawing.Size(Parts(2), Me.Height)
            ddlViewMode.SelectedIndex = Parts(3)
            ' Takes the same third field as SplitPanel3's width, so the stored value matches the
            ' width just applied.
            splitpanel3width = Parts(2)
            SubMain.show_Instruction = Parts(4)
            SubMain.show_Instruction = False
        Finally
            objReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the wizard menu item's tooltip. The Try keeps a failure here from stopping the caller.
    ''' </summary>
    Private Sub add_tooltip()
        Try

            NewCompanyWizardToolStripMenuItem.ToolTipText = "Only one company can be added in the trial version"

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a CultureInfo from lang and a ComponentResourceManager for this form's type.
    ''' Resources are then applied to each control under its Name as the key, with "$this" as the
    ''' key for the form itself. An unknown culture name throws at the CultureInfo, and the empty
    ''' Catch skips all localization.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Try
            language = lang
            Dim culture As New CultureInfo(lang)
            Dim resources As New ComponentResourceManager(Me.[GetType]())

            resources.ApplyResources(Me, "$this", culture)
            ' Covers only the form's direct child controls. Nested controls are handled by the
            ' loops below.
            For Each ctl As Control In Me.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
            ' Panel children inside the scrollable container get their resources first, then the
            ' container's own child gets them. Controls nested deeper than one Panel level are not
            ' reached.
            For Each ctl As Control In RadScrollablePanel1.PanelContainer.Controls
                If TypeOf ctl Is System.Windows.Forms.Panel Then
                    For Each ctr As Object In ctl.Controls
                        resources.ApplyResources(ctr, ctr.Name, culture)
                    Next
                End If
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next

            ' Localizes each top-level menu item and one level of its dropdown items. The CType
            ' assumes every top-level item is a ToolStripMenuItem; any other type throws and ends
            ' the method before the split panels are reached.
            For Each mainItem As Object In mnuMain.Items
                resources.ApplyResources(mainItem, mainItem.Name, culture)
                For Each Mainsubmenu As ToolStripItem In CType(mainItem, ToolStripMenuItem).DropDownItems
                    resources.ApplyResources(Mainsubmenu, Mainsubmenu.Name, culture)
                Next
            Next
            ' Only direct children of each split panel are localized, in the order panel 1, panel
            ' 3, panel 2.
            For Each ctr As Object In SplitPanel1.Controls
                resources.ApplyResources(ctr, ctr.Name, culture)
            Next
            For Each ctr As Object In SplitPanel3.Controls
                resources.ApplyResources(ctr, ctr.Name, culture)
            Next
            For Each ctr As Object In SplitPanel2.Controls
                resources.ApplyResources(ctr, ctr.Name, culture)
            Next

        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
