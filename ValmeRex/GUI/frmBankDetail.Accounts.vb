' Manages the bank-account tree of a user control, in which countries, banks and accounts appear
' as tree levels 0, 1 and 2. AddCountrywithBanks reloads all three tables and rebuilds the tree. A
' node click shows the matching detail panel and records the selection in editform plus a click
' field. btnEdit later reads those fields to open the right add/edit dialog. Every dialog is
' followed by a full rebuild, through AddCountrywithBanks or AddNodes depending on chkBankCountry.
Imports BL
Imports Telerik.WinControls

Namespace GUI
Partial Public Class frmBankDetail
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Data-access objects whose results fill the DataTables below. ShowAccount and
    ''' AddCountrywithBanks replace those tables on every call.
    ''' </summary>
    Dim oBLCountry As clsCountry
    Dim oBLBank As clsBank
    Dim oBLAccount As clsAccount
    Dim oBLCompany As clsCompany

    Dim dtCountry As DataTable
    Dim dtBank As DataTable
    Dim dtAccount As DataTable
    Dim dtCompany As DataTable
    ''' <summary>
    ''' Selection state set by the node click and by AddCountrywithBanks. btnEdit reads editform
    ''' ("country", "bank" or "account") together with clickCountry or clickAcctID.
    ''' </summary>
    Dim country As String
    Dim clickAcctID As Integer
    Dim clickCountry As Integer
    Dim clickBankCode As String
    Dim editform As String

    ' load dt with data from tables.
