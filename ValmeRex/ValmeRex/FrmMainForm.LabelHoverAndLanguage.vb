' Drives the main form's icon-label hover effects, switching of the interface language, shutdown,
' the unsaved-form check and the opening of payee tabs. Label_Over and Label_Leave work as a pair,
' and their chains list the same label names: one loads a label's MouseOver icon by its Name and
' the other restores the Normal icon with the same file name, so a label added to one chain needs
' the same branch in the other. The three language handlers store a code in SubMain.App_Language
' before calling ChangeLanguage, and Label_Leave reads that code to choose the info-bar text. The
' payee handlers share radMainForm and the pageIndex counter, hosting each form in a
' RadPageViewPage found again by its tab text.
Imports System.Printing
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Microsoft.Office.Interop
Imports DL
Imports BL


Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Hover handler. Sender must be a Control, or the CType throws. It shows a hand cursor, passes
    ''' the control's Name to setToolTip, swaps in the hover background, then picks the icon by
    ''' Name. A name not in the chain gets only the background change.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objLabel As Control = CType(sender, Control)
        objLabel.Cursor = Cursors.Hand
        setToolTip(objLabel.Name.ToString())
        ' Images are read from disk on every hover, relative to the folder of the running
        ' executable. Image.FromFile throws if a file is missing, and nothing in this handler
        ' catches it.
        objLabel.BackgroundImage = Image.FromFile(Application.StartupPath & "/Image/MouseOver/bgmover.jpg")
        ' Each branch assigns to the named field rather than to objLabel, so the Name string and
        ' the field must refer to the same label. For example, hovering lblBank loads
        ' MouseOver/bank.jpg into lblBank.Image.
        If objLabel.Name = "lblPayee" Then
            lblPayee.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/payee.jpg")
        ElseIf objLabel.Name = "lblCust" Then
            lblCust.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/client.jpg")
        ElseIf objLabel.Name = "lblDeposit" Then
            lblDeposit.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/deposit.jpg")
        ElseIf objLabel.Name = "lblWithdrawal" Then
            lblWithdrawal.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/withdrawal.jpg")
        ElseIf objLabel.Name = "lblRecon" Then
            lblRecon.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/recon.jpg")
        ElseIf objLabel.Name = "lblBatch" Then
            lblBatch.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/batch.jpg")
        ElseIf objLabel.Name = "lblAlign" Then
            lblAlign.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/align.jpg")
        ElseIf objLabel.Name = "lblCompany" Then
            lblCompany.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/company.jpg")
        ElseIf objLabel.Name = "lblEditUser" Then
            lblEditUser.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/edituser.jpg")
        ElseIf objLabel.Name = "lblBank" Then
            lblBank.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/bank.jpg")
        ElseIf objLabel.Name = "lblVoucher" Then
                lblVoucher.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/voucher.jpg")
        ElseIf objLabel.Name = "lblCancelCheque" Then
            lblCancelCheque.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/cancelcheque.jpg")
        ElseIf objLabel.Name = "lblCancelVoucher" Then
            lblCancelVoucher.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/cancelvoucher.jpg")
        ElseIf objLabel.Name = "lblEditDeposit" Then
            lblEditDeposit.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/editdeposit.jpg")
        ElseIf objLabel.Name = "lblBackupDB" Then
            lblBackupDB.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/backup.jpg")
        ElseIf objLabel.Name = "lblDefaultPrinter" Then
            lblDefaultPrinter.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/setprinter.jpg")
        ElseIf objLabel.Name = "lblSupport" Then
            lblSupport.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/support.jpg")
        ElseIf objLabel.Name = "lblErpt" Then
            lblErpt.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/supportticket.jpg")
        ElseIf objLabel.Name = "lblBuyNow" Then
            lblBuyNow.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/buynow.jpg")
        ElseIf objLabel.Name = "lblRegKey" Then
            lblRegKey.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/registration.jpg")
        ElseIf objLabel.Name = "lblExit" Then
            lblExit.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/exit.jpg")
        ElseIf objLabel.Name = "lblAdvSearch" Then
            lblAdvSearch.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/search.jpg")
        ElseIf objLabel.Name = "lblDemo" Then
            lblDemo.Image = Image.FromFile(Application.StartupPath & "/Image/MouseOver/demo.jpg")
        End If

    End Sub

    ''' <summary>
    ''' Leave handler, the inverse of Label_Over. It restores the Normal background and the Normal
    ''' icon with the same file name as the hover icon, then rewrites the info bar in the current
    ''' language.
    ''' </summary>
    Private Sub Label_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objLabel As Control = CType(sender, Control)
        Me.Cursor = Cursors.Default
        objLabel.BackgroundImage = Image.FromFile(Application.StartupPath & "/Image/Normal/background.jpg")
        ' The cleared text is always replaced below, because the language chain ends in an Else.
        lblToolTipText.Text = ""
        If objLabel.Name = "lblPayee" Then
            lblPayee.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/payee.jpg")
        ElseIf objLabel.Name = "lblCust" Then
            lblCust.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/client.jpg")
        ElseIf objLabel.Name = "lblDeposit" Then
            lblDeposit.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/deposit.jpg")
        ElseIf objLabel.Name = "lblWithdrawal" Then
            lblWithdrawal.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/withdrawal.jpg")
        ElseIf objLabel.Name = "lblRecon" Then
            lblRecon.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/recon.jpg")
        ElseIf objLabel.Name = "lblBatch" Then
            lblBatch.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/batch.jpg")
        ElseIf objLabel.Name = "lblAlign" Then
            lblAlign.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/align.jpg")
        ElseIf objLabel.Name = "lblCompany" Then
            lblCompany.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/company.jpg")
        ElseIf objLabel.Name = "lblEditUser" Then
            lblEditUser.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/edituser.jpg")
        ElseIf objLabel.Name = "lblBank" Then
            lblBank.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/bank.jpg")
        ElseIf objLabel.Name = "lblVoucher" Then
            lblVoucher.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/voucher.jpg")
        ElseIf objLabel.Name = "lblCancelCheque" Then
            lblCancelCheque.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/cancelcheque.jpg")
        ElseIf objLabel.Name = "lblCancelVoucher" Then
            lblCancelVoucher.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/cancelvoucher.jpg")
        ElseIf objLabel.Name = "lblEditDeposit" Then
            lblEditDeposit.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/editdeposit.jpg")
        ElseIf objLabel.Name = "lblBackupDB" Then
                lblBackupDB.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/backup.jpg")
        ElseIf objLabel.Name = "lblDefaultPrinter" Then
            lblDefaultPrinter.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/setprinter.jpg")
        ElseIf objLabel.Name = "lblSupport" Then
            lblSupport.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/support.jpg")
        ElseIf objLabel.Name = "lblErpt" Then
            lblErpt.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/supportticket.jpg")
        ElseIf objLabel.Name = "lblBuyNow" Then
            lblBuyNow.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/buynow.jpg")
        ElseIf objLabel.Name = "lblRegKey" Then
            lblRegKey.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/registration.jpg")
        ElseIf objLabel.Name = "lblExit" Then
            lblExit.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/exit.jpg")
        ElseIf objLabel.Name = "lblAdvSearch" Then
            lblAdvSearch.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/search.jpg")
        ElseIf objLabel.Name = "lblDemo" Then
            lblDemo.Image = Image.FromFile(Application.StartupPath & "/Image/Normal/demo.jpg")

        End If
        ' The language menu handlers below set App_Language. Any code other than zh-CHS or fr-FR
        ' falls through to the English text.
        If SubMain.App_Language = "zh-CHS" Then
            lblToolTipText.Text = "信息栏 - 将鼠标移到上方的图标以获得更多信息信息栏 - 将鼠标移到上方的图标以获得更多信息"
        ElseIf SubMain.App_Language = "fr-FR" Then
            lblToolTipText.Text = "Barre d'informations - Déplacez votre souris sur les icônes ci-dessus pour obtenir plus d'informations"
        Else
            lblToolTipText.Text = " Information bar - Move your mouse over the icons above to get more info."
        End If
        lblToolTipText.TextAlignment = ContentAlignment.MiddleLeft
    End Sub

    ''' <summary>
    ''' This handler and mnuExit_Click both route to exitMain, so exit behaviour is kept in one
    ''' method.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        exitMain()
    End Sub

    ''' <summary>
    ''' The language code is stored before ChangeLanguage is called, so ChangeLanguage and later
    ''' readers such as Label_Leave see the new value. The status-strip captions keep their English
    ''' prefixes in all three language handlers.
    ''' </summary>
    Private Sub ChineseSimplifiedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SubMain.App_Language = "zh-CHS"
        ChangeLanguage("zh-CHS")
        tslblCompany.Text = "Company - " + SubMain.Company
        tslblUser.Text = "User - " + SubMain.LoginName
        tslblLanguage.Text = "Language - Chinese"
        Me.Text = "ValmeRex V 7.0"
        ' The edition panel is visible only when the product type is exactly "Trial". The string
        ' comparison is case-sensitive.
        If SubMain.producttype = "Trial" Then
            PEdition.Visible = True
        Else
            PEdition.Visible = False
        End If
        ' The form is sized to the full screen width and the screen height less 30 pixels, then
        ' moved to the top-left corner. For example, a screenHeight of 768 gives a form height of
        ' 738. ChangeViewEditionPanelsLocation runs after this, so it sees the final size.
        Me.Width = screenWidth
        Me.Height = screenHeight - 30
        Me.Location = New System.Drawing.Point(0, 0)
        ChangeViewEditionPanelsLocation()
        mnuMain.Height = 30
        lblToolTipText.Text = "信息栏 - 将鼠标移到上方的图标以获得更多信息信息栏 - 将鼠标移到上方的图标以获得更多信息"
        lblSwitchMode.Text = "开关模式"
        LabelEdition.Text = "版本"
    End Sub

    ''' <summary>
    ''' Follows the same sequence as the Chinese handler, using the en-US code and English captions.
    ''' The two handlers set LabelEdition and lblSwitchMode in opposite order, which does not change
    ''' the result.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SubMain.App_Language = "en-US"
        ChangeLanguage("en-US")
        tslblCompany.Text = "Company - " + SubMain.Company
        tslblUser.Text = "User - " + SubMain.LoginName
        tslblLanguage.Text = "Language - English"
        Me.Text = "ValmeRex V 7.0"
        If SubMain.producttype = "Trial" Then
            PEdition.Visible = True
        Else
            PEdition.Visible = False
        End If
        Me.Width = screenWidth
        Me.Height = screenHeight - 30
        Me.Location = New System.Drawing.Point(0, 0)
        ChangeViewEditionPanelsLocation()
        mnuMain.Height = 30
        lblToolTipText.Text = " Information bar - Move your mouse over the icons above to get more info."
        LabelEdition.Text = "Edition"
        lblSwitchMode.Text = "Switch Mode"
    End Sub

    ''' <summary>
    ''' French handler. Unlike the other two language handlers, it also re-runs the view-mode
    ''' handler.
    ''' </summary>
    Private Sub FrenchToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SubMain.App_Language = "fr-FR"
        ChangeLanguage("fr-FR")
        tslblCompany.Text = "Company - " + SubMain.Company
        tslblUser.Text = "User - " + SubMain.LoginName
        tslblLanguage.Text = "Language - French"
        Me.Text = "ValmeRex V 7.0"
        If SubMain.producttype = "Trial" Then
            PEdition.Visible = True
        Else
            PEdition.Visible = False
        End If
        Me.Width = screenWidth
        Me.Height = screenHeight - 30
        Me.Location = New System.Drawing.Point(0, 0)
        ChangeViewEditionPanelsLocation()
        mnuMain.Height = 30
        ' ddlViewMode_SelectedIndexChanged is called directly with this menu item's sender and
        ' arguments. Any exception it raises is swallowed, so the captions below are still set.
        Try
            ddlViewMode_SelectedIndexChanged(sender, e)
        Catch ex As Exception
        End Try
        lblToolTipText.Text = "Barre d'informations - Déplacez votre souris sur les icônes ci-dessus pour obtenir plus d'informations"
        LabelEdition.Text = "édition"
        lblSwitchMode.Text = "Désactiver le mode"
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        exitMain()
    End Sub

    ''' <summary>
    ''' Requests application exit, saves the main layout through WritetoMainLayout, then asks a new
    ''' clsConnectDB to release all connections. An exception at any step skips the steps after it
    ''' and is swallowed.
    ''' </summary>
    Private Sub FrmMainForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Try
            Application.Exit()
            WritetoMainLayout()
            Dim objDB As New clsConnectDB()
            objDB.releaseallConnection()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when the user answers No to a prompt. An empty panel, or one holding only
    ''' the listed report forms, returns True without asking.
    ''' </summary>
    Private Function checkPanelControls() As Boolean
        Dim controlStatus As Boolean = True
        ' Every non-report control prompts on its own, and the first No ends the check with False.
        For Each ctrl In SplitPanel2.Controls
            If ctrl.Name <> "'pic1" Then
                ' Controls with these report form names pass without a prompt.
                If ctrl.Name = "frmACCat_Rpt" Or ctrl.Name = "frmBankRecon_Rpt" Or ctrl.Name = "frmBankWise" Or ctrl.Name = "frmDepositReport" Or ctrl.Name = "frmPayee-Wise" Or ctrl.Name = "frmPostDateChq" Or ctrl.Name = "frmChequeBook_Rpt" Then
                    controlStatus = True
                Else
                    ' For example, with two data-entry forms open and Yes given to both, the user
                    ' is asked twice before True is returned.
                    If (MessageBox.Show("You want to exit form without saving?", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                        Return False
                    Else
                        controlStatus = True
                    End If
                End If
            End If
        Next
        ' controlStatus is never set to False, so reaching this line always returns True.
        Return controlStatus
    End Function

    Private Sub VoucherReceiptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows FrmConfigVouReceipt modally, blocking this form until the dialog closes.
        FrmConfigVouReceipt.ShowDialog()
    End Sub

    ''' <summary>
    ''' Expands and shows split panels 1 and 3. Collapsed is cleared before Show is called on each
    ''' panel.
    ''' </summary>
    Private Sub show_splitpanel()
        SplitPanel3.Collapsed = False
        SplitPanel1.Collapsed = False
        SplitPanel1.Show()
        SplitPanel3.Show()
    End Sub

    ''' <summary>
    ''' Opens Add Payee as a tab in radMainForm, or selects the existing tab whose Text is "Add
    ''' Payee", so this handler never opens a second such tab. Duplicate detection relies on the tab
    ''' text, so changing that text also changes the lookup.
    ''' </summary>
    Private Sub AddPayeeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any exception while building the tab is swallowed, leaving in place whatever was already
        ' added.
        Try

            Dim newPage As New Telerik.WinControls.UI.RadPageViewPage
            Dim newform As New frmAddPayee
            For Each page In radMainForm.Pages
                If page.Text = "Add Payee" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            ' radMainForm is placed into SplitPanel2 and docked to fill it before the page is
            ' added. showPanel1 and pageIndex are form-level state. Each new tab adds one to
            ' pageIndex (for example, 3 becomes 4), while reselecting an existing tab leaves it
            ' unchanged.
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1
            newPage.Name = "tbAddPayee"
            newPage.Text = "Add Payee"
            newPage.BackgroundImage = My.Resources.Resources.qsfModuleTop2
            radMainForm.Pages.Add(newPage)
            radMainForm.SelectedPage = newPage
            ' The hosted form is docked to fill the page and added only after the page has been
            ' selected.
            newform.Dock = DockStyle.Fill
            newPage.Controls.Add(newform)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as the Add Payee handler for the "Edit Payee" tab, hosting a
    ''' frmEditCust instance in a page named tbEditPayee. Exceptions are swallowed in the same way.
    ''' </summary>
    Private Sub EditPayeeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim newPage As New Telerik.WinControls.UI.RadPageViewPage
            Dim newform As New frmEditCust
            For Each page In radMainForm.Pages
                If page.Text = "Edit Payee" Then
                    radMainForm.SelectedPage = page
                    Exit Sub
                End If
            Next
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1
            newPage.Name = "tbEditPayee"
            newPage.Text = "Edit Payee"
            newPage.BackgroundImage = My.Resources.Resources.qsfModuleTop2
            radMainForm.Pages.Add(newPage)
            radMainForm.SelectedPage = newPage
            newform.Dock = DockStyle.Fill
            newPage.Controls.Add(newform)
        Catch ex As Exception
        End Try
    End Sub


End Class
End Namespace
