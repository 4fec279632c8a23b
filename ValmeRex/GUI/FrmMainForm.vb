' Builds the main window's bank-account tree and localizes and configures the form when it loads.
' On load, ChangeLanguage applies culture resources and fonts are set. Then
' addcolumn_dttempAccount rebuilds the two-column temp table before add_nodes fills it from the
' account queries and turns each row into a checkbox tree node. The status strip shows company,
' user, edition and language from shared values, and hover handlers are attached to the side
' labels. add_nodes depends on dttempAccount already having its columns, so that call order must
' be kept.
Imports System.Data
Imports System.Data.SqlClient
Imports DL
Imports BL
Imports Modal
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Themes
Imports System.Web.Services
Imports System.Management

Namespace GUI
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents NewCompanyWizardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblEdition As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ItemListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lnklblVideo As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' Culture name used for localization; ChangeLanguage stores whatever name it is given here,
    ''' even if applying that culture later fails.
    ''' </summary>
    Public language As String

#Region "Declaration"
    Dim oBLCompany As BL.clsCompany
    Dim oBLAccount As BL.clsAccount
    ''' <summary>
    ''' dtAccount holds the raw account rows from the query; dttempAccount holds display text plus
    ''' AccountID for each row and feeds the tree.
    ''' </summary>
    Dim dtAccount, dttempAccount As DataTable
    Dim dr As DataRow
#End Region

    ''' <summary>
    ''' Appends nodes without clearing the tree or dttempAccount first, so calling it again adds
    ''' duplicate nodes unless the caller empties both.
    ''' </summary>
    Public Sub add_nodes()
        Dim node As RadTreeNode
        Try
            ' A CompID of 0 loads every active account; any other value loads only that company's
            ' accounts.
            If CompID = 0 Then
                dtAccount = oBLAccount.SelectActive
            Else
                dtAccount = oBLAccount.SelectByCompID(CompID)
            End If

            For i = 0 To dtAccount.Rows.Count - 1
                dr = dttempAccount.NewRow()
                ' Columns are read by position, so index 0 is BankAccount and index 1 is
                ' AccountID, matching the order in addcolumn_dttempAccount. For example, BankCode
                ' "ABC" with AccountNumber "123" gives the node text "ABC-123".
                dr.Item(0) = dtAccount.Rows(i)("BankCode").ToString & "-" & dtAccount.Rows(i)("AccountNumber").ToString
                dr.Item(1) = dtAccount.Rows(i)("AccountID")
                dttempAccount.Rows.Add(dr)
            Next

            For j = 0 To dttempAccount.Rows.Count - 1
                Dim RNode = New Telerik.WinControls.UI.RadTreeNode(dttempAccount.Rows(j).Item(0).ToString)
                RNode.CheckType = CheckType.CheckBox
                ' The node Value is the AccountID as a string, which is the key that identifies
                ' the checked account.
                RNode.Value = dttempAccount.Rows(j).Item(1).ToString
                Me.tvBankAccount.Nodes.Add(RNode)
            Next
            ' This trailing action node is added last, after all account nodes, and is given no
            ' checkbox and no Value.
            node = New Telerik.WinControls.UI.RadTreeNode("Add Bank Account")
            node.BackColor = Drawing.Color.Gray
            node.BackColor2 = Drawing.Color.Gray
            node.BorderColor = Drawing.Color.Gray
            node.ForeColor = Drawing.Color.White
            Me.tvBankAccount.Nodes.Add(node)

            ' The count is appended to the existing text, so three accounts add " (3)", and each
            ' further call appends another count.
            Me.lblActiveBanks.Text = Me.lblActiveBanks.Text & " (" & dttempAccount.Rows.Count & ")"

        Catch ex As Exception
            ' Nodes added before an error stay in the tree.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "mehtod for temp transactin datatable for withdrawal and deposit form"