#Region "Load Dt Tables"

    ''' <summary>
    ''' Reloads the company's accounts and fills the account panel from the row whose AccountID
    ''' matches. If no row matches, drAccount(0) throws, and the click handler's Catch shows the
    ''' message.
    ''' </summary>
    Private Sub ShowAccount(ByVal AccountID As Integer)
        Dim acFlg As Boolean
        dtAccount.Clear()

        dtAccount = oBLAccount.SelectAllbyCompID(SubMain.CompID)

        dtCompany.Clear()

        Dim drAccount() As DataRow = dtAccount.Select("AccountID=" & AccountID & "")

        ' The company name is taken from the second column of the first row returned for the
        ' account's CompID.
        dtCompany = oBLCompany.SelectByID(CInt(drAccount(0)("CompID")))

        txtCompanyName.Text = dtCompany.Rows(0)(1)
        txtAccountNumber.Text = drAccount(0)("AccountNumber")
        txtCurrency.Text = drAccount(0)("CurrencyCode")
        txtStartChqNo.Text = drAccount(0)("StartChequeNo")
        txtEndChqNo.Text = drAccount(0)("EndChequeNo")
        txtOpeningBalance.Text = drAccount(0)("OpeningBalance")
        acFlg = drAccount(0)("Active")
        ' Only one radio button is switched on. The other is left for the radio group to clear.
        If acFlg = True Then
            rdoActive.ToggleState = Enumerations.ToggleState.On
        Else
            rdoDeactive.ToggleState = Enumerations.ToggleState.On
        End If

    End Sub

#End Region

    ''' <summary>
    ''' The node level decides the panel: 0 shows country, 1 shows bank, 2 shows account. All three
    ''' panels share one location, so only the visible one shows. Add Bank is enabled only for
    ''' countries, and RadButton2 only for banks.
    ''' </summary>
    Private Sub tvAccounts_NodeMouseClick_1(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.RadTreeViewEventArgs) Handles tvAccounts.NodeMouseClick
        Try
            Dim point As New Point
            point.X = 310
            point.Y = 265

            If e.Node.Level = 0 Then
                pnlCountry.Visible = True
                pnlCountry.Location = point
                pnlAccount.Visible = False
                pnlBank.Visible = False
                ' Node values are a country code (integer), a bank code (string) or an account ID
                ' (integer), as set when AddCountrywithBanks builds the nodes.
                ShowCountry(CInt(e.Node.Value))
                btnAddBank.Enabled = True
                RadButton2.Enabled = False
                btnEdit.Text = "&EDIT COUNTRY"
                editform = "country"
                clickCountry = CInt(e.Node.Value)
            End If

            If e.Node.Level = 1 Then
                pnlBank.Visible = True
                pnlBank.Location = point
                pnlCountry.Visible = False
                pnlAccount.Visible = False
                ShowBank(CStr(e.Node.Value))
                btnAddBank.Enabled = False
                RadButton2.Enabled = True
                btnEdit.Text = "&EDIT BANK"
                editform = "bank"
                clickBankCode = CStr(e.Node.Value)
            End If

            If e.Node.Level = 2 Then
                pnlAccount.Visible = True
                pnlAccount.Location = point
                pnlCountry.Visible = False
                pnlBank.Visible = False
                ShowAccount(CInt(e.Node.Value))
                btnAddBank.Enabled = False
                RadButton2.Enabled = False
                btnEdit.Text = "&EDIT ACCOUNT"
                editform = "account"
                clickAcctID = CInt(e.Node.Value)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing removes this control from the main form's right panel instead of closing a
        ' window.
        My.Forms.FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    Private Sub tvAccounts_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.RadTreeViewEventArgs) Handles tvAccounts.NodeMouseDoubleClick

    End Sub
    Private Sub btnAddCountry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCountry.Click
        Try

            ' A country code of 0 tells the dialog to add a new country. Any exception in this
            ' handler is swallowed without a message.
            My.Forms.FrmAddEditCountry.CountryCode = 0
            My.Forms.FrmAddEditCountry.ShowDialog()
            If chkBankCountry.Checked Then
                AddCountrywithBanks()
            Else
                AddNodes()
            End If

            tvAccounts.ExpandAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAddBank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddBank.Click
        Try
            ' If nothing is selected, reading SelectedNode.Value throws, and the Catch shows that
            ' message instead.
            If tvAccounts.SelectedNode.Value = Nothing Then
                MessageBox.Show("Please select Country.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            My.Forms.FrmAddEditBank.Status = "Save"
            My.Forms.FrmAddEditBank.CountryCode = tvAccounts.SelectedNode.Value
            My.Forms.FrmAddEditBank.txtCountryName.Text = tvAccounts.SelectedNode.Name
            My.Forms.FrmAddEditBank.ShowDialog()
            ' Setting Checked when it was off raises ToggleStateChanged, which already rebuilds
            ' the tree. The explicit call below then rebuilds it a second time.
            chkBankCountry.Checked = True
            AddCountrywithBanks()

            tvAccounts.ExpandAll()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub RadButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton2.Click
        Try
            ' AccountID 0 opens the dialog for a new account. The bank and country come from the
            ' selected node and its parent, so a bank node must be selected; the level-1 click is
            ' the only handler shown that enables this button.
            My.Forms.FrmAddEditAccount.AccountID = 0
            My.Forms.FrmAddEditAccount.BankCode = tvAccounts.SelectedNode.Name
            My.Forms.FrmAddEditAccount.CountryCode = tvAccounts.SelectedNode.Parent.Value
            My.Forms.FrmAddEditAccount.ShowDialog()
            AddCountrywithBanks()
            tvAccounts.ExpandAll()
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub chkBankCountry_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkBankCountry.ToggleStateChanged
        Try
            ' The On branch needs no Clear, because AddCountrywithBanks clears the nodes itself.
            If chkBankCountry.ToggleState = Enumerations.ToggleState.On Then
                AddCountrywithBanks()
            Else
                tvAccounts.Nodes.Clear()
                AddNodes()
                tvAccounts.ExpandAll()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a three-level tree from countries, banks and this company's accounts. A country
    ''' appears only if it has at least one bank that survives the demo filter.
    ''' </summary>
    Public Sub AddCountrywithBanks()
        dtCountry.Clear()
        dtBank.Clear()
        dtAccount.Clear()

        dtCountry = oBLCountry.SelectAll()
        dtBank = oBLBank.SelectAll()
        dtAccount = oBLAccount.SelectAllbyCompID(SubMain.CompID)


        'If comp id >1 then delete the banks whose code contains (Demo).
        tvAccounts.Nodes.Clear()
        ' The filter compares CompID with 1, so only companies with an ID above 1 lose banks whose
        ' code contains "(Demo)". Filtered Select returns current rows only, so deleted rows never
        ' reach the tree.
        If SubMain.CompID > 1 Then
            For i As Integer = 0 To dtBank.Rows.Count - 1
                If dtBank.Rows(i)("BankCode").ToString().Contains("(Demo)") Then
                    dtBank.Rows(i).Delete()
                End If
            Next
        End If

        For i As Integer = 0 To dtCountry.Rows.Count - 1

            ' Banks are matched on the integer in the country row's second column, while the node
            ' value comes from the CountryCode column.
            Dim drBanks() As DataRow = dtBank.Select("CountryCode=" & CInt(dtCountry.Rows(i)(1).ToString) & " ")


            If (drBanks.Length > 0) Then
                Dim treeCountry As New Telerik.WinControls.UI.RadTreeNode(dtCountry.Rows(i)(2).ToString)
                treeCountry.ForeColor = Color.Gray
                treeCountry.Value = dtCountry.Rows(i)("CountryCode").ToString
                ' The later colour assignment wins, so country nodes show blue.
                treeCountry.ForeColor = Color.Blue

                For j As Integer = 0 To drBanks.Length - 1
                    Dim treeBank As New Telerik.WinControls.UI.RadTreeNode(drBanks(j)("BankCode").ToString)
                    treeBank.Value = drBanks(j)("BankCode").ToString
                    treeBank.ForeColor = Color.DarkGray
                    treeCountry.Nodes.Add(treeBank)
                    Dim drAccount() As DataRow = dtAccount.Select("BankCode='" & drBanks(j)("BankCode").ToString & "'")

                    For k As Integer = 0 To drAccount.Length - 1

                        ' A bank node turns red once it has an account. For example, a bank with
                        ' two accounts is red with two blue-violet children, while a bank without
                        ' accounts stays dark gray.
                        treeBank.ForeColor = Color.Red
                        Dim treeAccount As New Telerik.WinControls.UI.RadTreeNode(drAccount(k)("AccountNumber").ToString)
                        ' The account row's first column becomes the node value, which the level-2
                        ' click passes to ShowAccount as AccountID.
                        treeAccount.Value = drAccount(k)(0)
                        treeAccount.ForeColor = Color.BlueViolet
                        treeBank.Nodes.Add(treeAccount)
                    Next

                Next
                tvAccounts.Nodes.Add(treeCountry)
            End If
        Next

        ' Selecting the first country lets Edit work without a click. After any rebuild, editform
        ' is reset to "country", so a following Edit targets this first country until another node
        ' is clicked. If the tree is empty, the previous selection state is kept.
        If tvAccounts.Nodes.Count > 0 Then
            tvAccounts.SelectedNode = tvAccounts.Nodes(0)
            editform = "country"
            clickCountry = CInt(tvAccounts.Nodes(0).Value)
        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            ' Each branch passes the state recorded by the last click or rebuild, then refreshes
            ' the tree in the current view mode.
            If editform = "country" Then
                My.Forms.FrmAddEditCountry.CountryCode = clickCountry
                My.Forms.FrmAddEditCountry.ShowDialog()

                If chkBankCountry.Checked Then
                    AddCountrywithBanks()
                Else
                    AddNodes()
                End If

            End If

            If editform = "bank" Then

                My.Forms.FrmAddEditBank.Status = "Update"
                ' Bank and account edits read the selected node's parent, so they depend on the
                ' selected node still being the clicked bank or account.
                My.Forms.FrmAddEditBank.CountryCode = tvAccounts.SelectedNode.Parent.Value
                ' The bank panel's current code is passed as the old code, so the dialog can
                ' identify the bank even if the code is changed.
                My.Forms.FrmAddEditBank.oldBankCode = txtBankCode.Text
                My.Forms.FrmAddEditBank.txtCountryName.Text = tvAccounts.SelectedNode.Parent.Name
                My.Forms.FrmAddEditBank.txtBankCode.Text = txtBankCode.Text
                My.Forms.FrmAddEditBank.txtBankName.Text = txtBankDept.Text
                My.Forms.FrmAddEditBank.ShowDialog()

                If chkBankCountry.Checked Then
                    AddCountrywithBanks()
                Else
                    AddNodes()
                End If
            End If

            If editform = "account" Then
                My.Forms.FrmAddEditAccount.AccountID = clickAcctID
                My.Forms.FrmAddEditAccount.BankCode = tvAccounts.SelectedNode.Parent.Value
                My.Forms.FrmAddEditAccount.ShowDialog()

                If chkBankCountry.Checked Then
                    AddCountrywithBanks()
                Else
                    AddNodes()
                End If
            End If

            tvAccounts.ExpandAll()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    
End Class
End Namespace
