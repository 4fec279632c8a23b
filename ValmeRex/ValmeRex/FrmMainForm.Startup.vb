Imports Telerik.WinControls.UI

Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ' Edition switcher state: ddlEdition applies an edition only from its second change on.
    Dim count As Integer
    ''' <summary>
    ''' Filled in Load from the primary screen's working area and used only to size the form there.
    ''' </summary>
    Dim screenWidth, screenHeight As Integer
    ''' <summary>
    ''' Created with the form, so Lite_Rights can be called on it in Load without a separate setup
    ''' step.
    ''' </summary>
    Dim objSoftwarSetting As New SoftwareSetting
    ''' <summary>
    ''' This and the next two business objects supply the account, bank and country tables that
    ''' add_nodes joins in memory.
    ''' </summary>
    Dim oBLAccount As New BL.clsAccount
    Dim oBLBank As New BL.clsBank
    Dim oBLCountry As New BL.clsCountry

    ''' <summary>
    ''' The designer builds the controls before joinHandlers runs. Any AddHandler on a control that
    ''' does not exist yet would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This must run exactly once per form. Each AddHandler adds another subscription, so a
        ' second call would make every handler run twice per event.
        joinHandlers()
    End Sub

    ''' <summary>
    ''' Joins each handler of this form to the control, menu item or tile its name names.
    ''' TourBatchPrintingToolStripMenuItem takes the tour handler of BatchPrintingToolStripMenuItem2,
    ''' whose other handler opens the Batch Printing page.
    ''' </summary>
    Private Sub joinHandlers()
        ' Handlers are attached here rather than through Handles clauses. Load is the exception,
        ' since it keeps its Handles MyBase.Load.
        AddHandler tvBankAccount.NodeMouseMove, AddressOf tvBankAccount_NodeMouseMove
        AddHandler lnklblVideo.LinkClicked, AddressOf lnklblVideo_LinkClicked
        AddHandler lbltooltipclose.Click, AddressOf lbltooltipclose_Click
        AddHandler ShowTooltipsToolStripMenuItem.Click, AddressOf ShowTooltipsToolStripMenuItem_Click
        AddHandler lbltooltipclose.MouseLeave, AddressOf lbltooltipclose_MouseLeave
        AddHandler lbltooltipclose.MouseMove, AddressOf lbltooltipclose_MouseMove
        AddHandler lblsp3.MouseLeave, AddressOf lblsp3_MouseLeave
        AddHandler lblsp3.MouseMove, AddressOf lblsp3_MouseMove
        AddHandler lblsp3.Paint, AddressOf lblsp3_Paint_1
        AddHandler lblsp3.Click, AddressOf lblsp3_Click
        AddHandler btnStatistic.Click, AddressOf btnStatistic_Click
        AddHandler BankReconciliationToolStripMenuItem3.Click, AddressOf BankReconciliationToolStripMenuItem3_Click
        AddHandler BankReconciliationToolStripMenuItem4.Click, AddressOf BankReconciliationToolStripMenuItem4_Click
        AddHandler lblVideoLinks.MouseLeave, AddressOf lblVideoLinks_MouseLeave
        AddHandler lblVideoLinks.MouseMove, AddressOf lblVideoLinks_MouseMove
        AddHandler Timer1.Tick, AddressOf Timer1_Tick
        AddHandler LikeInFBToolStripMenuItem.Click, AddressOf LikeInFBToolStripMenuItem_Click
        AddHandler PrintLastChequeToolStripMenuItem2.Click, AddressOf PrintLastChequeToolStripMenuItem2_Click
        AddHandler BatchPrintingToolStripMenuItem2.Click, AddressOf BatchPrintingToolStripMenuItem2_Click_1
        AddHandler EditChequeToolStripMenuItem1.Click, AddressOf EditChequeToolStripMenuItem1_Click
        AddHandler ChequeTemplateToolStripMenuItem1.Click, AddressOf ChequeTemplateToolStripMenuItem1_Click
        AddHandler SetupPrinterToolStripMenuItem.Click, AddressOf SetupPrinterToolStripMenuItem_Click
        AddHandler lblVideoLinks.Click, AddressOf lblVideoLinks_Click
        AddHandler lblCloseTutorial.Click, AddressOf lblCloseTutorial_Click
        AddHandler ShowTutorialLinkToolStripMenuItem.Click, AddressOf ShowTutorialLinkToolStripMenuItem_Click
        AddHandler lblCloseTutorial.MouseLeave, AddressOf lblCloseTutorial_MouseLeave
        AddHandler lblCloseTutorial.MouseMove, AddressOf lblCloseTutorial_MouseMove
        AddHandler WithdrawalVoucherReportToolStripMenuItem.Click, AddressOf WithdrawalVoucherReportToolStripMenuItem_Click
        AddHandler btnActiveBanks.Click, AddressOf btnActiveBanks_Click
        AddHandler SplitPanel1.SizeChanged, AddressOf SplitPanel1_SizeChanged
        AddHandler lblsp1.Click, AddressOf lblsp1_Click
        AddHandler lblsp1.MouseLeave, AddressOf lblsp1_MouseLeave
        AddHandler lblsp1.MouseMove, AddressOf lblsp1_MouseMove
        AddHandler lblsp1.Paint, AddressOf lblsp1_Paint
        ' The menu item and the side label open the same single Advanced Search tab, because both
        ' handlers look it up by the same page Text.
        AddHandler AdvancedSearchToolStripMenuItem.Click, AddressOf AdvancedSearchToolStripMenuItem_Click
        AddHandler lblAdvSearch.Click, AddressOf lblAdvSearch_Click
        AddHandler lblBackupDB.Click, AddressOf lblBackupDB_Click
        AddHandler lblSupport.Click, AddressOf lblSupport_Click
        AddHandler lblErpt.Click, AddressOf lblErpt_Click
        AddHandler lblBuyNow.Click, AddressOf lblBuyNow_Click
        AddHandler lblRegKey.Click, AddressOf lblRegKey_Click
        AddHandler lblExit.Click, AddressOf lblExit_Click
        AddHandler SalesTaxReportToolStripMenuItem1.Click, AddressOf SalesTaxReportToolStripMenuItem1_Click
        AddHandler lblDemo.Click, AddressOf lblDemo_Click
        ' These four labels only set the absolute widths of SplitPanel1 and SplitPanel3. Nothing
        ' here tracks whether a panel is currently expanded or collapsed.
        AddHandler lblExpandBank.Click, AddressOf lblExpandBank_Click
        AddHandler lblCollaspeBank.Click, AddressOf lblCollaspeBank_Click
        AddHandler lblCollepseStatistic.Click, AddressOf lblCollepseStatistic_Click
        AddHandler lblExpandStatistic.Click, AddressOf lblExpandStatistic_Click
        ' add_nodes removes one subscription and adds one back, so after each rebuild exactly one
        ' subscription from this line remains.
        AddHandler tvBankAccount.SelectedNodeChanged, AddressOf tvBankAccount_SelectedNodeChanged
        AddHandler OtherSettingToolStripMenuItem.Click, AddressOf OtherSettingToolStripMenuItem_Click
        AddHandler ChangePasswordToolStripMenuItem.Click, AddressOf ChangePasswordToolStripMenuItem_Click
        ' FormClosing, PageCollapsing, Leave, Click, Validating, ResizeBegin and Deactivate are
        ' joined to handlers whose bodies are empty.
        AddHandler Me.FormClosing, AddressOf FrmMainForm_FormClosing
        AddHandler radMainForm.PageCollapsing, AddressOf radMainForm_PageCollapsing
        AddHandler Me.Leave, AddressOf FrmMainForm_Leave
        AddHandler Me.Click, AddressOf FrmMainForm_Click
        AddHandler Me.Validating, AddressOf FrmMainForm_Validating
        AddHandler Me.ResizeBegin, AddressOf FrmMainForm_ResizeBegin
        AddHandler Me.Deactivate, AddressOf FrmMainForm_Deactivate
        AddHandler mnuCompany.Click, AddressOf mnuCompany_Click
        AddHandler prepayment_menuitem.Click, AddressOf prepayment_menuitem_Click
        AddHandler radMainForm.SelectedPageChanged, AddressOf radMainForm_SelectedPageChanged
        AddHandler ExitToolStripMenuItem.Click, AddressOf ExitToolStripMenuItem_Click
        AddHandler ChineseSimplifiedToolStripMenuItem.Click, AddressOf ChineseSimplifiedToolStripMenuItem_Click
        AddHandler EnglishToolStripMenuItem1.Click, AddressOf EnglishToolStripMenuItem1_Click
        AddHandler FrenchToolStripMenuItem1.Click, AddressOf FrenchToolStripMenuItem1_Click
        AddHandler mnuExit.Click, AddressOf mnuExit_Click
        AddHandler Me.FormClosed, AddressOf FrmMainForm_FormClosed
        AddHandler VoucherReceiptToolStripMenuItem.Click, AddressOf VoucherReceiptToolStripMenuItem_Click
        AddHandler AddPayeeToolStripMenuItem.Click, AddressOf AddPayeeToolStripMenuItem_Click
        AddHandler EditPayeeToolStripMenuItem1.Click, AddressOf EditPayeeToolStripMenuItem1_Click
        AddHandler ImportPayeeToolStripMenuItem1.Click, AddressOf ImportPayeeToolStripMenuItem1_Click
        AddHandler AddDepositTypeToolStripMenuItem1.Click, AddressOf AddDepositTypeToolStripMenuItem1_Click
        AddHandler ManageACCategoriesToolStripMenuItem.Click, AddressOf ManageACCategoriesToolStripMenuItem_Click
        AddHandler ManageACCodesToolStripMenuItem.Click, AddressOf ManageACCodesToolStripMenuItem_Click
        AddHandler AddDepositDetailToolStripMenuItem1.Click, AddressOf AddDepositDetailToolStripMenuItem1_Click
        AddHandler ImportDepositDetailToolStripMenuItem.Click, AddressOf ImportDepositDetailToolStripMenuItem_Click
        AddHandler DepositWithReceiptToolStripMenuItem.Click, AddressOf DepositWithReceiptToolStripMenuItem_Click
        AddHandler DepositReportToolStripMenuItem1.Click, AddressOf DepositReportToolStripMenuItem1_Click
        AddHandler PostDatedToolStripMenuItem.Click, AddressOf PostDatedToolStripMenuItem_Click
        AddHandler PayeeWiseReportToolStripMenuItem1.Click, AddressOf PayeeWiseReportToolStripMenuItem1_Click
        AddHandler BankwiseReportToolStripMenuItem1.Click, AddressOf BankwiseReportToolStripMenuItem1_Click
        AddHandler ACReportToolStripMenuItem.Click, AddressOf ACReportToolStripMenuItem_Click
        AddHandler ChequeBookReportToolStripMenuItem.Click, AddressOf ChequeBookReportToolStripMenuItem_Click
        AddHandler lblPayee.Click, AddressOf lblPayee_Click_1
        AddHandler lblCust.Click, AddressOf lblCust_Click_1
        AddHandler lblVoucher.Click, AddressOf lblVoucher_Click
        AddHandler lblDefaultPrinter.Click, AddressOf lblDefaultPrinter_Click
        AddHandler lblRecon.Click, AddressOf lblRecon_Click
        AddHandler lblDeposit.Click, AddressOf lblDeposit_Click
        AddHandler lblWithdrawal.Click, AddressOf lblWithdrawal_Click
        AddHandler lblBatch.Click, AddressOf lblBatch_Click
        AddHandler lblCancelVoucher.Click, AddressOf lblCancelVoucher_Click
        AddHandler lblEditDeposit.Click, AddressOf lblEditDeposit_Click
        AddHandler lblAlign.Click, AddressOf lblAlign_Click
        AddHandler lblEditUser.Click, AddressOf lblEditUser_Click
        AddHandler lblBank.Click, AddressOf lblBank_Click
        AddHandler lblCompany.Click, AddressOf lblCompany_Click
        AddHandler lblCancelCheque.Click, AddressOf lblCancelCheque_Click_1
        AddHandler RadLabel7.Click, AddressOf RadLabel7_Click
        AddHandler VoucherSetupToolStripMenuItem.Click, AddressOf VoucherSetupToolStripMenuItem_Click
        AddHandler EditVoucherToolStripMenuItem.Click, AddressOf EditVoucherToolStripMenuItem_Click
        AddHandler AboutValmeRexToolStripMenuItem.Click, AddressOf AboutValmeRexToolStripMenuItem_Click
        AddHandler TechnicalQuestionToolStripMenuItem.Click, AddressOf TechnicalQuestionToolStripMenuItem_Click
        AddHandler OnlineFeedbackToolStripMenuItem.Click, AddressOf OnlineFeedbackToolStripMenuItem_Click
        AddHandler ErrorReportToolStripMenuItem.Click, AddressOf ErrorReportToolStripMenuItem_Click
        AddHandler NewCompanyWizardToolStripMenuItem.Click, AddressOf NewCompanyWizardToolStripMenuItem_Click
        AddHandler ResetDatabaseToolStripMenuItem1.Click, AddressOf ResetDatabaseToolStripMenuItem1_Click
        AddHandler DBBackupToolStripMenuItem.Click, AddressOf DBBackupToolStripMenuItem_Click
        AddHandler ddlViewMode.SelectedIndexChanged, AddressOf ddlViewMode_SelectedIndexChanged
        ' This is joined before Load runs, so the SelectedIndex assignment in Load raises this
        ' handler when it changes the index.
        AddHandler ddlEdition.SelectedIndexChanged, AddressOf ddlEdition_SelectedIndexChanged
        AddHandler TestAmountWordsToolStripMenuItem.MouseEnter, AddressOf TestAmountWordsToolStripMenuItem_MouseEnter
        AddHandler TestAmountWordsToolStripMenuItem.MouseLeave, AddressOf TestAmountWordsToolStripMenuItem_MouseLeave
        AddHandler SplitPanel3.SizeChanged, AddressOf SplitPanel3_SizeChanged
        AddHandler tvBankAccount.DragEnding, AddressOf tvBankAccount_DragEnding
        AddHandler tvBankAccount.NodeCheckedChanged, AddressOf tvBankAccount_NodeCheckedChanged
        AddHandler tvBankAccount.NodeFormatting, AddressOf tvBankAccount_NodeFormatting
        AddHandler tvBankAccount.NodeMouseClick, AddressOf tvBankAccount_NodeMouseClick
        AddHandler tvBankAccount.NodeMouseLeave, AddressOf tvBankAccount_NodeMouseLeave
        AddHandler EditCompanyToolStripMenuItem.Click, AddressOf EditCompanyToolStripMenuItem_Click
        AddHandler TestFontToolStripMenuItem.Click, AddressOf TestFontToolStripMenuItem_Click
        AddHandler ChequePrintingToolStripMenuItem.Click, AddressOf ChequePrintingToolStripMenuItem_Click
        AddHandler TourBatchPrintingToolStripMenuItem.Click, AddressOf BatchPrintingToolStripMenuItem2_Click
        AddHandler ChequeVoucherPrintingToolStripMenuItem.Click, AddressOf ChequeVoucherPrintingToolStripMenuItem_Click
        AddHandler AddUserToolStripMenuItem.Click, AddressOf AddUserToolStripMenuItem_Click
        AddHandler EditUserToolStripMenuItem.Click, AddressOf EditUserToolStripMenuItem_Click
        AddHandler BankToolStripMenuItem.Click, AddressOf BankToolStripMenuItem_Click
        AddHandler AddCustomerToolStripMenuItem1.Click, AddressOf AddCustomerToolStripMenuItem1_Click
        AddHandler EditCustomerToolStripMenuItem1.Click, AddressOf EditCustomerToolStripMenuItem1_Click_1
        AddHandler ImportCustomerToolStripMenuItem1.Click, AddressOf ImportCustomerToolStripMenuItem1_Click
        AddHandler AddWithdrawalTypeToolStripMenuItem1.Click, AddressOf AddWithdrawalTypeToolStripMenuItem1_Click
        AddHandler AddWithdwlDetailToolStripMenuItem.Click, AddressOf AddWithdwlDetailToolStripMenuItem_Click
        AddHandler EditDepositToolStripMenuItem.Click, AddressOf EditDepositToolStripMenuItem_Click
        AddHandler DepositReceiptToolStripMenuItem.Click, AddressOf DepositReceiptToolStripMenuItem_Click
        AddHandler AmountFormatToolStripMenuItem1.Click, AddressOf AmountFormatToolStripMenuItem1_Click
        AddHandler ChangeDBConnectionToolStripMenuItem.Click, AddressOf ChangeDBConnectionToolStripMenuItem_Click
        AddHandler ItemListToolStripMenuItem1.Click, AddressOf ItemListToolStripMenuItem1_Click
    End Sub

    Private Sub FrmMainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The business objects and tables are created before anything else. Later handlers
            ' depend on them: tree selection clears dtcheque and queries OBLCheque and oBLVoucher.
            oBLUserRight = New BL.clsUserRights
            oBLUser = New BL.clsUser
            oBLCompany = New BL.clsCompany
            oBLVoucher = New BL.clsVoucherSetup
            OBLCheque = New BL.clsChequeBook
            dtVoucher = New DataTable
            dtcheque = New DataTable
            ' The Demo handler reuses img and pageImg instead of creating new controls, so both
            ' must exist before that label can be clicked.
            img = New PictureBox
            pageImg = New RadPageViewPage
            ' The designer width is captured before readMainLayout and change_SplitPanel3 run.
            ' Tree selection restores SplitPanel3 to this value.
            splitpanel3width = SplitPanel3.Width

            ' The form fills the working area, minus 30 px in height, at the top-left corner. A
            ' 1920 x 1040 working area gives a 1920 x 1010 form at (0, 0).
            screenWidth = Screen.PrimaryScreen.WorkingArea.Width
            screenHeight = Screen.PrimaryScreen.WorkingArea.Height
            Me.Width = screenWidth
            Me.Height = screenHeight - 30
            Me.Location = New System.Drawing.Point(0, 0)
            Try
                ' A missing or unreadable icon file is ignored, and the form keeps its current
                ' icon.
                Me.Icon = New Drawing.Icon(Application.StartupPath & "\" & iconPath)
            Catch ex As Exception
            End Try
            ' When appName is empty, the caption set by the designer stays.
            If appName <> "" Then Me.Text = appName

            ' This defaults the language passed to ChangeLanguage. The status label below reads
            ' App_Language instead, and shows English for anything other than fr-FR or zh-CHS.
            If String.IsNullOrEmpty(language) Then language = "en-US"
            ChangeLanguage(language)
            ' The tree is filled before readOpenedTab at the end, which reads the dttempCountry
            ' rows that add_nodes builds.
            add_nodes()
            addHandler_Label()
            add_tooltip()

            tslblCompany.Text = "Company - " & Company
            tslblUser.Text = "User - " & LoginName
            lblEdition.Text = "Edition - " & SoftwareType
            If App_Language = "fr-FR" Then
                tslblLanguage.Text = "Language - French"
            ElseIf App_Language = "zh-CHS" Then
                tslblLanguage.Text = "Language - Chinese"
            Else
                tslblLanguage.Text = "Language - English"
            End If

            ' The edition panel lets a Trial try the editions; the first change only arms it.
            PEdition.Visible = (producttype = "Trial")
            ' Index 2 is applied before ChangeViewEditionPanelsLocation lays out the edition
            ' panels.
            ddlEdition.SelectedIndex = 2
            ChangeViewEditionPanelsLocation()
            objSoftwarSetting.Lite_Rights(LoginName, CompID)

            If SoftwareType = "Pro" Or SoftwareType = "Lite" Or producttype = "Trial" Then
                ' The wizard stays enabled only while the company table has at most one row. With
                ' 0 or 1 companies it is enabled, and with 2 it is disabled. Other software types
                ' keep the designer's setting.
                NewCompanyWizardToolStripMenuItem.Enabled = (oBLCompany.SelectAll().Rows.Count <= 1)
            End If

            showTutorial = My.Settings.ShowTutorial
            ' Only the exact setting value "Hide" hides the tutorial link. Any other value leaves
            ' it visible.
            If showTutorial = "Hide" Then lblVideoLinks.Hide()

            ' The memory timer flushes the working set once a second.
            Timer1.Enabled = True

            Try
                ' A failure while reading the saved layout is ignored, so the panel sizing and tab
                ' restore below still run.
                readMainLayout()
            Catch ex As Exception
            End Try
            ' Any exception in Load is caught by the outer Catch with no message, and every later
            ' step of Load is skipped.
            change_SplitPanel1()
            change_SplitPanel3()
            readOpenedTab(sender, e)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills tvBankAccount: one node a country, under it the company's accounts as
    ''' "BankCode-AccountNumber" (Name the same, Value the AccountID), and last
    ''' "Add New Bank Account". dttempCountry keeps a row per account for readOpenedTab.
    ''' </summary>
    Public Sub add_nodes()
        ' Mono's tree selects another node as the old ones are cleared; the handler stays off while
        ' the tree is rebuilt, so the rebuild opens no account's screen.
        RemoveHandler tvBankAccount.SelectedNodeChanged, AddressOf tvBankAccount_SelectedNodeChanged
        ' The Try ends before the handler is re-attached, so a failure while building the tree
        ' still leaves tree selection working.
        Try
            ' Each rebuild starts from an empty tree and a new dttempCountry, so rows from an
            ' earlier call are not carried over.
            tvBankAccount.Nodes.Clear()
            dttempCountry = New DataTable
            dttempCountry.Columns.Add("Country")
            dttempCountry.Columns.Add("BankAccount")
            dttempCountry.Columns.Add("AccountID")

            ' The three tables are loaded once, and each account is matched to its bank and
            ' country with in-memory DataTable.Select.
            Dim dtAccount As DataTable = oBLAccount.SelectByCompID(CompID)
            Dim dtBank As DataTable = oBLBank.SelectAll()
            Dim dtCountry As DataTable = oBLCountry.SelectAll()
            For i As Integer = 0 To dtAccount.Rows.Count - 1
                Dim strBankCode As String = dtAccount.Rows(i)("BankCode").ToString
                Dim strCountry As String = ""
                ' Single quotes are doubled so the code stays a valid filter literal. A code of
                ' O'B becomes the filter BankCode='O''B'.
                Dim drBank() As DataRow = dtBank.Select("BankCode='" & strBankCode.Replace("'", "''") & "'")
                If drBank.Length > 0 Then
                    ' CInt throws on a null or non-numeric CountryCode. The Catch then ends the
                    ' rebuild, leaving a tree that is empty or partly built.
                    Dim drCountry() As DataRow = dtCountry.Select("CountryCode=" & CInt(drBank(0)("CountryCode")))
                    ' With no matching bank or country, strCountry stays empty, and the account is
                    ' grouped under a node whose text is empty.
                    If drCountry.Length > 0 Then strCountry = drCountry(0)("CountryName").ToString
                End If
                ' Bank code ABC with account number 001 gives "ABC-001". Tree selection later cuts
                ' this at the first "-" to recover ABC as bankcode.
                dttempCountry.Rows.Add(strCountry, strBankCode & "-" & dtAccount.Rows(i)("AccountNumber").ToString, dtAccount.Rows(i)("AccountID").ToString)
            Next

            For j As Integer = 0 To dttempCountry.Rows.Count - 1
                Dim countryNode As RadTreeNode = Nothing
                ' Existing country nodes are found by text with a linear scan. Accounts sharing a
                ' country therefore gather under one node whatever their order in the table.
                For Each n As RadTreeNode In tvBankAccount.Nodes
                    If n.Text = dttempCountry.Rows(j)("Country").ToString Then countryNode = n
                Next
                If countryNode Is Nothing Then
                    countryNode = New RadTreeNode(dttempCountry.Rows(j)("Country").ToString)
                    countryNode.ForeColor = Color.Blue
                    tvBankAccount.Nodes.Add(countryNode)
                End If
                ' Text and Name carry the same string. Value holds AccountID as text, which tree
                ' selection passes through CInt.
                Dim accountNode As New RadTreeNode(dttempCountry.Rows(j)("BankAccount").ToString)
                accountNode.Name = dttempCountry.Rows(j)("BankAccount").ToString
                accountNode.Value = dttempCountry.Rows(j)("AccountID").ToString
                ' Radio-button checks match tree selection, which unchecks every node before
                ' checking the chosen one.
                accountNode.CheckType = CheckType.RadioButton
                countryNode.Nodes.Add(accountNode)
            Next

            ' This node has no Name or Value. Tree selection recognises it only by this exact
            ' Text, so the two strings must match.
            Dim node As New RadTreeNode("Add New Bank Account")
            node.BackColor = Color.Gray
            node.BackColor2 = Color.Gray
            node.BorderColor = Color.Gray
            node.ForeColor = Color.White
            tvBankAccount.Nodes.Add(node)
            ' All country nodes are expanded, so every account is visible without clicking.
            tvBankAccount.ExpandAll()
        Catch ex As Exception
        End Try
        ' The handler is re-attached only after the rebuild, so the tree's own selection changes
        ' during Clear and Add do not open an account's screen.
        AddHandler tvBankAccount.SelectedNodeChanged, AddressOf tvBankAccount_SelectedNodeChanged
    End Sub

End Class
End Namespace