#Region "method for add column in temp transaction datatable"
    Private Sub addcolumn_dttempAccount()
        ' Rows are cleared before the columns are removed. The column order set here fixes the
        ' indexes that add_nodes reads.
        dttempAccount.Clear()
        dttempAccount.Columns.Clear()
        dttempAccount.Columns.Add("BankAccount")
        dttempAccount.Columns.Add("AccountID")
    End Sub
#End Region
#End Region

#Region "Form Load"
    Private Sub FrmMainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' Localization runs first so the Tahoma fonts set below are applied after any values
            ' loaded from resources.
            ChangeLanguage(language)

            ''Update font for all form labels
            For Each x In Me.RadScrollablePanel1.PanelContainer.Controls
                x.Font = New Font("Tahoma", 8)
            Next
            Me.tvBankAccount.Font = New Font("Tahoma", 8)


            addcolumn_dttempAccount()
            ' dtAccount must already be assigned, since Clear is called on it before add_nodes
            ' refills it.
            dtAccount.Clear()
            dttempAccount.Clear()
            add_nodes()
            addHandler_Label()

            Me.tslblCompany.Text = "Company - " & Company
            Me.tslblUser.Text = "User - " & LoginName
            Me.lblEdition.Text = "Edition - " + SoftwareType

            ' Only these three culture names are mapped; any other leaves tslblLanguage with its
            ' current text.
            If App_Language = "en-US" Then
                Me.tslblLanguage.Text = "Language - English"
            ElseIf App_Language = "fr-FR" Then
                Me.tslblLanguage.Text = "Language - French"
            ElseIf App_Language = "zh-CHS" Then
                Me.tslblLanguage.Text = "Language - Chinese"
            End If

            ' For these editions, more than one company row disables the wizard. For example, two
            ' companies disable it, while zero or one enable it. For other editions the item keeps
            ' its current state.
            If SoftwareType = "Pro" Or SoftwareType = "Lite" Or producttype = "Trial" Then
                Dim dt As DataTable = New DataTable()
                dt = oBLCompany.SelectAll
                If dt.Rows.Count > 1 Then
                    Me.NewCompanyWizardToolStripMenuItem.Enabled = False
                Else
                    Me.NewCompanyWizardToolStripMenuItem.Enabled = True
                End If
            End If

            ' The tooltip is set for every edition, not only inside the check above.
            Me.NewCompanyWizardToolStripMenuItem.ToolTipText = "Only one company can be added in the trial version"

            ' The width is fixed at 800 and the height is taken from the form's height at load
            ' time.
            Me.SplitPanel2.SizeInfo.AbsoluteSize = New Size(800, Me.Height)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the same tooltip text as the load handler and ignores any error.
    ''' </summary>
    Private Sub add_tooltip()
        Try
            Me.NewCompanyWizardToolStripMenuItem.ToolTipText = "Only one company can be added in the trial version"

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "ChangeLanguage"
    Private Sub ChangeLanguage(ByVal lang As String)
        Try
            language = lang
            ' An unknown culture name throws here, and the empty Catch swallows it, so the form is
            ' left unlocalized with no message.
            Dim CurrentCulture As Globalization.CultureInfo = New Globalization.CultureInfo(lang)
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(Me.GetType())

            ' "$this" is the resource key for the form's own properties; every control below is
            ' looked up by its Name.
            resources.ApplyResources(Me, "$this", CurrentCulture)

            For Each ctl As Control In Me.Controls
                resources.ApplyResources(ctl, ctl.Name, CurrentCulture)
            Next ctl

            For Each ctl As Control In Me.RadScrollablePanel1.PanelContainer.Controls

                ' Only Panel children of the scroll container have their own children localized,
                ' and only one level deep.
                If TypeOf ctl Is System.Windows.Forms.Panel Then
                    For Each ctlcon As Object In ctl.Controls
                        resources.ApplyResources(ctlcon, ctlcon.Name, CurrentCulture)
                    Next
                End If

                resources.ApplyResources(ctl, ctl.Name, CurrentCulture)
            Next
            For Each ctl As Object In Me.mnuMain.Items
                resources.ApplyResources(ctl, ctl.Name, CurrentCulture)

                ' Every top-level menu item must be a ToolStripMenuItem. Any other item type
                ' throws here, so the rest of the menu and the split panels keep their old text.
                ' Only one level of drop-down items is localized.
                For Each cctl As ToolStripItem In DirectCast(ctl, ToolStripMenuItem).DropDownItems
                    resources.ApplyResources(cctl, cctl.Name, CurrentCulture)
                Next
            Next

            ' Each split panel's direct children are localized; controls nested deeper keep their
            ' text.
            For Each ctl As Object In Me.SplitPanel1.Controls
                resources.ApplyResources(ctl, ctl.Name, CurrentCulture)
            Next

            For Each ctl As Object In Me.SplitPanel3.Controls
                resources.ApplyResources(ctl, ctl.Name, CurrentCulture)
            Next

            For Each ctl As Object In Me.SplitPanel2.Controls
                resources.ApplyResources(ctl, ctl.Name, CurrentCulture)
            Next

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "label_over"
    ''' <summary>
    ''' Every side label shares Label_Over on MouseMove and Label_Leave on MouseLeave. Calling this
    ''' more than once attaches the handlers again, so each would then run once per call.
    ''' </summary>
    Sub addHandler_Label()


        AddHandler Me.lblPayee.MouseMove, AddressOf Label_Over
        AddHandler Me.lblPayee.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblCust.MouseMove, AddressOf Label_Over
        AddHandler Me.lblCust.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblDeposit.MouseMove, AddressOf Label_Over
        AddHandler Me.lblDeposit.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblWithdrawal.MouseMove, AddressOf Label_Over
        AddHandler Me.lblWithdrawal.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblRecon.MouseMove, AddressOf Label_Over
        AddHandler Me.lblRecon.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblBatch.MouseMove, AddressOf Label_Over
        AddHandler Me.lblBatch.MouseLeave, AddressOf Label_Leave

        AddHandler Me.lblAlign.MouseMove, AddressOf Label_Over
        AddHandler Me.lblAlign.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblCompany.MouseMove, AddressOf Label_Over
        AddHandler Me.lblCompany.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblEditUser.MouseMove, AddressOf Label_Over
        AddHandler Me.lblEditUser.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblBank.MouseMove, AddressOf Label_Over
        AddHandler Me.lblBank.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblVoucher.MouseMove, AddressOf Label_Over
        AddHandler Me.lblVoucher.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblCancelCheque.MouseMove, AddressOf Label_Over
        AddHandler Me.lblCancelCheque.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblCancelVoucher.MouseMove, AddressOf Label_Over
        AddHandler Me.lblCancelVoucher.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblEditDeposit.MouseMove, AddressOf Label_Over
        AddHandler Me.lblEditDeposit.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblBackupDB.MouseMove, AddressOf Label_Over
        AddHandler Me.lblBackupDB.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblDefaultPrinter.MouseMove, AddressOf Label_Over
        AddHandler Me.lblDefaultPrinter.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblSupport.MouseMove, AddressOf Label_Over
        AddHandler Me.lblSupport.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblErpt.MouseMove, AddressOf Label_Over
        AddHandler Me.lblErpt.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblBuyNow.MouseMove, AddressOf Label_Over
        AddHandler Me.lblBuyNow.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblRegKey.MouseMove, AddressOf Label_Over
        AddHandler Me.lblRegKey.MouseLeave, AddressOf Label_Leave
        AddHandler Me.lblExit.MouseMove, AddressOf Label_Over
        AddHandler Me.lblExit.MouseLeave, AddressOf Label_Leave
    End Sub
#End Region

End Class
End Namespace
