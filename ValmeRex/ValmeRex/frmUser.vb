Imports System.Windows.Forms
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports System.ComponentModel
Imports System.Drawing

Namespace ValmeRex
''' <summary>
''' Maintains application users in one panel. ddlUser lists the users of the current company, and
''' choosing one loads that user's details, companies and rights into the form. btnUpdate then
''' rewrites that user's records through the BL classes. Each save ends by reloading the list,
''' clearing the inputs and disabling editing until another user is chosen.
''' </summary>
Public Class frmUser
    Inherits System.Windows.Forms.UserControl

    Dim oBLCompany As New BL.clsCompany
    Dim oBLUserRights As New BL.clsUserRights
    Dim oBLUser As New BL.clsUser
    ''' <summary>
    ''' One instance is shared by every save path, so each property keeps its last assigned value
    ''' until a later save overwrites it. For example, rights copied in by Update_UserRight stay on
    ''' it between saves.
    ''' </summary>
    Dim objUser As New Modal.clsUser
    ''' <summary>
    ''' Column 0 holds the company ID and column 1 the name, as the load loop reads them;
    ''' select_user also filters this table by its "CompID" column.
    ''' </summary>
    Dim dtCompany As New DataTable
    ''' <summary>
    ''' select_user reads this table by position (1 name, 2 password, 4 active flag) and by the
    ''' named columns UserType, AllowSignature and CompID. It holds one row per user and company
    ''' pair.
    ''' </summary>
    Dim dtUser As New DataTable
    ''' <summary>
    ''' Bound to ddlUser by add_user; only users of SubMain.CompID are in it.
    ''' </summary>
    Dim dtUserName As New DataTable
    Dim flag As Boolean = False
    ''' <summary>
    ''' Supplies the table bound to tvUserRight; its "Rights" column gives each right node its text.
    ''' </summary>
    Dim objshowUserSetting As New ShowUserRightSetting
    Dim dtRights As New DataTable
    ''' <summary>
    ''' Holds the saved rights row for the selected user; GetUserRights matches its column names
    ''' against the right node texts.
    ''' </summary>
    Dim dttemp As New DataTable
    ''' <summary>
    ''' Stays 0 until the first SelectedIndexChanged event and is 1 from then on, so only that first
    ''' event skips loading a user.
    ''' </summary>
    Dim count As Integer = 0
    ''' <summary>
    ''' Set by btnUpdate to whether at least one right node is checked.
    ''' </summary>
    Dim isselect As Boolean = False

    ''' <summary>
    ''' Also run again from frmUser_Enter, so every time focus enters the control, the company tree,
    ''' user list and rights tree are rebuilt from the database. Any failure is shown in a message
    ''' box and skips the remaining steps.
    ''' </summary>
    Public Sub frmUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Localization runs first, so the visibility, widths and positions assigned below take
            ' effect after any values the resources set.
            ChangeLanguage(SubMain.App_Language)

            ' Only the "Ultimate" edition shows the gUserType group, and the user info group is
            ' widened from 580 to 640 to fit it.
            If SubMain.SoftwareType = "Ultimate" Then
                gUserType.Visible = True
                gUserInfo.Width = 640
            Else
                gUserType.Visible = False
                gUserInfo.Width = 580
            End If

            ' With PictureBox1 as their parent, the header labels' Left/Top are relative to the
            ' picture, placing both labels 100 pixels in, at 15 and 33 pixels down, one under the
            ' other.
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1
            lblHeader1.Left = 100
            lblHeader1.Top = 15
            lblHearder2.Left = 100
            lblHearder2.Top = 33

            ''..........Code for Hide and show user control..............
            If SubMain.SoftwareType = "Trial" Then
                ' In the trial edition Add User is always available; otherwise it follows the
                ' current user's AddUser right.
                btnAddUser.Enabled = True
            Else
                btnAddUser.Enabled = SubMain.AddUser
            End If

            dtCompany.Clear()
            dtUser.Clear()
            dtUserName.Clear()
            ' Both tables are replaced with fresh results on every load, so edits made elsewhere
            ' show up when the control is re-entered.
            dtUser = oBLUser.SelectAll
            dtCompany = oBLCompany.SelectAll

            Dim node As RadTreeNode

            ' The tree is rebuilt from scratch, so checks from an earlier visit are lost. Each
            ' node shows the name and carries the ID as Value, which btnUpdate turns into CompID
            ' with CInt.
            tvCompany.Nodes.Clear()
            For i As Integer = 0 To dtCompany.Rows.Count - 1
                node = New RadTreeNode
                node.Text = dtCompany.Rows(i)(1).ToString() ' CompName
                node.Value = dtCompany.Rows(i)(0).ToString() 'CompID
                node.CheckType = CheckType.CheckBox
                tvCompany.Nodes.Add(node)
            Next

            'For showing all user to add user into company(node)
            add_user()

            'For showing all rights to give permission of  software to user.(node)
            dtRights.Clear()
            ' The text of each right node must equal a Case label in Update_UserRight and a column
            ' name read by GetUserRights; a right whose text matches neither is neither saved nor
            ' loaded.
            dtRights = objshowUserSetting.add_Nodes()
            tvUserRight.DataSource = dtRights
            tvUserRight.DisplayMember = "Rights"
            tvUserRight.CheckBoxes = True
            tvUserRight.SortOrder = SortOrder.Ascending

            'when cursitcon move on Command Button
            RemoveHandler btnUpdate.MouseMove, AddressOf Label_Over
            ' Each button's hover handlers are removed before being added because this method runs
            ' on every Enter; RemoveHandler does nothing when the handler is not attached, and
            ' without it each visit would attach one more copy.
            RemoveHandler btnUpdate.MouseLeave, AddressOf Label_Leave
            AddHandler btnUpdate.MouseMove, AddressOf Label_Over
            AddHandler btnUpdate.MouseLeave, AddressOf Label_Leave

            RemoveHandler btnAddUser.MouseMove, AddressOf Label_Over
            RemoveHandler btnAddUser.MouseLeave, AddressOf Label_Leave
            AddHandler btnAddUser.MouseMove, AddressOf Label_Over
            AddHandler btnAddUser.MouseLeave, AddressOf Label_Leave

            RemoveHandler btnClose.MouseMove, AddressOf Label_Over
            RemoveHandler btnClose.MouseLeave, AddressOf Label_Leave
            AddHandler btnClose.MouseMove, AddressOf Label_Over
            AddHandler btnClose.MouseLeave, AddressOf Label_Leave

            ' The company group takes half the host panel's width. For example, a width of 901
            ' gives 450.5, which CInt rounds to the even 450.
            gCompany.Width = CInt(FrmMainForm.SplitPanel2.Width / 2)

        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
    ''' <summary>
    ''' Stores lang in SubMain.Language and applies that culture's resources to the control and its
    ''' direct children. It goes one level into panels and picture boxes and handles the children of
    ''' the listed groups separately. A culture name that CultureInfo rejects throws here, and the
    ''' Try in the load handler catches it.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        SubMain.Language = lang
        Dim CurrentCulture As New System.Globalization.CultureInfo(lang)
        Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType)

        'Set Controls Languages
        resources.ApplyResources(Me, "$this", CurrentCulture)

        For Each ctrl As Control In Me.Controls
            ' Only the direct children of panels and picture boxes are reached here; deeper
            ' controls need their own loop.
            If TypeOf ctrl Is Panel Or TypeOf ctrl Is RadPanel Or TypeOf ctrl Is PictureBox Then
                For Each c As Control In ctrl.Controls
                    resources.ApplyResources(c, c.Name, CurrentCulture)
                Next
            End If
            resources.ApplyResources(ctrl, ctrl.Name, CurrentCulture)
        Next

        ' The children of these group boxes are localized explicitly, since the loop above does
        ' not go inside groups.
        For Each ctrl As Control In gUserInfo.Controls
            resources.ApplyResources(ctrl, ctrl.Name, CurrentCulture)
        Next

        For Each ctrl As Control In gUserRight.Controls
            resources.ApplyResources(ctrl, ctrl.Name, CurrentCulture)
        Next

        For Each ctrl As Control In gUserRight.Controls
            resources.ApplyResources(ctrl, ctrl.Name, CurrentCulture)
        Next

        For Each cntrl As Control In gCompany.Controls
            resources.ApplyResources(cntrl, cntrl.Name, CurrentCulture)
        Next

    End Sub
    ''' <summary>
    ''' Binds the current company's users to ddlUser. It is called on load and after each save, so
    ''' the list reflects any rows just inserted or deleted.
    ''' </summary>
    Private Sub add_user()
        'load all users from database and add into Ddluser
        dtUserName.Clear()
        dtUserName = oBLUser.SelectNameByCompID(SubMain.CompID)
        ddlUser.DataSource = dtUserName
        ddlUser.DisplayMember = "UserName"
        ' After binding, the prompt text replaces the displayed name, so the dropdown shows no
        ' user as chosen.
        ddlUser.Text = "SELECT USER ....."
    End Sub
    ''' <summary>
    ''' Copies each right node's check state into the objUser property whose Case label equals the
    ''' node text, then inserts one rights record. Node texts with no Case are ignored. btnUpdate
    ''' calls this only after deleting the old rights, and any exception is rethrown to its message
    ''' box.
    ''' </summary>
    Private Sub Update_UserRight()
        'Save user rights of only one user into database
        Try
            ' Rights are keyed by the name in the text box, which can differ from the ddlUser name
            ' that the old records were deleted under.
            objUser.UserName = txtUserName.Text
            Dim node As RadTreeNode
            For Each node In tvUserRight.Nodes
                Select Case node.Text
                    Case "Add_Customer"
                        objUser.AddCustomer = node.CheckState
                    Case "Edit_Customer"
                        objUser.EditCustomer = node.CheckState
                    Case "Import_Customer"
                        objUser.ImportCustomer = node.CheckState
                    Case "Add_Payee"
                        objUser.AddPayee = node.CheckState
                    Case "Edit_Payee"
                        objUser.EditPayee = node.CheckState
                    Case "Import_Payee"
                        objUser.ImportPayee = node.CheckState
                    Case "Add_User"
                        objUser.AddUser = node.CheckState
                    Case "Edit_User"
                        objUser.EditUser = node.CheckState
                    Case "Add_Deposit_Type"
                        objUser.AddDeptType = node.CheckState
                    Case "Add_Deposit_Detail"
                        objUser.AddDeptDetail = node.CheckState
                    Case "Import_Deposit_Detail"
                        objUser.ImportDeptDetail = node.CheckState
                    Case "Add_Withdrawal_Type"
                        objUser.AddWithdwlType = node.CheckState
                    Case "Add_Withdrawal_Detail"
                        objUser.AddWithdwlDetail = node.CheckState
                    Case "Bank_Reconciliation"
                        objUser.Recon = node.CheckState
                    Case "Bank_Reconciiation_Report"
                        objUser.Rpt_Recon = node.CheckState
                    Case "BankWise_Report"
                        objUser.Rpt_BankWise = node.CheckState
                    Case "BankStatement_Report"
                        objUser.Rpt_BankStatement = node.CheckState
                    Case "Cheque_Report"
                        objUser.Rpt_Cheque = node.CheckState
                    Case "Deposit_Report"
                        objUser.Rpt_Deposit = node.CheckState
                    Case "Voucher_Report"
                        objUser.Rpt_Voucher = node.CheckState
                    Case "Postdated_Cheque_Report"
                        objUser.Rpt_PostdatedChq = node.CheckState
                    Case "PayeeWise_Report"
                        objUser.Rpt_PayeeWise = node.CheckState
                    Case "SalesTax_Report"
                        objUser.SalesTaxReport = node.CheckState
                    Case "Print_LastCheque"
                        objUser.PrintLastChq = node.CheckState
                    Case "Batch_Printing"
                        objUser.BatchPrinting = node.CheckState
                    Case "Manage_ACCategory"
                        objUser.ManageACCat = node.CheckState
                    Case "Manage_ACCode"
                        objUser.ManageACCode = node.CheckState
                    Case "Edit_Voucher"
                        objUser.EditVoucher = node.CheckState
                    Case "Alignment"
                        objUser.Alignment = node.CheckState
                    Case "Company"
                        objUser.Company = node.CheckState
                    Case "Bank_Setup"
                        objUser.BankSetup = node.CheckState
                    Case "Bank_Balance"
                        objUser.BankBalan = node.CheckState
                    Case "Cancel_Cheque"
                        objUser.CancelChq = node.CheckState
                    Case "Cancel_Voucher"
                        objUser.CancelVou = node.CheckState
                    Case "Edit_Deposit"
                        objUser.EditDeposit = node.CheckState
                    Case "BackupDB"
                        objUser.BackupDB = node.CheckState
                    Case "Default_Printer"
                        objUser.DefaultPrinter = node.CheckState
                    Case "Voucher"
                        objUser.Voucher = node.CheckState
                    Case "Deposit_Receipt"
                        objUser.DepositReceipt = node.CheckState
                    Case "Deposit_Print_Range"
                        objUser.DepositPrintRange = node.CheckState
                    Case "Config_Deposit_Receipt"
                        objUser.Config_Deposit_Receipt = node.CheckState
                    Case "Config_Voucher_Receipt"
                        objUser.Config_Voucher_Receipt = node.CheckState
                    Case "Config_Amount_Format"
                        objUser.Config_Amount_Format = node.CheckState
                    Case "Add_Amount_Format"
                        objUser.Add_Amount_Format = node.CheckState
                    Case "Account_Report"
                        objUser.Account_Report = node.CheckState
                    Case "Cheque_Book_Report"
                        objUser.Cheque_Book_Report = node.CheckState
                    Case "Delete_Cheque"
                        objUser.Delete_Cheque = node.CheckState
                    Case "Delete_Payee"
                        objUser.Delete_Payee = node.CheckState
                    Case "Delete_Customer"
                        objUser.Delete_Customer = node.CheckState
                    Case "Delete_ACCategory"
                        objUser.Delete_ACCategory = node.CheckState
                    Case "Delete_ACCode"
                        objUser.Delete_ACCode = node.CheckState
                    Case "Sale_Tax_Report"
                        objUser.Sale_Tax_Report = node.CheckState
                    Case "Advanced_Search"
                        objUser.Advanced_Search = node.CheckState
                    Case "Allow_Changed_Company"
                        objUser.Allow_Changed_Company = node.CheckState
                    Case "Withdrawal_Report"
                        objUser.Withdrawal_Report = node.CheckState
                    Case "Voucher_Items"
                        objUser.Voucher_Items = node.CheckState
                    Case "Change_DB_Connection"
                        objUser.Change_DB_Connection = node.CheckState
                    Case "Reset_Database"
                        objUser.Reset_Database = node.CheckState
                    Case "Setup_Printer"
                        objUser.Setup_Printer = node.CheckState
                    Case "Cheque_SavePrint"
                        objUser.Cheque_SavePrint = node.CheckState
                End Select
            Next
            ' Only one insert per save, after every node has been copied, however many companies
            ' are checked.
            oBLUserRights.DBInsert(objUser)
        Catch ex As Exception
            ' Rethrowing leaves the message to btnUpdate's Catch, which then skips its success
            ' message and form reset.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Loads the saved rights row for the ddlUser name and sets each right node whose text equals a
    ''' column name. Only the first row is used, and no row leaves the nodes as select_user cleared
    ''' them. Any exception is swallowed, so loading stops at the first column that fails.
    ''' </summary>
    Private Sub GetUserRights()
        Try
            dttemp.Clear()
            ' Single quotes are doubled before the lookup, e.g. O'Neil becomes O''Neil.
            Dim name As String = Replace(ddlUser.Text, "'", "''")
            dttemp = oBLUserRights.SelectbyUserID(name)
            If dttemp.Rows.Count > 0 Then
                ' The loop starts at 1, so column 0 is never matched to a node.
                For i As Integer = 1 To dttemp.Columns.Count - 1
                    For Each node As RadTreeNode In tvUserRight.Nodes
                        If node.Text = dttemp.Columns(i).ColumnName Then
                            ' The cell text is converted implicitly to Boolean, so text such as
                            ' "True" or "False" sets the check. Text that does not convert throws,
                            ' and the rest of the loading is skipped.
                            node.Checked = dttemp.Rows(0)(node.Text).ToString()
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Resets the inputs after a save: text boxes emptied, both status radios off, every company
    ''' and right node unchecked and deselected. The Maker/Checker choice and the signature box keep
    ''' their state.
    ''' </summary>
    Private Sub clear_data()
        Try
            txtUserName.Text = "" : txtConfirmPwd.Text = "" : txtPassword.Text = "" : rdoInactive.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off : rdoActive.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off
            For Each node As RadTreeNode In tvCompany.Nodes
                node.Selected = False
                node.Checked = False
            Next

            For Each node As RadTreeNode In tvUserRight.Nodes
                node.Selected = False
                node.Checked = False
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checks the inputs in a fixed order and shows only the first failure. For example, with no
    ''' company checked and an empty name, only the company message appears. Returns True when all
    ''' checks pass.
    ''' </summary>
    Private Function check_null() As Boolean
        ' check_nodes returns "" when no company is checked, so an empty result means no company
        ' was chosen.
        If check_nodes() = "" Then
            MessageBox.Show("Please choose company for user.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        ElseIf Trim(txtUserName.Text) = "" Then
            MessageBox.Show("Please enter user name.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        ElseIf txtPassword.Text = "" Then
            MessageBox.Show("Please enter password.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        ElseIf txtConfirmPwd.Text = "" Then
            MessageBox.Show("Please enter confirm password.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        ElseIf rdoActive.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off And rdoInactive.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off Then
            MessageBox.Show("Please choose active or inactive for user.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        ElseIf Not txtPassword.Text.Equals(txtConfirmPwd.Text) Then
            MessageBox.Show("Password and confirm password not same.Please enter again.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Returns the name of the last checked node in tree order, or "" when none is checked;
    ''' check_null uses it only as a non-empty test. If an exception is caught, the function returns
    ''' Nothing, which VB's = treats as equal to "".
    ''' </summary>
    Private Function check_nodes() As String
        Try
            Dim checkedCompany As String = ""
            For Each node As RadTreeNode In tvCompany.Nodes
                If node.Checked = True Then
                    checkedCompany = node.Text
                End If
            Next
            Return checkedCompany

        Catch ex As Exception
        End Try
    End Function
    Private Sub ddlUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reloads all users, clears both trees, then for every dtUser row with the chosen name fills
    ''' the fields and checks that row's company. btnUpdate inserts one row per checked company, so
    ''' a user in several companies gets several checked nodes, and the last row's values win in the
    ''' fields.
    ''' </summary>
    Public Sub select_user()
        chkDigistalSignature.Enabled = True
        dtUser = oBLUser.SelectAll

        For Each node As RadTreeNode In tvCompany.Nodes
            node.Selected = False
            node.Checked = False
        Next

        For Each node As RadTreeNode In tvUserRight.Nodes
            node.Checked = False
            node.Selected = False
        Next

        Dim name As String = Replace(ddlUser.Text, "'", "''")
        ' In a DataTable filter a doubled quote stands for one, so O'Neil gives UserName='O''Neil'
        ' and matches the stored name.
        Dim rows() As DataRow = dtUser.Select("UserName='" + name + "'")
        For Each row As DataRow In rows
            ' The comparison ignores case, so "Admin" and "ADMIN" also lock everything but the
            ' password fields.
            If (ddlUser.Text.ToLower() = "admin") Then
                gCompany.Enabled = False
                gUserRight.Enabled = False
                gUserStatus.Enabled = False
                txtUserName.Enabled = False
                txtPassword.Enabled = True
                txtConfirmPwd.Enabled = True
            Else
                ' An empty UserType, as the admin save path stores it, gets the same password-only
                ' layout as admin.
                If (row("UserType").ToString() = "") Then
                    gCompany.Enabled = False
                    gUserRight.Enabled = False
                    gUserStatus.Enabled = False
                    txtUserName.Enabled = False
                    txtPassword.Enabled = True
                    txtConfirmPwd.Enabled = True
                Else
                    gCompany.Enabled = True
                    gUserRight.Enabled = True
                    gUserStatus.Enabled = True
                    txtUserName.Enabled = True
                End If
            End If

            ' Positional reads: column 1 is the name, 2 the password (shown in both boxes), 4 the
            ' active flag.
            txtUserName.Text = row(1).ToString()
            txtPassword.Text = row(2).ToString()
            txtConfirmPwd.Text = row(2).ToString()

            ' CBool on the text accepts values such as "True"/"False"; anything else throws out of
            ' select_user, and the SelectedIndexChanged handler swallows the exception.
            If CBool(row(4).ToString()) Then
                rdoActive.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
            Else
                rdoInactive.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
            End If

            ' Any value other than "Maker", including an empty one, selects Checker.
            If row("UserType").ToString() = "Maker" Then
                rdoMaker.IsChecked = True
            Else
                rdoChecker.IsChecked = True
            End If

            ' The match is exact and case-sensitive against the uppercase "TRUE" that btnUpdate
            ' writes; "True" would leave the box unchecked.
            If row("AllowSignature").ToString() = "TRUE" Then
                chkDigistalSignature.Checked = True
            Else
                chkDigistalSignature.Checked = False
            End If

            ' The CompID is placed in the filter unquoted, e.g. 3 gives "CompID=3". When no
            ' company matches, rowcompany(0) throws, and the inner Catch skips that node without
            ' checking anything.
            Dim rowcompany() As DataRow = dtCompany.Select("CompID=" + CStr(row("CompID")) + "")
            For Each node As RadTreeNode In tvCompany.Nodes
                Try
                    If node.Text = rowcompany(0)(1).ToString() Then
                        node.Selected = True
                        node.Checked = True
                    End If
                Catch ex As Exception
                End Try
            Next
        Next

        ' Rights are loaded after the trees are cleared, so only saved rights show. enable_disable
        ' then resets gCompany by SubMain.CompID, replacing the per-row setting above.
        GetUserRights()
        enable_disable(True)
    End Sub
    ''' <summary>
    ''' Turns editing on or off: True after selecting a user, False after a save. The company tree
    ''' and group can only be enabled when SubMain.CompID is 1; for any other company they stay
    ''' disabled.
    ''' </summary>
    Private Sub enable_disable(ByVal flag As Boolean)
        gUserInfo.Enabled = flag
        If SubMain.CompID = 1 Then
            tvCompany.Enabled = flag
            gCompany.Enabled = flag
        Else
            tvCompany.Enabled = False
            gCompany.Enabled = False
        End If

        tvUserRight.Enabled = flag
        chkSelectAll.Enabled = flag
        chkUserRights.Enabled = flag
        btnUpdate.Enabled = flag
    End Sub
    ''' <summary>
    ''' Shared hover handler for the three buttons. It works for any control, sets the hand cursor
    ''' on the whole user control rather than the button, and shows the toolbar hover image.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim l As Control = sender
            Me.Cursor = Cursors.Hand
            l.BackgroundImage = SubMain.ToolbarHoverImage()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Undoes Label_Over: restores the default cursor and clears the hover image, leaving a
    ''' transparent background.
    ''' </summary>
    Private Sub Label_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim l As Control = sender
            Me.Cursor = Cursors.Default
            l.BackgroundImage = Nothing

            l.BackColor = System.Drawing.Color.Transparent
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checks or unchecks every right node. Any state other than On, including indeterminate, takes
    ''' the unchecking branch, which also deselects.
    ''' </summary>
    Private Sub chkUserRights_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkUserRights.ToggleStateChanged
        Try
            If chkUserRights.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
                For Each node As RadTreeNode In tvUserRight.Nodes
                    node.Checked = True
                Next
            Else
                For Each node As RadTreeNode In tvUserRight.Nodes
                    node.Checked = False
                    node.Selected = False
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does the same for the company nodes as the handler above does for the rights.
    ''' </summary>
    Private Sub chkSelectAll_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles chkSelectAll.ToggleStateChanged
        Try
            If chkSelectAll.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
                For Each node As RadTreeNode In tvCompany.Nodes
                    node.Checked = True
                Next
            Else
                For Each node As RadTreeNode In tvCompany.Nodes
                    node.Checked = False
                    node.Selected = False
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Removing the control from the host panel takes it off the screen; nothing here disposes it.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
    ''' <summary>
    ''' The admin path validates only the passwords and updates the existing row for SubMain.CompID,
    ''' leaving rights untouched. For any other user, the old rights and user rows found by the
    ''' ddlUser name are deleted, one user row is inserted per checked company, and then the rights
    ''' are inserted. Both paths end by reloading the list, clearing and disabling.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            If (ddlUser.Text.ToLower() = "admin") Then
                ' Here the password is trimmed, so "   " is refused for admin even though
                ' check_null would accept it.
                If txtPassword.Text.Trim = "" Then
                    MessageBox.Show("Please enter password.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ElseIf txtConfirmPwd.Text.Trim = "" Then
                    MessageBox.Show("Please enter confirm password.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ElseIf Not txtPassword.Text.Equals(txtConfirmPwd.Text) Then
                    MessageBox.Show("Password and Confirm Password must be same.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Else
                    objUser.UserName = ddlUser.Text
                    objUser.Password = txtConfirmPwd.Text
                    objUser.CompID = SubMain.CompID

                    If rdoMaker.IsChecked Then
                        objUser.UserType = "Maker"
                    Else
                        objUser.UserType = "Checker"
                    End If

                    objUser.Active = True

                    If chkDigistalSignature.Checked Then
                        objUser.AllowSignature = "TRUE"
                    Else
                        objUser.AllowSignature = "FALSE"
                    End If

                    ' The Maker/Checker value chosen above is replaced by an empty type before
                    ' saving. select_user treats an empty UserType like admin, so only the
                    ' password stays editable.
                    objUser.UserType = ""
                    oBLUser.DBUpdate(objUser)
                    MessageBox.Show("Record is updated successfully in database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    add_user()
                    clear_data()
                    enable_disable(False)
                End If
            Else
                If check_null() Then
                    isselect = False
                    For Each node As RadTreeNode In tvUserRight.Nodes
                        If (node.CheckState = Telerik.WinControls.Enumerations.ToggleState.On) Then
                            isselect = True
                        End If
                    Next

                    ' Only active users must have at least one right; an inactive user can be
                    ' saved with none.
                    If (rdoActive.IsChecked = True And isselect = False) Then
                        MessageBox.Show("Please select at least one User Right.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Exit Sub
                    End If

                    ' The deletes run before any insert, so an exception in a later step reaches
                    ' the Catch below after the old rows are already removed.
                    objUser.UserName = ddlUser.Text
                    oBLUserRights.DBDelete(objUser.UserName)
                    oBLUser.DBDelete(objUser)

                    ' Each checked company gets its own row with the same name and password; two
                    ' checked companies give two rows, differing only in CompID taken from the
                    ' node's Value.
                    For Each node As RadTreeNode In tvCompany.Nodes
                        If node.Checked Then
                            objUser.UserName = txtUserName.Text
                            objUser.Password = txtConfirmPwd.Text
                            objUser.CompID = CInt(node.Value)
                            Dim status As Boolean
                            If rdoActive.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
                                status = True
                            Else
                                status = False
                            End If

                            If rdoMaker.IsChecked Then
                                objUser.UserType = "Maker"
                            Else
                                objUser.UserType = "Checker"
                            End If

                            If chkDigistalSignature.Checked Then
                                objUser.AllowSignature = "TRUE"
                            Else
                                objUser.AllowSignature = "FALSE"
                            End If

                            objUser.Active = True
                            ' This overwrites the True set above, so the stored flag always
                            ' follows the Active radio.
                            objUser.Active = status
                            oBLUser.DBInsert(objUser)
                        End If
                    Next

                    ' Rights are inserted once per save, keyed by the text-box name that objUser
                    ' now holds.
                    Update_UserRight()
                    MessageBox.Show("Record is updated successfully in database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    add_user()
                    clear_data()
                    enable_disable(False)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
    ''' <summary>
    ''' The first event after construction only sets count to 1; every later change loads the chosen
    ''' user. The company group is then enabled only for a non-admin user while the current company
    ''' is 1, overriding what select_user left.
    ''' </summary>
    Private Sub ddlUser_SelectedIndexChanged_1(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlUser.SelectedIndexChanged
        Try
            If count = 1 Then
                select_user()
                If SubMain.CompID = 1 And Not ddlUser.Text.ToLower = "admin" Then
                    gCompany.Enabled = True
                Else
                    gCompany.Enabled = False
                End If
            End If
            count = 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the add-user screen by clicking the main window's menu item, so it behaves as if the
    ''' user picked that menu entry.
    ''' </summary>
    Private Sub btnAddUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUser.Click
        Try
            Dim dtu As New DataTable
            dtu = dtUser

            ' The Add User screen is frmAddUser, a tab of the main window; this tab reloads its
            ' users when it is entered again (frmUser_Enter).
            FrmMainForm.AddUserToolStripMenuItem.PerformClick()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-running the load handler on each entry rebuilds the trees and the user list, discarding
    ''' unsaved checks and edits.
    ''' </summary>
    Private Sub frmUser_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        frmUser_Load(sender, e)
    End Sub

    Private Sub rdoActive_ToggleStateChanged(sender As Object, args As StateChangedEventArgs) Handles rdoActive.ToggleStateChanged

    End Sub
End Class
End Namespace
