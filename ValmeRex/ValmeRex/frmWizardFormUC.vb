' Sets up a company in one form by collecting its name, a login, a country, a bank, an account and
' optional cheque numbering, then writing them to the database through the BL objects. Load resets
' the inputs, binds the country list and caches the existing companies and users. Choosing a
' country fills the currency fields and reloads the bank list. Create validates the inputs and
' rejects duplicate names. It then inserts the company and reads it back for its CompID, and
' inserts the user and all rights. A new bank code also gets a bank row and a default cheque
' layout file, and the account and a default cheque book follow.
Imports BL
Imports Modal

Namespace ValmeRex
Public Class frmWizardFormUC
    ''' <summary>
    ''' The BL objects below do the database reads and inserts. The Modal objects after them carry
    ''' the values handed to those DBInsert calls.
    ''' </summary>
    Private oBLCompany As New BL.clsCompany
    Private oBLCountry As New BL.clsCountry
    Private oBLAccount As New BL.clsAccount
    Private oBLUser As New BL.clsUser
    Private oBLBank As New BL.clsBank
    Private oBLLogin As New BL.clsLoginConfig
    Private oBLAlignDetail As New BL.clsAlignmentDetail
    Private oBLChqBook As New BL.clsChequeBook
    Private oBLChqLRTB As New BL.clsChq_LRTB
    Private oBLUserRight As New BL.clsUserRights
    ''' <summary>
    ''' These instances live as long as the form, so a second run of the wizard overwrites the
    ''' fields set by the first. objUser is handed to both the user insert and the rights insert.
    ''' </summary>
    Private objCompany As New Modal.clsCompany
    Private objBank As New Modal.clsBank
    Private objAccount As New Modal.clsAccount
    Private objUser As New Modal.clsUser
    Private objLogin As New Modal.clsLoginConfig
    Private oAlignDetail As New Modal.clsAlignmentDetails
    Private oChqBook As New Modal.clsChequeBook
    Private oChqLRTB As New Modal.clsChq_LRTB
    ''' <summary>
    ''' Filled again right after the company insert, only to find the new row's CompID by name.
    ''' </summary>
    Private dtCompany As New DataTable
    ''' <summary>
    ''' Bound to ddlCountry. It is also the table searched for currency details by country name and
    ''' for a bank's country by CountryCode.
    ''' </summary>
    Private dtCountry As New DataTable
    Private dtAccount As New DataTable
    Private dtUser As New DataTable
    ''' <summary>
    ''' Holds every bank after Load, and only the chosen country's banks after a country change.
    ''' btnCreate_Click searches it to decide whether the bank code is new.
    ''' </summary>
    Private dtBank As New DataTable
    ''' <summary>
    ''' mainunit, fractionunit, currencyCode, currencyName and CountryCode are assigned only by the
    ''' country selection handlers. If no country row matches, they keep their previous values,
    ''' which are Nothing before the first match.
    ''' </summary>
    Private mainunit As String
    Private fractionunit As String
    Private currencyCode As String
    Private currencyName As String
    ''' <summary>
    ''' Taken from the CompID of the company row read back after insert, then written to the user
    ''' and the account.
    ''' </summary>
    Private CompanyID As String
    Private CountryCode As String
    ''' <summary>
    ''' tmpCompany and tmpUser are snapshots taken in Load and again after each completed run, and
    ''' the duplicate-name checks search them. tmpBank is only cleared.
    ''' </summary>
    Private tmpCompany As New DataTable
    Private tmpBank As New DataTable
    Private tmpUser As New DataTable
    ''' <summary>
    ''' This field is handed to save_alignment, which names the template file from it.
    ''' </summary>
    Private bankcode As String
    ''' <summary>
    ''' Assigned from the bank row when a bank is picked, but btnCreate_Click sets it to 1 before
    ''' copying it to the company.
    ''' </summary>
    Private amtformatcode As Integer

    ''' <summary>
    ''' Resets every input, binds the country list and builds the bank list from all banks, leaving
    ''' out codes that contain "(Demo)". It shows the free-text bank code box when that list ends up
    ''' empty. Any failure shows the full exception text.
    ''' </summary>
    Private Sub frmWizardFormUC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Reparenting places both header labels inside the picture box, so they are drawn over
            ' it rather than on the form.
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1

            lblHeader1.Text = SubMain.appName.ToUpper & " SETUP WIZARD"

            lblHearder2.Text = "Welcome to " + SubMain.appName + " setup wizard, the wizard would run through the basic steps required for " + SubMain.appName + " to run."

            txtCompanyName.Text = ""
            txtUserName.Text = ""
            txtpassword.Text = ""
            txtconfirmpassword.Text = ""
            txtBankCode.Text = ""
            txtBankName.Text = ""
            txtAccNo.Text = ""
            txtCurrency.Text = ""
            rdoOpen.IsChecked = True
            rdoFixed.IsChecked = False
            UCNofChq.Text = ""
            UCsChqNo.Text = ""
            UCEndChq.TextBox.Text = ""
            ' "SELECT ....." is the placeholder text that check_Validate and other handlers
            ' compare against exactly, for both drop-downs. Changing it means changing every
            ' comparison in this form.
            ddlCountry.Text = "SELECT ....."
            ' Binding the country table can raise the country selection handlers, which may set
            ' txtCurrency. The check below clears it again while the placeholder is still shown.
            get_country()
            If ddlCountry.Text = "SELECT ....." Then
                txtCurrency.Text = ""
            End If
            tmpCompany.Clear()
            tmpUser.Clear()
            tmpBank.Clear()
            dtBank.Clear()

            Dim i As Integer
            ' Every bank, not filtered by country. A later country change replaces this table.
            dtBank = oBLBank.SelectAll
            If dtBank.Rows.Count = 0 Then
                txtBankCode.Visible = True
                ddlBank.Visible = False
            Else
                txtBankCode.Visible = False
                ddlBank.Visible = True
                ddlBank.Items.Clear()
                For i = 0 To dtBank.Rows.Count - 1
                    ' Codes containing "(Demo)" are never offered. A user who needs such a code
                    ' can't pick it here.
                    If dtBank.Rows(i)("BankCode").ToString.Contains("(Demo)") = False Then
                        ddlBank.Items.Add(dtBank.Rows(i)("BankCode").ToString)
                    End If

                Next
                ddlBank.Text = "SELECT ....."
            End If

            ' Covers the case where every bank is a demo bank. For example, two banks whose codes
            ' both contain "(Demo)" leave zero items, so the text box is shown instead of an empty
            ' list.
            If ddlBank.Items.Count = 0 Then
                txtBankCode.Visible = True
                ddlBank.Visible = False
            End If
            tmpCompany = oBLCompany.SelectAll
            tmpUser = oBLUser.SelectAll

            ' Kept in its own Try so a failure setting the title does not skip the edition check
            ' below.
            Try
                Me.Text = SubMain.appName
            Catch ex As Exception

            End Try

            ' The OEM edition hides all three help links. Every other value shows them.
            If SubMain.softwareversion = "OEM" Then
                lnklblVideo.Visible = False
                lnkUserGuide.Visible = False
                lnkDownloadVideo.Visible = False
            Else
                lnklblVideo.Visible = True
                lnkUserGuide.Visible = True
                lnkDownloadVideo.Visible = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds dtCountry to ddlCountry, showing CountryName and using ID as the value. Other handlers
    ''' look countries up by the shown name, not by this value.
    ''' </summary>
    Private Sub get_country()
        'get country information
        dtCountry.Clear()
        ' The Clear above empties the table bound by an earlier call, and this assignment then
        ' swaps in a new instance.
        dtCountry = oBLCountry.SelectAll
        ddlCountry.DataSource = dtCountry
        ddlCountry.DisplayMember = "CountryName"
        ddlCountry.ValueMember = "ID"
        ' Resets the shown text after binding, so the placeholder stays in place until the user
        ' picks a country.
        ddlCountry.Text = "SELECT ....."
    End Sub

    ''' <summary>
    ''' Grants every rights flag on objUser and inserts them through oBLUserRight. The same objUser
    ''' was just inserted as the user, so its UserName, CompID and other fields go along unchanged.
    ''' It has to be called after oBLUser.DBInsert and after those fields are set.
    ''' </summary>
    Private Sub Add_UserRight()
        objUser.AddCustomer = True
        objUser.EditCustomer = True
        objUser.ImportCustomer = True
        objUser.AddPayee = True
        objUser.EditPayee = True
        objUser.ImportPayee = True
        objUser.AddUser = True
        objUser.EditUser = True
        objUser.AddDeptType = True
        objUser.AddDeptDetail = True
        objUser.ImportDeptDetail = True
        objUser.AddWithdwlType = True
        objUser.AddWithdwlDetail = True
        objUser.Recon = True
        objUser.Rpt_Recon = True
        objUser.Rpt_BankWise = True
        objUser.Rpt_BankStatement = True
        objUser.Rpt_Cheque = True
        objUser.Rpt_Deposit = True
        objUser.Rpt_Voucher = True
        objUser.Rpt_PostdatedChq = True
        objUser.Rpt_PayeeWise = True
        objUser.SalesTaxReport = True
        objUser.PrintLastChq = True
        objUser.BatchPrinting = True
        objUser.ManageACCat = True
        objUser.ManageACCode = True
        objUser.EditVoucher = True
        objUser.Alignment = True
        objUser.Company = True
        objUser.BankSetup = True
        objUser.BankBalan = True
        objUser.CancelChq = True
        objUser.CancelVou = True
        objUser.EditDeposit = True
        objUser.BackupDB = True
        objUser.DefaultPrinter = True
        objUser.Voucher = True
        objUser.DepositReceipt = True
        objUser.DepositPrintRange = True
        objUser.Config_Deposit_Receipt = True
        objUser.Config_Voucher_Receipt = True
        objUser.Config_Amount_Format = True
        objUser.Add_Amount_Format = True
        objUser.Account_Report = True

        ' Delete rights for cheques, payees, customers and account categories and codes are
        ' granted as well, so the wizard user starts with full access.
        objUser.Delete_Cheque = True
        objUser.Delete_Payee = True
        objUser.Delete_Customer = True
        objUser.Delete_ACCategory = True
        objUser.Delete_ACCode = True

        objUser.Cheque_Book_Report = True

        objUser.Advanced_Search = True
        objUser.Sale_Tax_Report = True
        objUser.Withdrawal_Report = True

        objUser.Voucher_Items = True
        objUser.Change_DB_Connection = True
        objUser.Reset_Database = True
        objUser.Setup_Printer = True


        objUser.Cheque_SavePrint = True

        ' Runs once all flags are set. A flag that is not assigned above keeps whatever default
        ' objUser holds.
        oBLUserRight.DBInsert(objUser)
    End Sub
    
    ''' <summary>
    ''' Checks the inputs in a fixed order. It stops at the first failure, shows one message and
    ''' returns False, and returns True only when every check passes. Password matching is not
    ''' checked here; txtconfirmpassword_Leave does that by clearing a mismatched confirmation,
    ''' which this method then reports as empty.
    ''' </summary>
    Private Function check_Validate() As Boolean

        If txtCompanyName.Text = "" Then
            MessageBox.Show("Please enter Company Name...", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCompanyName.Focus()
            Return False
        ElseIf txtUserName.Text = "" Then
            MessageBox.Show("Please enter User Name.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCompanyName.Focus()
            Return False
        ElseIf txtpassword.Text = "" Then
            MessageBox.Show("Please enter Password.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCompanyName.Focus()
            Return False
        ElseIf txtconfirmpassword.Text = "" Then
            MessageBox.Show("Please enter Confirm Password.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCompanyName.Focus()
            Return False

        ElseIf ddlCountry.Text = "SELECT ....." Then
            MessageBox.Show("Please select Country.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ddlCountry.Focus()
            Return False
        ElseIf txtBankCode.Visible = True And txtBankCode.Text.Trim = "" Then
            MessageBox.Show("Please enter Bank Code.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtBankCode.Focus()
            Return False
        ElseIf ddlBank.Visible = True And ddlBank.Text = "SELECT ....." Then
            MessageBox.Show("Please select or enter Bank Code.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtBankCode.Focus()
            Return False
        ElseIf txtBankName.Text = "" Then
            MessageBox.Show("Please enter Bank Name.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtBankName.Focus()
            Return False
        ElseIf txtAccNo.Text = "" Then
            MessageBox.Show("Please enter Account Number.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAccNo.Focus()
            Return False
        ElseIf rdoFixed.IsChecked = True And UCNofChq.Text = "" Then
            MessageBox.Show("Please enter Number of Cheques.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCNofChq.Focus()
            Return False
        ElseIf rdoFixed.IsChecked = True And UCsChqNo.Text = "" Then
            MessageBox.Show("Please enter Start Number of Cheques.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            UCsChqNo.Focus()
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Creates the records in a set order. The company comes first, because its CompID is only
    ''' known by reading it back, and the user, rights and account all need it. The account goes in
    ''' before the cheque book, which takes the highest AccountID. An early Exit Sub leaves the
    ''' records already inserted in place.
    ''' </summary>
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click

        Dim foundRows() As DataRow
        Dim foundUser() As DataRow
        Dim foundBank() As DataRow

        Dim tempStr As String

        Dim row() As DataRow

        Try

            If check_Validate() = True Then

                ' The Contains test is always true, because a string contains itself, so
                ' apostrophes are always doubled. Select needs this for its single-quoted literal:
                ' a name like O'Hara becomes O''Hara in the filter.
                tempStr = txtCompanyName.Text
                If tempStr.Contains(txtCompanyName.Text) Then
                    tempStr = Replace(tempStr, "'", "''")
                End If
                ' The name is checked against tmpCompany as loaded in Load and after each company
                ' this wizard creates, not against the database at this moment.
                foundRows = tmpCompany.Select("CompanyName='" + tempStr + "'")

                ' A duplicate name clears the box and exits before any insert is made.
                If foundRows.Length > 0 Then
                    MessageBox.Show("Company Name already created. Please type another name.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtCompanyName.Text = ""
                    txtCompanyName.Focusable = True
                    Exit Sub
                End If


                'Check user name already used or not
                Dim tempStr1 As String
                ' Same escaping as the company name, for the UserName filter against tmpUser.
                tempStr1 = txtUserName.Text
                If tempStr1.Contains(txtUserName.Text) Then
                    tempStr1 = Replace(tempStr1, "'", "''")
                End If
                foundUser = tmpUser.Select("UserName='" + tempStr1 + "'")

                If foundUser.Length > 0 Then
                    MessageBox.Show("User Name already used. Please type another User Name", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtUserName.Text = ""
                    txtUserName.Focusable = True
                    Exit Sub
                End If


                'Add company 
                amtformatcode = 1

                ' The company gets only its name, amount format 1 and the country's shown name.
                ' The address, contact and tax fields are stored as empty strings.
                objCompany.CompanyName = txtCompanyName.Text
                objCompany.AmountFormatID = amtformatcode
                objCompany.Address1 = ""
                objCompany.Address2 = ""
                objCompany.Phone = ""
                objCompany.Fax = ""
                objCompany.PostalCode = ""
                objCompany.Email = ""
                objCompany.TaxReference1 = ""
                objCompany.TaxReference2 = ""
                objCompany.TaxReference3 = ""
                objCompany.Country = ddlCountry.Text

                ' DBInsert returns nothing used here, so the new row is found by name below.
                oBLCompany.DBInsert(objCompany)



                dtCompany.Clear()
                dtCompany = oBLCompany.SelectAll()

                ' Reuses the escaped name. If no row comes back, nothing else is inserted and the
                ' wizard stops with a save error.
                row = dtCompany.Select("CompanyName='" + tempStr + "'")
                If row.Length = 0 Then
                    MessageBox.Show("Can't save data in database.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Takes the first match. The duplicate check above makes that the row just
                ' inserted, as long as tmpCompany was current.
                CompanyID = row(0)("CompID")

                'insert user
                objUser.UserName = txtUserName.Text
                ' objUser takes the password text as typed.
                objUser.Password = txtpassword.Text
                objUser.UserType = ""
                objUser.AllowSignature = ""
                objUser.CompID = CompanyID
                objUser.Active = True

                oBLUser.DBInsert(objUser)
                ' Must follow the user insert, because it passes the same objUser.
                Add_UserRight()

                'insert bank information
                If ddlBank.Visible = True Then
                    objBank.BankCode = ddlBank.Text
                    bankcode = ddlBank.Text
                Else
                    objBank.BankCode = txtBankCode.Text
                    bankcode = txtBankCode.Text
                End If

                ' Searches dtBank, the country's banks or all banks if the country never changed.
                ' An existing code picked from the list skips the bank insert and the template. A
                ' newly typed code inserts the bank and writes Tpl_<code>.xml.
                foundBank = dtBank.Select("BankCode='" + bankcode + "'")
                If foundBank.Length = 0 Then
                    objBank.Description = txtBankName.Text
                    ' CountryCode comes from the last country selection handler that found a row.
                    objBank.CountryCode = CountryCode
                    objBank.AmountFormat = 1
                    objBank.OldBankCode = ""
                    oBLBank.DBInsert(objBank)
                    ' Written only for a bank inserted in this run, so the bank and its default
                    ' layout are created together.
                    save_alignment(bankcode)
                End If

                'insert bank account information
                objAccount.AccountNumber = txtAccNo.Text
                ' The currency and units below come from the chosen country's row, not from the
                ' bank.
                objAccount.AuthorizedPerson = ""
                objAccount.BankCode = bankcode
                objAccount.CompID = CompanyID
                objAccount.CurrencyCode = currencyCode
                objAccount.OpeningBalance = 0

                objAccount.MainUnit = mainunit
                objAccount.FractionUnit = fractionunit
                objAccount.Active = True


                ' Fixed mode copies the three numbering boxes; open mode stores zero for each.
                If rdoFixed.IsChecked = True Then
                    objAccount.NumberofCheque = UCNofChq.Text
                    objAccount.StartChequeNo = UCsChqNo.Text
                    objAccount.EndChequeNo = UCEndChq.TextBox.Text
                Else
                    objAccount.NumberofCheque = 0
                    objAccount.StartChequeNo = 0
                    objAccount.EndChequeNo = 0
                End If


                'save

                oBLAccount.DBInsert(objAccount)

                dtAccount.Clear()
                ' Read again so the new account's ID can be found.
                dtAccount = oBLAccount.SelectAllAcct()
                Dim row1() As DataRow
                ' The new account is taken as the row with the highest AccountID. This holds only
                ' while IDs grow and no other account is inserted between the two calls.
                row1 = dtAccount.Select("AccountID=Max(AccountID)")
                ' The first column of that row is used as the account ID.
                oChqBook.AccountID = row1(0).Item(0)
                ' Every run creates exactly one book, named "Default Book", with the same
                ' numbering as the account.
                oChqBook.BookName = "Default Book"
                If rdoFixed.IsChecked = True Then
                    oChqBook.NoofCheque = UCNofChq.Text
                    oChqBook.StartNo = UCsChqNo.Text
                    oChqBook.EndNo = UCEndChq.TextBox.Text
                Else
                    oChqBook.NoofCheque = 0
                    oChqBook.StartNo = 0
                    oChqBook.EndNo = 0
                End If

                ' The book starts as not complete.
                oChqBook.Complete = False
                oBLChqBook.DBInsert(oChqBook)
                ' Refreshing the snapshots means another run in the same session rejects the names
                ' just created.
                tmpCompany = oBLCompany.SelectAll
                tmpUser = oBLUser.SelectAll

                MessageBox.Show("Wizard completed successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Only the inputs are cleared. currencyCode, mainunit, fractionunit and
                ' CountryCode keep the last country's values until another country is chosen, and
                ' the bank control's visibility stays as it was.
                txtCompanyName.Text = ""
                UCEndChq.TextBox.Text = ""
                UCsChqNo.Text = ""
                UCNofChq.Text = ""
                txtAccNo.Text = ""
                txtBankName.Text = ""
                txtUserName.Text = ""
                txtpassword.Text = ""
                txtconfirmpassword.Text = ""
                txtCurrency.Text = ""
                txtBankCode.Text = ""
                ddlCountry.Text = "SELECT ....."
                ddlBank.Text = "SELECT ....."
                UCEndChq.TextBox.Clear()

                ' In the Pro, Lite or Trial builds, the wizard closes itself once more than one
                ' company exists. For example, with one company already present, this run makes
                ' two, so the menu item is disabled and the wizard tab removed; starting from
                ' none, the count is one and the item stays enabled.
                If SubMain.SoftwareType = "Pro" Or SubMain.SoftwareType = "Lite" Or SubMain.producttype = "Trial" Then
                    Dim dt As New DataTable
                    dt = oBLCompany.SelectAll
                    If dt.Rows.Count > 1 Then
                        FrmMainForm.NewCompanyWizardToolStripMenuItem.Enabled = False

                        Dim page As New Telerik.WinControls.UI.RadPageViewPage()
                        ' The loop exits right after Remove, so the page collection is not
                        ' enumerated after it changes.
                        For Each wizrdPage As Telerik.WinControls.UI.RadPageViewPage In FrmMainForm.radMainForm.Pages
                            If wizrdPage.Text = "New Company Wizard" Then
                                FrmMainForm.radMainForm.Pages.Remove(wizrdPage)
                                Exit For
                            End If
                        Next
                    Else
                        FrmMainForm.NewCompanyWizardToolStripMenuItem.Enabled = True
                    End If
                End If
            End If

        Catch ex As Exception
            ' Shows only the message text. Records inserted before the failure are not undone
            ' here.
            MessageBox.Show(ex.Message & " Add Company Failed")
        End Try

    End Sub

    ''' <summary>
    ''' Writes an XML layout file Tpl_&lt;bankcode&gt;.xml under the startup folder's
    ''' Cheque\ChqTemplate directory. The file holds a Controls root with one Control element per
    ''' cheque field, and each Control has the same child elements in the same order. Any error,
    ''' such as a missing directory, is swallowed, so the bank stays saved without a template.
    ''' Shared, so it can be called without a form instance.
    ''' </summary>
    Friend Shared Sub save_alignment(ByVal bankcode As String)
        'Control's Name and Node's Name must be same
        Try
            Dim fullpath As String
            Dim dirPath As String
            ' The directory is not created here. XmlWriter.Create fails if it is missing, and the
            ' empty Catch hides that.
            dirPath = Application.StartupPath + "\Cheque\ChqTemplate\"
            fullpath = dirPath + "Tpl_" + bankcode + ".xml"

            Dim settings As New System.Xml.XmlWriterSettings()
            ' Indentation puts each element on its own line; readers of the file are unaffected.
            settings.Indent = True

            ' Create the XmlWriter object and write some content.
            Using writer As Xml.XmlWriter = System.Xml.XmlWriter.Create(fullpath, settings)

                ' Numbers and Booleans passed to WriteElementString are turned into text by Visual
                ' Basic's implicit conversion, so 345 is written as "345" and False as "False".
                writer.WriteStartDocument()

                ' Root element; each Control below is a child of it until the closing
                ' WriteEndElement near the end.
                writer.WriteStartElement("Controls")
                'lblACPay
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblACPay")
                ' Left, Top, Width and Height give the field's box in the layout. Every entry here
                ' also uses Tahoma 9, all flags False, orientation "L", QuickAlign "CR" and zero
                ' Chq_Left and Chq_Top.
                writer.WriteElementString("Left", 345)
                writer.WriteElementString("Top", 15)
                writer.WriteElementString("Width", 80)
                writer.WriteElementString("Height", 45)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                ' This is the only entry whose BgImage is "Show"; every other entry writes an
                ' empty string.
                writer.WriteElementString("BgImage", "Show")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)

                writer.WriteEndElement()

                'Payee Name
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblRecipient")
                writer.WriteElementString("Left", 40)
                writer.WriteElementString("Top", 100)
                writer.WriteElementString("Width", 277)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'Amt in Word First part
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmountWord1")
                writer.WriteElementString("Left", 65)
                writer.WriteElementString("Top", 143)
                writer.WriteElementString("Width", 346)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'Amt in Word Second part
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmountWord2")
                writer.WriteElementString("Left", 15)
                writer.WriteElementString("Top", 181)
                writer.WriteElementString("Width", 395)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'lblLine
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblLine")
                writer.WriteElementString("Left", 425)
                writer.WriteElementString("Top", 110)
                writer.WriteElementString("Width", 37)
                writer.WriteElementString("Height", 3)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)

                writer.WriteEndElement()

                'Amt in Figure
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmount")
                writer.WriteElementString("Left", 465)
                writer.WriteElementString("Top", 136)
                writer.WriteElementString("Width", 139)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'Company Name
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblCompany")
                writer.WriteElementString("Left", 384)
                writer.WriteElementString("Top", 217)
                writer.WriteElementString("Width", 277)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'Authorize Person
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAuthorizedPerson")
                writer.WriteElementString("Left", 385)
                writer.WriteElementString("Top", 246)
                writer.WriteElementString("Width", 277)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'Day 1
                writer.WriteStartElement("Control")
                ' The date is laid out as eight boxes in one row at Top 10. Each digit box is 25
                ' wide and each separator 10, so they sit edge to edge: D1 485 to 510, D2 510 to
                ' 535, separator 535 to 545, M1 545 to 570, M2 570 to 595, separator 595 to 605,
                ' Y1 605 to 630, Y2 630 to 655.
                writer.WriteElementString("ControlName", "lblD1")
                writer.WriteElementString("Left", 485)
                writer.WriteElementString("Top", 10)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'Day 2
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblD2")
                writer.WriteElementString("Left", 510)
                writer.WriteElementString("Top", 10)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'Month 1
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblM1")
                writer.WriteElementString("Left", 545)
                writer.WriteElementString("Top", 10)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'Month 2
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblM2")
                writer.WriteElementString("Left", 570)
                writer.WriteElementString("Top", 10)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'Year 1
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblY1")
                writer.WriteElementString("Left", 605)
                writer.WriteElementString("Top", 10)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                'Year 2
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblY2")
                writer.WriteElementString("Left", 630)
                writer.WriteElementString("Top", 10)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblSeparator1")
                writer.WriteElementString("Left", 535)
                writer.WriteElementString("Top", 10)
                writer.WriteElementString("Width", 10)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblSeparator2")
                writer.WriteElementString("Left", 595)
                writer.WriteElementString("Top", 10)
                writer.WriteElementString("Width", 10)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                ' pLayout and pGrid use the same element set as the field entries, with larger
                ' boxes (690 by 350 and 800 by 700).
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "pLayout")
                writer.WriteElementString("Left", 160)
                writer.WriteElementString("Top", 24)
                writer.WriteElementString("Width", 690)
                writer.WriteElementString("Height", 350)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "pGrid")
                writer.WriteElementString("Left", 0)
                writer.WriteElementString("Top", 0)
                writer.WriteElementString("Width", 800)
                writer.WriteElementString("Height", 700)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()
                ' Closes the Controls root; the line above closes the pGrid entry.
                writer.WriteEndElement()

                ' The Using block then disposes the writer, which flushes the document and closes
                ' the file.
                writer.WriteEndDocument()
            End Using

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the wizard guide PDF from the Support\Documentation folder with its default program. A
    ''' missing file or viewer is ignored without a message.
    ''' </summary>
    Private Sub lnkUserGuide_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUserGuide.LinkClicked
        Try
            System.Diagnostics.Process.Start(Application.StartupPath + "\Support\Documentation\CP7.0-QuickWizard.pdf")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the preview page with the system's default handler. Failures are ignored.
    ''' </summary>
    Private Sub lnklblVideo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblVideo.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://vendor.example/preview-cheque-printing-software.shtml")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' lnkDownloadVideo.LinkClicked is also handled by LinkLabel1_LinkClicked below, so one click
    ''' runs both handlers, each starting its own address.
    ''' </summary>
    Private Sub lnkDownloadVideo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDownloadVideo.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.vendor.example/dwld/videos/ValmeRex-CreateNewCompany.mp4")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up the selected country by its shown name and copies its currency code, currency name,
    ''' units and CountryCode into the fields. It then reloads the bank list for that CountryCode,
    ''' leaving out "(Demo)" codes, and switches to the text box when nothing remains.
    ''' ddlCountry_SelectedValueChanged has the same body, so a change that raises both events runs
    ''' it twice.
    ''' </summary>
    Private Sub ddlCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlCountry.SelectedIndexChanged
        Dim foundRows() As DataRow

        Try
            ' Apostrophes are doubled for the Select literal. While the placeholder is shown there
            ' is no matching row, foundRows(0) throws, and the empty Catch leaves the fields as
            ' they were.
            foundRows = dtCountry.Select("CountryName='" + Replace(ddlCountry.Text, "'", "''") + "'")
            currencyCode = foundRows(0)("CurrencyCode")
            currencyName = foundRows(0)("CurrencyName")
            mainunit = foundRows(0)("MainUnit")
            fractionunit = foundRows(0)("FractionUnit")
            CountryCode = foundRows(0)("CountryCode")
            txtCurrency.Text = currencyCode

            Dim j As Integer
            dtBank.Clear()
            ' Replaces the table that btnCreate_Click checks, so a bank code counts as existing
            ' only if it belongs to this country.
            dtBank = oBLBank.SelectbyCountryCode(CountryCode)
            If dtBank.Rows.Count = 0 Then
                txtBankCode.Visible = True
                ddlBank.Visible = False
            Else
                txtBankCode.Visible = False
                ddlBank.Visible = True
                ddlBank.Items.Clear()
                For j = 0 To dtBank.Rows.Count - 1
                    If dtBank.Rows(j)("BankCode").ToString.Contains("(Demo)") = False Then
                        ddlBank.Items.Add(dtBank.Rows(j)("BankCode").ToString)
                    End If

                Next
                ' Unlike Load, this check sits inside the Else, but the result is the same: a
                ' country with only demo banks shows the text box.
                If ddlBank.Items.Count = 0 Then
                    txtBankCode.Visible = True
                    ddlBank.Visible = False
                End If
                ddlBank.Text = "SELECT ....."
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as ddlCountry_SelectedIndexChanged, raised by the value change instead. Whichever
    ''' runs last leaves the fields and bank list set.
    ''' </summary>
    Private Sub ddlCountry_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlCountry.SelectedValueChanged
        Dim foundRows() As DataRow

        Try
            foundRows = dtCountry.Select("CountryName='" + Replace(ddlCountry.Text, "'", "''") + "'")
            currencyCode = foundRows(0)("CurrencyCode")
            currencyName = foundRows(0)("CurrencyName")
            mainunit = foundRows(0)("MainUnit")
            fractionunit = foundRows(0)("FractionUnit")
            CountryCode = foundRows(0)("CountryCode")
            txtCurrency.Text = currencyCode

            Dim j As Integer
            dtBank.Clear()
            dtBank = oBLBank.SelectbyCountryCode(CountryCode)
            If dtBank.Rows.Count = 0 Then
                txtBankCode.Visible = True
                ddlBank.Visible = False
            Else
                txtBankCode.Visible = False
                ddlBank.Visible = True
                ddlBank.Items.Clear()
                For j = 0 To dtBank.Rows.Count - 1
                    If dtBank.Rows(j)("BankCode").ToString.Contains("(Demo)") = False Then
                        ddlBank.Items.Add(dtBank.Rows(j)("BankCode").ToString)
                    End If

                Next
                If ddlBank.Items.Count = 0 Then
                    txtBankCode.Visible = True
                    ddlBank.Visible = False
                End If
                ddlBank.Text = "SELECT ....."
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On a mismatch, the confirmation is cleared, which makes check_Validate stop at its empty
    ''' confirm password check. The comparison runs only when this box loses focus, not when the
    ''' password box changes afterwards.
    ''' </summary>
    Private Sub txtconfirmpassword_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtconfirmpassword.Leave
        Try
            If txtconfirmpassword.Text <> txtpassword.Text Then
                txtconfirmpassword.Text = ""
                MessageBox.Show("Confirm Password must same with Password.Please type again.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtconfirmpassword.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Open mode disables the count and start boxes. The end box is not touched, so a value
    ''' computed earlier stays shown.
    ''' </summary>
    Private Sub rdoOpen_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoOpen.ToggleStateChanged
        If rdoOpen.IsChecked = True Then
            UCNofChq.Enabled = False
            UCsChqNo.Enabled = False
        Else
            UCNofChq.Enabled = True
            UCsChqNo.Enabled = True
        End If

    End Sub

    Private Sub UCsChqNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UCsChqNo.KeyUp

    End Sub

    ''' <summary>
    ''' Needs a non-zero count and then sets the end as start + count - 1, so start 200 and count 25
    ''' give 224. Or evaluates both sides, so an empty count makes CDbl throw, and the Catch shows
    ''' the same request under the title "Error"; non-numeric text ends the same way.
    ''' </summary>
    Private Sub UCsChqNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UCsChqNo.Leave
        Try
            If UCNofChq.Text = "" Or CDbl(UCNofChq.Text) = 0 Then
                MessageBox.Show("Please enter Number of Cheque", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UCNofChq.Focus()
            Else
                UCEndChq.TextBox.Text = CInt(UCsChqNo.Text) + (CInt(UCNofChq.Text) - 1)
            End If
        Catch ex As Exception
            MessageBox.Show("Please enter Number of Cheque", "Error")
        End Try
    End Sub

    Private Sub UCNofChq_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UCNofChq.Leave
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the bank name from column 1 of the picked bank's row and the amount format from
    ''' AmountFormat. It then finds the country whose CountryCode equals column 2 and selects it by
    ''' the value in that row's column 0. If that changes the country, the country handlers can run
    ''' and rebuild ddlBank with the placeholder text.
    ''' </summary>
    Private Sub ddlBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlBank.SelectedIndexChanged
        Try
            Dim foundRows() As DataRow
            ' The code is placed between quotes without escaping. A placeholder or unknown code
            ' finds no row, and the empty Catch leaves every field as it was.
            foundRows = dtBank.Select("BankCode='" + ddlBank.Text + "'")
            amtformatcode = foundRows(0)("AmountFormat")
            txtBankName.Text = foundRows(0)(1)
            Dim foundRows1() As DataRow
            ' The country code is inserted unquoted, so the filter compares it as a number, for
            ' example "CountryCode=60".
            foundRows1 = dtCountry.Select("CountryCode=" & foundRows(0)(2) & "")
            ddlCountry.SelectedValue = foundRows1(0)(0)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles the same lnkDownloadVideo click as lnkDownloadVideo_LinkClicked, so both addresses
    ''' are started for one click. Failures are ignored.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDownloadVideo.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.vendor-downloads.example/dwld/videos/ValmeRex-CreateNewCompany.mp4")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Filters only typed characters; pasted text does not pass through KeyPress.
    ''' </summary>
    Private Sub UCsChqNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UCsChqNo.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True 'IF Not 0 to 9 in the text box then 'Ignore it
        End If
        ' This runs after the digit test so it can undo the rejection for backspace, '.'
        ' and '-'. Every other non-digit key stays blocked.
        If (e.KeyChar = ControlChars.Back) Or (e.KeyChar.ToString = ".") Or (e.KeyChar.ToString = "-") Then
            e.Handled = False 'But you allow backspaces, decimal point
        End If
    End Sub

    ''' <summary>
    ''' TextChanging passes the text the start box is about to hold as e.NewValue, so the end number
    ''' is worked out from the new start before UCsChqNo.Text changes. An empty new value leaves the
    ''' old end number shown.
    ''' </summary>
    Private Sub UCsChqNo_TextChanging(ByVal sender As Object, ByVal e As Telerik.WinControls.TextChangingEventArgs) Handles UCsChqNo.TextChanging
        If UCNofChq.TextLength > 0 And e.NewValue <> "" Then
            ' This uses the same inclusive rule as the Leave handler, so count 50 and start 1001
            ' give end 1050. It only runs when both boxes hold text, the start as it is being typed.
            UCEndChq.TextBox.Text = CInt(UCNofChq.Text) + CInt(e.NewValue) - 1
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as UCsChqNo_KeyPress, applied to the count box.
    ''' </summary>
    Private Sub UCNofChq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UCNofChq.KeyPress
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True 'IF Not 0 to 9 in the text box then 'Ignore it
        End If
        ' This must follow the digit test to re-admit backspace, '.' and '-'. All other
        ' non-digit keys stay blocked.
        If (e.KeyChar = ControlChars.Back) Or (e.KeyChar.ToString = ".") Or (e.KeyChar.ToString = "-") Then
            e.Handled = False 'But you allow backspaces, decimal point
        End If

    End Sub

    ''' <summary>
    ''' Uses e.NewValue for the count about to be entered and the current start text. Clearing the
    ''' count entirely leaves the previous end number in place, because the empty value skips the
    ''' update.
    ''' </summary>
    Private Sub UCNofChq_TextChanging(ByVal sender As Object, ByVal e As Telerik.WinControls.TextChangingEventArgs) Handles UCNofChq.TextChanging
        If UCsChqNo.TextLength > 0 And e.NewValue <> "" Then
            ' The end number is count + start - 1, recomputed only while both boxes hold text,
            ' the count as it is being typed.
            UCEndChq.TextBox.Text = CInt(e.NewValue) + CInt(UCsChqNo.Text) - 1
        End If
    End Sub

End Class
End Namespace
