' Shows a three-level tree of countries, banks and the current company's accounts, with a detail
' panel for whichever node is selected. The add and edit buttons open dialog forms, and the tree
' is rebuilt once each dialog closes. There are two ways to build the tree. AddNodes lists every
' country with a flag image, while AddCountrywithBanks lists only countries that have banks;
' chkBankCountry switches between them. The node event handlers record the selected node's level
' in editform and its key in the click fields, and btnEdit_Click reads those to decide which
' dialog to open.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports DL
Imports BL

Namespace ValmeRex
Public Class frmBankDetail

    ''' <summary>
    ''' Each business-layer object supplies one table. Every reload assigns a new DataTable from
    ''' SelectAll, so the Clear call before an assignment only empties the instance being replaced.
    ''' </summary>
    Dim oBLCountry As New BL.clsCountry
    Dim oBLBank As New BL.clsBank
    Dim oBLAccount As New BL.clsAccount
    Dim oBLCompany As New BL.clsCompany
    Dim dtCountry As New DataTable
    Dim dtBank As New DataTable
    Dim dtAccount As New DataTable
    Dim dtCompany As New DataTable
    Dim ds As New DataSet
    Dim country As String
    ''' <summary>
    ''' Set by ShowBank and passed to the bank dialog as selectNuformat when a bank is edited.
    ''' </summary>
    Dim AmountFormat As Integer
    ''' <summary>
    ''' These fields hold the last clicked node's key at each level. editform ("country", "bank" or
    ''' "account") chooses which branch btnEdit_Click runs.
    ''' </summary>
    Dim clickAcctID As Integer
    Dim clickCountry As Integer
    Dim clickBankCode As String
    Dim editform As String

    ''' <summary>
    ''' Builds the banks-only tree and then the full one. Setting Checked to False raises
    ''' ToggleStateChanged only if the box was checked, so the explicit AddNodes call makes sure the
    ''' full tree is shown in either case.
    ''' </summary>
    Public Sub frmBankDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ChangeLanguage(SubMain.App_Language)

            dtCountry.Clear()
            dtBank.Clear()
            dtAccount.Clear()
            dtCompany.Clear()
            dtCountry = oBLCountry.SelectAll()
            dtBank = oBLBank.SelectAll()
            dtAccount = oBLAccount.SelectAllbyCompID(CompID)

            AddCountrywithBanks()
            chkBankCountry.Checked = False
            AddNodes()
            tvAccounts.ExpandAll()

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the localized resources for the culture lang to the form ("$this") and to each
    ''' top-level control by name. It looks one level deeper only inside a Panel or RadPanel, so
    ''' controls nested further down keep their current text.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        SubMain.Language = lang
        Dim info = New Globalization.CultureInfo(lang)
        Dim resources = New System.ComponentModel.ComponentResourceManager(Me.GetType())
        resources.ApplyResources(Me, "$this", info)
        For Each con As Control In Me.Controls
            If TypeOf con Is Panel Or TypeOf con Is RadPanel Then
                For Each ctl As Control In con.Controls
                    resources.ApplyResources(ctl, ctl.Name, info)
                Next
            End If
            resources.ApplyResources(con, con.Name, info)
        Next
    End Sub

    ''' <summary>
    ''' Builds the tree with every country. Countries without banks stay gray with an image from the
    ''' "flags disbaled" folder. Countries with banks turn blue, get the coloured flag and have
    ''' their banks as children. A bank that has accounts turns red and gets its account numbers as
    ''' grandchildren.
    ''' </summary>
    Private Sub AddNodes()
        Try

            dtCountry.Clear()
            dtBank.Clear()
            dtAccount.Clear()
            dtCountry = oBLCountry.SelectAll()
            dtBank = oBLBank.SelectAll()
            ' For a CompID above 1, banks whose code contains "(Demo)" are deleted from the
            ' in-memory table. DataTable.Select returns only current rows by default, so these
            ' banks drop out of the tree.
            If CompID > 1 Then
                For i = 0 To dtBank.Rows.Count - 1
                    If dtBank.Rows(i)("BankCode").ToString().Contains("(Demo)") Then
                        dtBank.Rows(i).Delete()
                    End If
                Next
            End If
            dtAccount = oBLAccount.SelectAllbyCompID(CompID)

            ClearTreeNodes()

            Dim dr, drAcct As DataRow()
            For i As Integer = 0 To dtCountry.Rows.Count - 1
                ' Column 1 of a country row is the numeric code used in the filter, for example
                ' "CountryCode=44 ". Column 2 is the display name and also the flag file name. A
                ' non-numeric code makes CInt throw, and the catch below then stops the whole
                ' build.
                dr = dtBank.Select("CountryCode=" & CInt(dtCountry.Rows(i)(1).ToString) & " ")

                Dim RadNode As New RadTreeNode(dtCountry.Rows(i)(2).ToString)
                RadNode.ForeColor = Color.Gray

                ' For a country named Peru, the code looks for StartupPath\Image\flags
                ' disbaled\Peru.png. If that file is missing it uses Checkered.png from the same
                ' folder.
                If System.IO.File.Exists(Application.StartupPath + "\Image\flags disbaled\" + dtCountry.Rows(i)(2).ToString + ".png") Then

                    RadNode.Image = FlagImage(Application.StartupPath + "\Image\flags disbaled\" + dtCountry.Rows(i)(2).ToString + ".png")
                Else
                    RadNode.Image = FlagImage(Application.StartupPath + "\Image\flags disbaled\Checkered.png")
                End If
                ' The code is stored as a string. ShowCountry and clickCountry receive it through
                ' implicit conversion to Integer.
                RadNode.Value = dtCountry.Rows(i)("CountryCode").ToString()

                If dr.Length > 0 Then
                    ' The gray-state image is disposed before it is replaced, so its bitmap is
                    ' released and not left for the garbage collector.
                    RadNode.Image.Dispose()

                    If System.IO.File.Exists(Application.StartupPath + "\Image\flags\" + dtCountry.Rows(i)(2).ToString + ".png") Then
                        RadNode.Image = FlagImage(Application.StartupPath + "\Image\flags\" + dtCountry.Rows(i)(2).ToString + ".png")
                    Else
                        RadNode.Image = FlagImage(Application.StartupPath + "\Image\flags\Checkered.png")
                    End If
                    RadNode.ForeColor = Color.Blue

                    For k As Integer = 0 To dr.Length - 1
                        Dim childNode As New RadTreeNode(dr(k)("BankCode").ToString)
                        childNode.Value = dr(k)("BankCode").ToString
                        childNode.ForeColor = Color.DarkGray
                        RadNode.Nodes.Add(childNode)
                        ' Accounts are matched to a bank by the BankCode text, taken from the
                        ' company-filtered account table.
                        drAcct = dtAccount.Select("BankCode='" & dr(k)("BankCode").ToString & "'")
                        For l As Integer = 0 To drAcct.Length - 1
                            childNode.ForeColor = Color.Red
                            Dim grandchildNode As New RadTreeNode(drAcct(l)("AccountNumber").ToString)
                            ' Column 0 of an account row is stored as the node value. ShowAccount
                            ' and btnEdit_Click treat that value as the AccountID.
                            grandchildNode.Value = drAcct(l)(0)
                            grandchildNode.ForeColor = Color.BlueViolet
                            childNode.Nodes.Add(grandchildNode)
                        Next
                    Next


                End If
                ' The country that matches Comp_Country is inserted at the top and selected, and
                ' its details are shown at the fixed panel position (310, 265). Every other
                ' country is appended in table order.
                If RadNode.Text = Comp_Country Then
                    tvAccounts.Nodes.Insert(0, RadNode)
                    RadNode.Selected = True
                    Dim pnt As New Point
                    pnt.X = 310
                    pnt.Y = 265
                    pnlCountry.Visible = True
                    pnlCountry.Location = pnt
                    pnlAccount.Visible = False
                    pnlBank.Visible = False
                    ShowCountry(RadNode.Value)
                    btnAddBank.Enabled = True
                    RadButton2.Enabled = False
                Else
                    tvAccounts.Nodes.Add(RadNode)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A flag image, read through the file system (whose paths MONO_IOMAP maps) rather than by
    ''' Image.FromFile, which hands the backslash path to the native decoder as it is.
    ''' </summary>
    Private Function FlagImage(ByVal strPath As String) As Image
        ' The file's bytes are copied into a MemoryStream, so the Image does not keep the file on
        ' disk locked. The stream is left open because Image.FromStream needs it for as long as
        ' the image lives.
        Return Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(strPath)))
    End Function

    ''' <summary>
    ''' Reloads the countries and fills the text boxes from the first row that matches. If no row
    ''' matches, dr(0) throws, and the exception passes to the caller's handler.
    ''' </summary>
    Private Sub ShowCountry(ByVal ID As Integer)

        dtCountry.Clear()
        dtCountry = oBLCountry.SelectAll()

        Dim dr As DataRow() = dtCountry.Select("CountryCode" & "=" & ID & "")
        txtCountry.Text = dr(0)("CountryName")
        txtCurrencyName.Text = dr(0)("CurrencyName")
        txtCurrencyCode.Text = dr(0)("CurrencyCode")
        txtMainUnit.Text = dr(0)("MainUnit")
        txtFractionUnit.Text = dr(0)("FractionUnit")

    End Sub

    ''' <summary>
    ''' Reads from dtBank as it was last built, without reloading it. AmountFormat falls back to 1
    ''' when the column is DBNull; a row holding 3 leaves it at 3.
    ''' </summary>
    Private Sub ShowBank(ByVal Code As String)

        AmountFormat = 1
        Dim dr As DataRow() = dtBank.Select("BankCode='" & Code & "'")
        txtBankCode.Text = Code
        txtBankDept.Text = dr(0)("Description")

        If Not IsDBNull(dr(0)("AmountFormat")) Then
            AmountFormat = CInt(dr(0)("AmountFormat"))
        End If

    End Sub

    ''' <summary>
    ''' Reloads the accounts, then looks up the owning company by the account row's CompID and shows
    ''' column 1 of that company's row as its name. Only the radio button that matches the Active
    ''' flag is switched on.
    ''' </summary>
    Private Sub ShowAccount(ByVal AccountID As Integer)

        dtAccount.Clear()
        dtAccount = oBLAccount.SelectAllbyCompID(CompID)
        dtCompany.Clear()
        Dim dr As DataRow() = dtAccount.Select("AccountID=" & AccountID & "")

        dtCompany = oBLCompany.SelectByID(dr(0)("CompID"))
        txtCompanyName.Text = dtCompany.Rows(0)(1)
        txtAccountNumber.Text = dr(0)("AccountNumber")
        txtCurrency.Text = dr(0)("CurrencyCode")
        txtStartChqNo.Text = dr(0)("StartChequeNo")
        txtEndChqNo.Text = dr(0)("EndChequeNo")
        txtOpeningBalance.Text = dr(0)("OpeningBalance")
        Dim active As Boolean = dr(0)("Active")
        If active Then
            rdoActive.ToggleState = Enumerations.ToggleState.On
        Else
            rdoDeactive.ToggleState = Enumerations.ToggleState.On
        End If


    End Sub

    ''' <summary>
    ''' Node level decides what is shown: 0 is a country, 1 a bank and 2 an account. Add Bank is
    ''' enabled only for a country and RadButton2 (add account) only for a bank. Any exception here
    ''' is caught and ignored, so a failed lookup just leaves the previous panel state in place.
    ''' </summary>
    Private Sub tvAccounts_NodeMouseClick_1(sender As System.Object, e As Telerik.WinControls.UI.RadTreeViewEventArgs) Handles tvAccounts.NodeMouseClick
        Try
            Dim pnt As New Point
            pnt.X = 310
            pnt.Y = 265

            If e.Node.Level = 0 Then
                pnlCountry.Visible = True
                pnlCountry.Location = pnt
                pnlAccount.Visible = False
                pnlBank.Visible = False
                ShowCountry(e.Node.Value)
                btnAddBank.Enabled = True
                RadButton2.Enabled = False
                btnEdit.Text = "&EDIT COUNTRY"
                editform = "country"
                clickCountry = e.Node.Value

            End If

            If e.Node.Level = 1 Then
                pnlBank.Visible = True
                pnlBank.Location = pnt
                pnlCountry.Visible = False
                pnlAccount.Visible = False
                ShowBank(e.Node.Value)
                btnAddBank.Enabled = False
                RadButton2.Enabled = True
                btnEdit.Text = "&EDIT BANK"
                editform = "bank"
                clickBankCode = e.Node.Value


            End If
            If e.Node.Level = 2 Then
                pnlAccount.Visible = True
                pnlAccount.Location = pnt
                pnlCountry.Visible = False
                pnlBank.Visible = False
                ShowAccount(e.Node.Value)
                btnAddBank.Enabled = False
                RadButton2.Enabled = False
                btnEdit.Text = "&EDIT ACCOUNT"
                editform = "account"
                clickAcctID = e.Node.Value


            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the country dialog with CountryCode 0, then rebuilds the tree in whichever mode the
    ''' check box selects.
    ''' </summary>
    Private Sub btnAddCountry_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddCountry.Click
        Try
            frmAddEditCountry.CountryCode = 0
            frmAddEditCountry.ShowDialog()
            If chkBankCountry.Checked Then
                AddCountrywithBanks()
            Else
                AddNodes()
            End If
            tvAccounts.ExpandAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When no node is selected, SelectedNode is Nothing and the exception is swallowed, so the
    ''' button quietly does nothing.
    ''' </summary>
    Private Sub btnAddBank_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddBank.Click
        Try
            If tvAccounts.SelectedNode.Value = Nothing Then
                MessageBox.Show("Please select Country.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            frmAddEditBank.Status = "Save"
            frmAddEditBank.CountryCode = tvAccounts.SelectedNode.Value
            frmAddEditBank.txtCountryName.Text = tvAccounts.SelectedNode.Name
            frmAddEditBank.ShowDialog()

            ' After a bank is added the view is forced to banks-only. If the box was unchecked,
            ' setting Checked also raises ToggleStateChanged, which builds the same tree before
            ' the explicit call builds it again.
            chkBankCountry.Checked = True
            AddCountrywithBanks()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the account dialog with AccountID 0 for the selected bank node, passing the parent
    ''' country node's value as CountryCode. Afterwards it shows the banks-only tree without
    ''' changing the check box.
    ''' </summary>
    Private Sub RadButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadButton2.Click

        Try
            frmAddEditAccount.AccountID = 0
            frmAddEditAccount.BankCode = tvAccounts.SelectedNode.Name
            frmAddEditAccount.CountryCode = tvAccounts.SelectedNode.Parent.Value
            frmAddEditAccount.txtAcctNumber.ReadOnly = False
            frmAddEditAccount.ShowDialog()
            AddCountrywithBanks()
            tvAccounts.ExpandAll()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Checked shows the banks-only tree, which is not expanded here. Unchecked rebuilds the full
    ''' tree and expands it.
    ''' </summary>
    Private Sub chkBankCountry_ToggleStateChanged(ByVal sender As Object, ByVal args As StateChangedEventArgs) Handles chkBankCountry.ToggleStateChanged
        Try
            If chkBankCountry.ToggleState = Enumerations.ToggleState.On Then
                AddCountrywithBanks()
            Else
                ClearTreeNodes()
                AddNodes()
                tvAccounts.ExpandAll()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same demo-bank filter and the same bank and account nesting as AddNodes. Unlike
    ''' AddNodes, it adds only countries that have at least one bank, sets no flag images and does
    ''' not move the company's own country to the top.
    ''' </summary>
    Public Sub AddCountrywithBanks()

        dtCountry.Clear()
        dtBank.Clear()
        dtAccount.Clear()
        dtCountry = oBLCountry.SelectAll()
        dtBank = oBLBank.SelectAll()
        dtAccount = oBLAccount.SelectAllbyCompID(CompID)
        ClearTreeNodes()
        If CompID > 1 Then
            For i = 0 To dtBank.Rows.Count - 1
                If dtBank.Rows(i)("BankCode").ToString().Contains("(Demo)") Then
                    dtBank.Rows(i).Delete()
                End If
            Next
        End If
        For i As Integer = 0 To dtCountry.Rows.Count - 1
            Dim dr As DataRow() = dtBank.Select("CountryCode=" & CInt(dtCountry.Rows(i)(1).ToString) & " ")
            If dr.Length > 0 Then
                Dim RadNode As New RadTreeNode(dtCountry.Rows(i)(2).ToString)

                RadNode.ForeColor = Color.Gray
                RadNode.Value = dtCountry.Rows(i)("CountryCode").ToString()
                RadNode.ForeColor = Color.Blue
                For k As Integer = 0 To dr.Length - 1
                    Dim childNode As New RadTreeNode(dr(k)("BankCode").ToString)
                    childNode.Value = dr(k)("BankCode").ToString
                    childNode.ForeColor = Color.DarkGray
                    RadNode.Nodes.Add(childNode)
                    Dim drAcct As DataRow() = dtAccount.Select("BankCode='" & dr(k)("BankCode").ToString & "'")
                    For l As Integer = 0 To drAcct.Length - 1
                        childNode.ForeColor = Color.Red
                        Dim grandchildNode As New RadTreeNode(drAcct(l)("AccountNumber").ToString)
                        grandchildNode.Value = drAcct(l)(0)
                        grandchildNode.ForeColor = Color.BlueViolet
                        childNode.Nodes.Add(grandchildNode)
                    Next
                Next

                tvAccounts.Nodes.Add(RadNode)
            End If


        Next
        ' The first country is selected and editform is set to match it. An empty tree leaves both
        ' the selection and editform unchanged.
        If tvAccounts.Nodes.Count > 0 Then
            tvAccounts.SelectedNode = tvAccounts.Nodes(0)
            editform = "country"
        End If
    End Sub

    ''' <summary>
    ''' The three checks are separate Ifs, yet only one branch runs per click. A rebuild can only
    ''' set editform to "country", and that check has already been passed by the time any rebuild
    ''' happens.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click
        Try
            If editform = "country" Then
                frmAddEditCountry.CountryCode = clickCountry
                frmAddEditCountry.ShowDialog()
                If chkBankCountry.Checked Then
                    AddCountrywithBanks()
                Else
                    AddNodes()
                End If
            End If

            If editform = "bank" Then
                frmAddEditBank.Status = "Update"
                ' The bank branch reads the country from the selected node's parent, and the old
                ' bank code from txtBankCode as ShowBank last filled it.
                frmAddEditBank.CountryCode = tvAccounts.SelectedNode.Parent.Value
                frmAddEditBank.oldBankCode = txtBankCode.Text
                frmAddEditBank.txtCountryName.Text = tvAccounts.SelectedNode.Parent.Name
                frmAddEditBank.txtBankCode.Text = txtBankCode.Text
                frmAddEditBank.txtBankName.Text = txtBankDept.Text
                frmAddEditBank.selectNuformat = AmountFormat
                frmAddEditBank.ShowDialog()
                If chkBankCountry.Checked Then
                    AddCountrywithBanks()
                Else
                    AddNodes()
                End If
            End If

            If editform = "account" Then

                frmAddEditAccount.AccountID = clickAcctID
                ' The parent of an account node is its bank, so the bank code is taken from the
                ' parent's Value.
                frmAddEditAccount.BankCode = tvAccounts.SelectedNode.Parent.Value

                frmAddEditAccount.ShowDialog()
                If chkBankCountry.Checked Then
                    AddCountrywithBanks()
                Else
                    AddNodes()
                End If

            End If
            tvAccounts.ExpandAll()
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Hover highlight: it loads a fresh background image from disk on each enter. Label_Leave
    ''' disposes that image, which releases the file handle Image.FromFile holds.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim lblSender As Control = CType(sender, Control)
            Me.Cursor = Cursors.Hand
            lblSender.BackgroundImage = Image.FromFile(Application.StartupPath + "\Image\Toolbar\Bgyellow.jpg")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim lblSender As Control = CType(sender, Control)
            Me.Cursor = Cursors.Default
            If lblSender.BackgroundImage IsNot Nothing Then lblSender.BackgroundImage.Dispose()
            lblSender.BackgroundImage = Nothing
            lblSender.BackColor = Color.Transparent
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the screen by removing it from the main form's SplitPanel2, where it is hosted as a
    ''' child control.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    ''' <summary>
    ''' Disposes the images of the top-level nodes only before clearing; of the nodes built here,
    ''' only country nodes are given images.
    ''' </summary>
    Private Sub ClearTreeNodes()
        For Each node As RadTreeNode In tvAccounts.Nodes
            If node.Image IsNot Nothing Then
                node.Image.Dispose()
                node.Image = Nothing
            End If
        Next
        tvAccounts.Nodes.Clear()
    End Sub

    Private Sub frmBankDetail_Enter(sender As Object, e As System.EventArgs) Handles Me.Enter

    End Sub

    ''' <summary>
    ''' Acts only on country nodes, repeating the click handler's setup and also enabling btnEdit.
    ''' This handler has no Try, so an exception from ShowCountry passes up to whoever changed the
    ''' selection.
    ''' </summary>
    Private Sub tvAccounts_SelectedNodeChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.RadTreeViewEventArgs) Handles tvAccounts.SelectedNodeChanged
        Dim pnt As New Point
        pnt.X = 310
        pnt.Y = 265

        If e.Node.Level = 0 Then
            pnlCountry.Visible = True
            pnlCountry.Location = pnt
            pnlAccount.Visible = False
            pnlBank.Visible = False
            ShowCountry(e.Node.Value)
            btnAddBank.Enabled = True
            RadButton2.Enabled = False
            btnEdit.Text = "&EDIT COUNTRY"
            btnEdit.Enabled = True
            editform = "country"
            clickCountry = e.Node.Value
        End If
    End Sub

End Class
End Namespace
