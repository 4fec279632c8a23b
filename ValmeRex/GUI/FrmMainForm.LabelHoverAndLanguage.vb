' This part of the main form drives its navigation shell: it puts the menu tile labels back to
' their normal look, switches the interface language, styles the bank-account tree, and swaps
' whichever user control fills SplitPanel2. Most menu handlers follow the same order. They first
' call checkPanelControls so the user can keep unsaved work, then remove and dispose every child
' of SplitPanel2 except lblToolTipText, and finally add a new docked control. A click on an
' account node also rebuilds SplitPanel3. The voucher setup read through oBLVoucher into dtVoucher
' decides which cheque-printing control opens.
Imports BL
Imports Telerik.WinControls.UI

Namespace GUI
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Voucher setup source. It is queried on each account-node click, filtered by SubMain.CompID.
    ''' </summary>
    Dim oBLVoucher As BL.clsVoucherSetup
    ''' <summary>
    ''' Holds the latest voucher setup rows. It is replaced on every account click, and only row 0
    ''' is read.
    ''' </summary>
    Dim dtVoucher As DataTable
    ''' <summary>
    ''' One font shared by every tree node, so NodeFormatting does not create a new Font each time
    ''' it fires.
    ''' </summary>
    Dim nodeFont As New Font("Tahoma", 8.0F)

    ''' <summary>
    ''' Puts a hovered tile label back to its normal look: default cursor, the normal background, an
    ''' empty hint text and the normal icon for that label.
    ''' </summary>
    Private Sub Label_Leave(sender As Object, e As EventArgs)
        ' The sender is cast to Control, so one handler can serve every tile label.
        Dim label As Control = CType(sender, Control)
        Cursor = Cursors.Default
        label.BackgroundImage = LoadTileImage(label.BackgroundImage, Application.StartupPath & "/Image/Normal/background.jpg")
        lblToolTipText.Text = ""
        ' The icon is chosen by matching the control's Name. A label whose name is not listed only
        ' gets its background and hint reset.
        If (label.Name = "lblPayee") Then
            lblPayee.Image = LoadTileImage(lblPayee.Image, Application.StartupPath & "/Image/Normal/payee.jpg")
        ElseIf (label.Name = "lblCust") Then
            lblCust.Image = LoadTileImage(lblCust.Image, Application.StartupPath & "/Image/Normal/client.jpg")
        ElseIf (label.Name = "lblDeposit") Then
            lblDeposit.Image = LoadTileImage(lblDeposit.Image, Application.StartupPath & "/Image/Normal/deposit.jpg")
        ElseIf (label.Name = "lblWithdrawal") Then
            lblWithdrawal.Image = LoadTileImage(lblWithdrawal.Image, Application.StartupPath & "/Image/Normal/withdrawal.jpg")
        ElseIf (label.Name = "lblRecon") Then
            lblRecon.Image = LoadTileImage(lblRecon.Image, Application.StartupPath & "/Image/Normal/recon.jpg")
        ElseIf (label.Name = "lblBatch") Then
            lblBatch.Image = LoadTileImage(lblBatch.Image, Application.StartupPath & "/Image/Normal/batch.jpg")
        ElseIf (label.Name = "lblAlign") Then
            lblAlign.Image = LoadTileImage(lblAlign.Image, Application.StartupPath & "/Image/Normal/align.jpg")
        ElseIf (label.Name = "lblCompany") Then
            lblCompany.Image = LoadTileImage(lblCompany.Image, Application.StartupPath & "/Image/Normal/company.jpg")
        ElseIf (label.Name = "lblEditUser") Then
            lblEditUser.Image = LoadTileImage(lblEditUser.Image, Application.StartupPath & "/Image/Normal/edituser.jpg")
        ElseIf (label.Name = "lblBank") Then
            lblBank.Image = LoadTileImage(lblBank.Image, Application.StartupPath & "/Image/Normal/bank.jpg")
        ElseIf (label.Name = "lblVoucher") Then
            lblVoucher.Image = LoadTileImage(lblVoucher.Image, Application.StartupPath & "/Image/Normal/voucher.jpg")
        ElseIf (label.Name = "lblCancelCheque") Then
            lblCancelCheque.Image = LoadTileImage(lblCancelCheque.Image, Application.StartupPath & "/Image/Normal/cancelcheque.jpg")
        ElseIf (label.Name = "lblCancelVoucher") Then
            lblCancelVoucher.Image = LoadTileImage(lblCancelVoucher.Image, Application.StartupPath & "/Image/Normal/cancelvoucher.jpg")
        ElseIf (label.Name = "lblEditDeposit") Then
            lblEditDeposit.Image = LoadTileImage(lblEditDeposit.Image, Application.StartupPath & "/Image/Normal/editdeposit.jpg")
        ElseIf (label.Name = "lblBackupDB") Then
            lblBackupDB.Image = LoadTileImage(lblBackupDB.Image, Application.StartupPath & "/Image/Normal/backup.jpg")
        ElseIf (label.Name = "lblDefaultPrinter") Then
            lblDefaultPrinter.Image = LoadTileImage(lblDefaultPrinter.Image, Application.StartupPath & "/Image/Normal/setprinter.jpg")
        ElseIf (label.Name = "lblSupport") Then
            lblSupport.Image = LoadTileImage(lblSupport.Image, Application.StartupPath & "/Image/Normal/support.jpg")
        ElseIf (label.Name = "lblErpt") Then
            lblErpt.Image = LoadTileImage(lblErpt.Image, Application.StartupPath & "/Image/Normal/supportticket.jpg")
        ElseIf (label.Name = "lblBuyNow") Then
            lblBuyNow.Image = LoadTileImage(lblBuyNow.Image, Application.StartupPath & "/Image/Normal/buynow.jpg")
        ElseIf (label.Name = "lblRegKey") Then
            lblRegKey.Image = LoadTileImage(lblRegKey.Image, Application.StartupPath & "/Image/Normal/registration.jpg")
        ElseIf (label.Name = "lblExit") Then
            lblExit.Image = LoadTileImage(lblExit.Image, Application.StartupPath & "/Image/Normal/exit.jpg")
        End If
    End Sub
    ''' <summary>
    ''' Loads the replacement image before disposing the old one. If Image.FromFile throws, the
    ''' control keeps its current, undisposed image. When oldImage is Nothing, no dispose is needed.
    ''' </summary>
    Private Shared Function LoadTileImage(oldImage As Image, path As String) As Image
        Dim newImage As Image = Image.FromFile(path)
        If oldImage IsNot Nothing Then oldImage.Dispose()
        Return newImage
    End Function
    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit closes every open form and stops the message loop.
        Application.Exit()
    End Sub

    Private Sub ChineseSimplifiedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ChineseSimplifiedToolStripMenuItem.Click
        ' App_Language is stored before ChangeLanguage runs, so anything that reads the shared
        ' setting sees the new culture.
        SubMain.App_Language = "zh-CHS"
        ChangeLanguage("zh-CHS")
        ' The status strip captions and the window title are always rebuilt with English prefixes,
        ' whichever culture was chosen. The Chinese and French handlers rebuild them the same way.
        tslblCompany.Text = "Company - " & SubMain.Company
        tslblUser.Text = "User - " & SubMain.LoginName
        tslblLanguage.Text = "Language - " & "Chinese"
        Text = "ValmeRex V 7.0"
    End Sub
    Private Sub EnglishToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EnglishToolStripMenuItem1.Click
        SubMain.App_Language = "en-US"
        ChangeLanguage("en-US")
        tslblCompany.Text = "Company - " & SubMain.Company
        tslblUser.Text = "User - " & SubMain.LoginName
        tslblLanguage.Text = "Language - " & "English"
        Text = "ValmeRex V 7.0"
    End Sub

    Private Sub FrenchToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles FrenchToolStripMenuItem1.Click
        SubMain.App_Language = "fr-FR"
        ChangeLanguage("fr-FR")
        tslblCompany.Text = "Company - " & SubMain.Company
        tslblUser.Text = "User - " & SubMain.LoginName
        tslblLanguage.Text = "Language - " & "French"
        Text = "ValmeRex V 7.0"
    End Sub

    Private Sub mnuExit_Click(sender As System.Object, e As System.EventArgs)
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Runs every time a node element is formatted, so the shared font and the 30-pixel row height
    ''' are applied again after any relayout.
    ''' </summary>
    Private Sub tvBankAccount_NodeFormatting(sender As System.Object, e As Telerik.WinControls.UI.TreeNodeFormattingEventArgs) Handles tvBankAccount.NodeFormatting

        e.NodeElement.Font = nodeFont
        ' ItemHeight belongs to the whole tree element, not to one node, so every row gets this
        ' height.
        e.TreeElement.ItemHeight = 30
    End Sub

    ''' <summary>
    ''' Clears the gold hover colour from ordinary nodes. The "Add Bank Account" node was never
    ''' coloured, so it is skipped.
    ''' </summary>
    Private Sub tvBankAccount_NodeMouseLeave(sender As System.Object, e As Telerik.WinControls.UI.RadTreeViewEventArgs) Handles tvBankAccount.NodeMouseLeave
        If e.Node.Text <> "Add Bank Account" Then
            e.Node.BackColor = Color.Transparent
            e.Node.BackColor2 = Color.Transparent
            e.Node.BackColor3 = Color.Transparent
            e.Node.BackColor4 = Color.Transparent
        End If

        ' The cursor is reset for every node, including the command node that switched it to a
        ' hand.
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Treats the "Add Bank Account" node as a command, with a hand cursor and a tooltip. Every
    ''' other node is highlighted in gold on all four gradient colours, and NodeMouseLeave clears
    ''' those colours again.
    ''' </summary>
    Private Sub tvBankAccount_NodeMouseMove(sender As System.Object, e As Telerik.WinControls.UI.RadTreeViewMouseEventArgs) Handles tvBankAccount.NodeMouseMove
        If e.Node.Text = "Add Bank Account" Then
            Me.Cursor = System.Windows.Forms.Cursors.Hand
            e.Node.ToolTipText = "Click to add a new bank account."
        End If
        If e.Node.Text <> "Add Bank Account" Then
            e.Node.BackColor = Color.Gold
            e.Node.BackColor2 = Color.Gold
            e.Node.BackColor3 = Color.Gold
            e.Node.BackColor4 = Color.Gold
        End If
    End Sub

    Private Sub FrmMainForm_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs)
        Application.Exit()
    End Sub
    Private Function checkPanelControls() As Boolean
        Dim controlStatus As Boolean = True
        ' The first No ends the check with False. With only the hint label present, the result is
        ' True and no prompt appears.
        For Each ctrl As Object In SplitPanel2.Controls
            If (ctrl.Name <> "lblToolTipText") Then
                If (ctrl.Name = "frmACCat_Rpt" Or ctrl.Name = "frmBankRecon_Rpt" Or ctrl.Name = "frmBankWise" Or ctrl.Name = "frmDepositReport" Or ctrl.Name = "frmPayee-Wise" Or ctrl.Name = "frmPostDateChq" Or ctrl.Name = "frmChequeBook_Rpt") Then
                    controlStatus = True
                Else
                    If (MessageBox.Show("You want to exit form without saving?", "ValmeRex", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                        Return False
                    Else
                        controlStatus = True
                    End If
                End If
            End If
        Next
        Return controlStatus
    End Function

    ''' <summary>
    ''' Opens cheque printing for the clicked account. The "Add Bank Account" node is sent on to the
    ''' add-bank handler instead.
    ''' </summary>
    Private Sub tvBankAccount_NodeMouseClick(sender As System.Object, e As Telerik.WinControls.UI.RadTreeViewEventArgs) Handles tvBankAccount.NodeMouseClick
        Try
            If e.Node.Text = "Add Bank Account" Then
                lblBank_Click(sender, e)
                Return
            End If
            ' Marks the clicked node as checked before the panels are rebuilt.
            e.Node.Checked = True
            ' The ToList copy lets the loop remove controls without changing the collection it is
            ' walking. Removed controls are disposed because removing them from the panel does not
            ' release them.
            For Each ctrl As Object In SplitPanel3.Controls.Cast(Of Object)().ToList()
                If (ctrl.Name <> "lblBI") Then
                    SplitPanel3.Controls.Remove(ctrl)
                    ctrl.Dispose()
                End If
            Next
            Dim bi As New BICheque
            ' The account info is loaded from the tree's SelectedNode value, not from e.Node,
            ' before the BICheque control is added to SplitPanel3.
            bi.get_accountinfo(tvBankAccount.SelectedNode.Value, 0)
            SplitPanel3.Controls.Add(bi)
            If e.Node.Text = "Add Bank Account" Then
                Exit Sub
            End If
            Dim bankname As String
            Dim accountname As String = e.Node.Name
            ' The bank name is the part of the node Name before the first hyphen, so "ABC-Main"
            ' gives "ABC". A name with no hyphen makes IndexOf return -1, and Substring then
            ' throws, which the Catch reports.
            bankname = accountname.Substring(0, accountname.IndexOf("-"))
            For Each ctrl As Object In SplitPanel2.Controls.Cast(Of Object)().ToList()
                If (ctrl.Name <> "lblToolTipText") Then
                    SplitPanel2.Controls.Remove(ctrl)
                    ctrl.Dispose()
                End If
            Next

            dtVoucher.Clear()
            ' The voucher setup is re-read on each click, so a change to VoucherActive takes
            ' effect without restarting the form.
            dtVoucher = oBLVoucher.SelectAll(SubMain.CompID)
            ' With no setup rows, or with VoucherActive false in the first row, the plain
            ' ChequePrinting control opens. Only an active voucher setup opens
            ' ChequePrinting_Voucher. CBool on a value it cannot convert throws into the Catch.
            If dtVoucher.Rows.Count = 0 Then
                Dim cp As New GUI.ChequePrinting
                cp.GetBankAccount(bankname, e.Node.Value)
                SplitPanel2.Controls.Add(cp)
                cp.Dock = DockStyle.Fill
            Else
                If Not CBool(dtVoucher.Rows(0)("VoucherActive").ToString) Then
                    Dim cp As New GUI.ChequePrinting
                    cp.GetBankAccount(bankname, e.Node.Value)
                    SplitPanel2.Controls.Add(cp)
                    cp.Dock = DockStyle.Fill
                Else
                    Dim vc As New GUI.ChequePrinting_Voucher
                    vc.GetAccountInfo(bankname, e.Node.Value)
                    SplitPanel2.Controls.Add(vc)
                    vc.Dock = DockStyle.Fill
                    SplitPanel2.SizeInfo.AbsoluteSize = New System.Drawing.Size(800, Me.Height)
                End If
            End If
            ' The panel is widened to fit the cheque plus a 15-pixel margin when the cheque is
            ' wider than the panel. For example, a ChequeWidth of 900 with an 800-wide panel gives
            ' 915. Otherwise the width is set to 800.
            If SubMain.ChequeWidth > SplitPanel2.Width Then
                SplitPanel2.SizeInfo.AbsoluteSize = New System.Drawing.Size(SubMain.ChequeWidth + 15, Me.Height)
            Else
                SplitPanel2.SizeInfo.AbsoluteSize = New System.Drawing.Size(800, Me.Height)
            End If
        Catch ex As Exception
            ' Any failure in the rebuild is shown as a message box rather than thrown out of the
            ' event handler.
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ReceiptVoucherToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReceiptVoucherToolStripMenuItem.Click
        ' Both receipt-configuration dialogs open modally, so the main form waits until they
        ' close.
        FrmConfigDepositReceipt.ShowDialog()
    End Sub

    Private Sub VoucherReceiptToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        FrmConfigVouReceipt.ShowDialog()
    End Sub

    ''' <summary>
    ''' Expands the two side panels. Collapsed is cleared before Show so the panels take their space
    ''' back instead of staying collapsed while visible.
    ''' </summary>
    Private Sub show_splitpanel()
        SplitPanel3.Collapsed = False
        SplitPanel1.Collapsed = False
        SplitPanel1.Show()
        SplitPanel3.Show()
    End Sub

    Private Sub BankReconciliationToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles BankReconciliationToolStripMenuItem4.Click
        ' A False result means the user chose No to discarding unsaved work. This handler then
        ' asks a second question and continues only if the user confirms closing the current form.
        If Not checkPanelControls() Then
            If (MessageBox.Show("Click 'Yes' button if you want to close current form and open Bank Reconciliation.", "ValmeRex", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                Exit Sub
            End If
        End If

        For Each ctrl As Object In SplitPanel2.Controls.Cast(Of Object)().ToList()
            If (ctrl.Name <> "lblToolTipText") Then
                SplitPanel2.Controls.Remove(ctrl)
                ctrl.Dispose()
            End If
        Next
        ' The report control is docked after it is added. It is one of the report names that
        ' checkPanelControls lets close without a prompt.
        Dim banR As New GUI.frmBankRecon_Rpt
        SplitPanel2.Controls.Add(banR)
        banR.Dock = DockStyle.Fill

    End Sub

    Private Sub AddPayeeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddPayeeToolStripMenuItem.Click
        ' Stops if the user chose to keep the current form. Otherwise the side panels are restored
        ' and the content panel is cleared before the payee form is added. The next four menu
        ' handlers follow the same order.
        If Not checkPanelControls() Then
            Exit Sub
        End If
        show_splitpanel()
        For Each ctrl As Object In SplitPanel2.Controls.Cast(Of Object)().ToList()
            If (ctrl.Name <> "lblToolTipText") Then
                SplitPanel2.Controls.Remove(ctrl)
                ctrl.Dispose()
            End If
        Next
        Dim p As New GUI.frmAddPayee
        p.Dock = DockStyle.Fill
        SplitPanel2.Controls.Add(p)
    End Sub

    Private Sub EditPayeeToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EditPayeeToolStripMenuItem1.Click
        If Not checkPanelControls() Then
            Exit Sub
        End If

        show_splitpanel()
        For Each ctrl As Object In SplitPanel2.Controls.Cast(Of Object)().ToList()
            If (ctrl.Name <> "lblToolTipText") Then
                SplitPanel2.Controls.Remove(ctrl)
                ctrl.Dispose()
            End If
        Next
        ' This handler adds frmEditCust, and the Edit Customer handler below adds frmEditPayee.
        Dim p As New GUI.frmEditCust
        p.Dock = DockStyle.Fill
        SplitPanel2.Controls.Add(p)
    End Sub

    Private Sub ImportPayeeToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ImportPayeeToolStripMenuItem1.Click
        If Not checkPanelControls() Then
            Exit Sub
        End If
        show_splitpanel()
        For Each ctrl As Object In SplitPanel2.Controls.Cast(Of Object)().ToList()
            If (ctrl.Name <> "lblToolTipText") Then
                SplitPanel2.Controls.Remove(ctrl)
                ctrl.Dispose()
            End If
        Next
        ' The import form fills SplitPanel2 alone, next to the hint label, which is the only child
        ' kept.
        Dim pi As New GUI.frmImportPayee
        pi.Dock = DockStyle.Fill
        SplitPanel2.Controls.Add(pi)
    End Sub

    Private Sub AddCustomerToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AddCustomerToolStripMenuItem1.Click
        If Not checkPanelControls() Then
            Exit Sub
        End If
        show_splitpanel()
        For Each ctrl As Object In SplitPanel2.Controls.Cast(Of Object)().ToList()
            If (ctrl.Name <> "lblToolTipText") Then
                SplitPanel2.Controls.Remove(ctrl)
                ctrl.Dispose()
            End If
        Next
        ' Docking is set before the control is added, so it fills the panel as soon as it is
        ' parented.
        Dim c As New GUI.frmAddCustomer
        c.Dock = DockStyle.Fill
        SplitPanel2.Controls.Add(c)
    End Sub

    Private Sub EditCustomerToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EditCustomerToolStripMenuItem1.Click
        If Not checkPanelControls() Then
            Exit Sub
        End If
        show_splitpanel()
        For Each ctrl As Object In SplitPanel2.Controls.Cast(Of Object)().ToList()
            If (ctrl.Name <> "lblToolTipText") Then
                SplitPanel2.Controls.Remove(ctrl)
                ctrl.Dispose()
            End If
        Next
        ' A new instance is created on each click, so any earlier edit state is lost once
        ' checkPanelControls allows the panel to be cleared.
        Dim ec As New GUI.frmEditPayee
        ec.Dock = DockStyle.Fill
        SplitPanel2.Controls.Add(ec)
    End Sub

End Class
End Namespace
