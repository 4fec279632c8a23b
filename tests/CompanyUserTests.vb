Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports GUI

' Company and user jobs: the new company wizard, Edit Company, Add User and Edit User screens, each
' shown in a window as the main window's tab shows it, filled and pressed, then read back.
<Collection("Database")>
Public Class CompanyUserTests
    Inherits DatabaseTest
    Implements IDisposable

    ''' <summary>
    ''' Each test control is docked into this window by Shown; it is disposed in Dispose. xUnit
    ''' builds a new class instance for each test, so each test gets a fresh window.
    ''' </summary>
    Private ReadOnly host As New Form

    Public Sub New()
        ' Every test starts as the Trial edition, signed in to company 1. Tests that need another
        ' edition or company overwrite these globals after construction.
        SoftwareType = "Trial" : producttype = "Trial" : CompID = 1 : appName = "ValmeRex 8.0" : App_Language = "en-US"
    End Sub

    ''' <summary>Runs action on this thread, closing each message box it shows; returns their texts.</summary>
    Private Shared Function MessagesOf(action As Action) As List(Of String)
        ' Collects message box texts in the order they were closed. An action that shows no box
        ' returns an empty list, which EditUser relies on.
        Dim texts As New List(Of String)
        ' The Windows Forms timer ticks on this thread. Its ticks run only while a message loop is
        ' pumping, such as the modal loop of a message box opened by the action, so each tick can
        ' close the box that is blocking the action.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' ToList takes a snapshot first, because closing a form changes
                               ' Application.OpenForms while the loop walks it.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       ' The box's text sits in a non-public field and is read by
                                       ' reflection. If that field were absent, GetField would
                                       ' return Nothing and the next call would throw.
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' Disposing in Finally stops the timer even when the action throws, so it cannot close
            ' boxes opened later in the test.
            t.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>The main window's default instance (My.Forms.FrmMainForm of the program).</summary>
    Private Shared Function MainForm() As ValmeRex.FrmMainForm
        ' Finds the type My.MyProject in the program's assembly and reads its static Forms
        ' property, whether public or not.
        Dim forms As Object = GetType(ValmeRex.FrmMainForm).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        ' The FrmMainForm property of My.Forms returns the default instance, so every call gives
        ' the same window. Menu states set by the code under test can be read here, and they carry
        ' over between tests.
        Return CType(forms.GetType().GetProperty("FrmMainForm").GetValue(forms), ValmeRex.FrmMainForm)
    End Function

    Private Function Shown(Of T As {Control, New})() As T
        ' The constructor's New constraint lets any control type be built here. Docking fills the
        ' 1000 by 700 window, the size the screen gets in a tab.
        Dim ctl As New T With {.Dock = DockStyle.Fill}
        host.Size = New Drawing.Size(1000, 700)
        host.Controls.Add(ctl)
        host.Show()
        ' Lets queued messages run, so handlers raised by showing the control finish before the
        ' test reads or fills its fields.
        Application.DoEvents()
        Return ctl
    End Function

    ''' <summary>
    ''' Reads straight from the database file with its own adapter, so the assertions see what was
    ''' stored rather than what a screen holds.
    ''' </summary>
    Private Function Table(strSQL As String) As DataTable
        Dim dt As New DataTable
        Using da As New Mono.Data.Sqlite.SqliteDataAdapter(strSQL, "Data Source=" & strFile)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Shadows replaces the base Dispose for this interface. The host window and its controls are
    ''' released before the base cleanup runs.
    ''' </summary>
    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the wizard with fixed data: password pw1 typed twice, Canada, bank RBC and account
    ''' 555-1. Passing frm refills a wizard that is already open, letting a test try a second time
    ''' on the same instance. FindStringExact gives -1 for an absent entry, which clears the
    ''' selection.
    ''' </summary>
    Private Function Wizard(company As String, user As String, Optional frm As ValmeRex.frmWizardFormUC = Nothing) As ValmeRex.frmWizardFormUC
        If frm Is Nothing Then frm = Shown(Of ValmeRex.frmWizardFormUC)()
        frm.txtCompanyName.Text = company
        frm.txtUserName.Text = user
        frm.txtpassword.Text = "pw1"
        frm.txtconfirmpassword.Text = "pw1"
        frm.ddlCountry.SelectedIndex = frm.ddlCountry.FindStringExact("Canada")
        frm.txtBankCode.Text = "RBC"
        frm.txtBankName.Text = "Royal Bank"
        frm.txtAccNo.Text = "555-1"
        Return frm
    End Function

    <Fact>
    Public Sub WizardCreatesCompanyAdminBankAccountBookAndTemplate()
        Dim strTemplate As String = Path.Combine(Application.StartupPath, "Cheque", "ChqTemplate", "Tpl_RBC.xml")
        ' made is True only when the template folder did not exist before, so the Finally block
        ' removes the folder tree only in that case.
        Dim made As Boolean = Not Directory.Exists(Path.GetDirectoryName(strTemplate))
        Directory.CreateDirectory(Path.GetDirectoryName(strTemplate))
        Try
            Dim frm = Wizard("Maple Ltd", "boss")
            ' A fixed book: the start typed first, then the number of cheques.
            frm.rdoFixed.IsChecked = True
            frm.UCsChqNo.Text = "1001"
            frm.UCNofChq.Text = "50"
            ' Enabling the item first makes the later False assertion show that the wizard itself
            ' turned it off.
            MainForm.NewCompanyWizardToolStripMenuItem.Enabled = True
            Dim texts = MessagesOf(Sub() frm.btnCreate.PerformClick())

            ' Exactly one message is expected, so any extra warning fails the test.
            Assert.Equal({"Wizard completed successfully."}, texts)
            Dim NewID As Integer = CInt(Table("Select CompID from Company where CompanyName='Maple Ltd'").Rows(0)(0))
            Assert.Equal("Canada", Table("Select Country from Company where CompID=" & NewID).Rows(0)(0))
            Dim user = Table("Select CompID, Password, Active from Users where UserName='boss'").Rows(0)
            Assert.Equal(NewID, CInt(user(0)))
            Assert.True(CBool(user(2)))
            Dim rights = Table("Select Add_User, Company, Cheque_SavePrint from User_Rights where UserName='boss'").Rows(0)
            Assert.True(rights.ItemArray.All(Function(v) CBool(v)))
            ' The test expects the bank to be stored with the code 124 for the chosen country,
            ' Canada.
            Assert.Equal("124", Table("Select CountryCode from Bank where BankCode='RBC'").Rows(0)(0).ToString)
            Dim acc = Table("Select AccountID, CompID, CurrencyCode from Account where AccountNumber='555-1'").Rows(0)
            Assert.Equal(NewID, CInt(acc(1)))
            ' The account's currency comes out as CAD even though the test never types a currency.
            Assert.Equal("CAD", acc(2))
            ' The end number is worked out from the start and the count: 1001 + 50 - 1 = 1050.
            Assert.Equal({"Default Book", "1050"}, Table("Select BookName, EndNo from ChequeBook where AccountID=" & acc(0).ToString).Rows(0).ItemArray.Select(Function(v) v.ToString).ToArray)
            ' The template file is named after the bank code typed in the wizard, RBC.
            Assert.True(File.Exists(strTemplate))
            ' Trial: a second company turns the wizard off.
            Assert.False(MainForm.NewCompanyWizardToolStripMenuItem.Enabled)
        Finally
            ' Runs even when an assertion fails, so no template file is left for the next test.
            File.Delete(strTemplate)
            If made Then Directory.Delete(Path.Combine(Application.StartupPath, "Cheque"), True)
        End Try
    End Sub

    <Fact>
    Public Sub WizardStaysOpenForAnotherCompanyInEnterprise()
        ' Sets both edition globals together; the test then expects the wizard menu to stay
        ' enabled.
        SoftwareType = "Enterprise" : producttype = "ENT"
        MainForm.NewCompanyWizardToolStripMenuItem.Enabled = True
        Dim frm = Wizard("Maple Ltd", "boss")
        MessagesOf(Sub() frm.btnCreate.PerformClick())
        ' Two rows means the seeded company plus the new one.
        Assert.Equal(2, Table("Select * from Company").Rows.Count)
        Assert.True(MainForm.NewCompanyWizardToolStripMenuItem.Enabled)
        ' The same names again in the open wizard (the bank now picked from its list) are refused as taken.
        Wizard("Maple Ltd", "boss", frm)
        ' The bank RBC was stored by the first run, so it is now picked from the list.
        frm.ddlBank.SelectedIndex = frm.ddlBank.FindStringExact("RBC")
        Assert.Equal({"Company Name already created. Please type another name."}, MessagesOf(Sub() frm.btnCreate.PerformClick()))
        ' The company name is now free, so the next refusal shows the user name check on its own.
        Wizard("Birch Ltd", "boss", frm)
        frm.ddlBank.SelectedIndex = frm.ddlBank.FindStringExact("RBC")
        Assert.Equal({"User Name already used. Please type another User Name"}, MessagesOf(Sub() frm.btnCreate.PerformClick()))
        ' Neither refused attempt added a company.
        Assert.Equal(2, Table("Select * from Company").Rows.Count)
    End Sub

    <Theory>
    <InlineData("", "boss", "Please enter Company Name...")>
    <InlineData("Demo Company", "boss", "Company Name already created. Please type another name.")>
    <InlineData("Maple Ltd", "admin", "User Name already used. Please type another User Name")>
    Public Sub WizardRefusesEmptyOrTakenNamesAndStoresNothing(company As String, user As String, message As String)
        ' The cases cover an empty company name, the seeded company name and the seeded user name.
        ' Each must show only its own message.
        Dim frm = Wizard(company, user)
        Assert.Equal({message}, MessagesOf(Sub() frm.btnCreate.PerformClick()))
        ' The counts of one company and one user are the seeded rows. Together with the missing
        ' account, they show that a refusal stores nothing at all.
        Assert.Equal(1, Table("Select * from Company").Rows.Count)
        Assert.Equal(1, Table("Select * from Users").Rows.Count)
        Assert.Equal(0, Table("Select * from Account where AccountNumber='555-1'").Rows.Count)
    End Sub

    <Fact>
    Public Sub EditCompanySavesTheDetails()
        ' The screen loads company 1 as soon as it is shown, as the three assertions below check.
        Dim frm = Shown(Of ValmeRex.frmCompany)()
        Assert.Equal("Demo Company", frm.txtCompanyName.Text)
        Assert.Equal("Singapore", frm.ddlCountry.Text)
        Assert.Equal("Default(999,999,999,999,999.00)", frm.ddlAmountFormat.Text)
        frm.txtCompanyName.Text = "Demo Pte"
        frm.txtAddress2.Text = "Level 2"
        frm.txtTaxRef1.Text = "GST-9"
        frm.ddlCountry.SelectedIndex = frm.ddlCountry.FindStringExact("Canada")
        Assert.Equal({"Record is updated successfully in database."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        Dim row = Table("Select CompanyName, Address1, Address2, TaxReference1, Country, AmountFormatID from Company where CompID=1").Rows(0)
        ' Address1 was not touched and keeps its seeded value. AmountFormatID 1 is the default
        ' format shown above.
        Assert.Equal({"Demo Pte", "1 Demo Street", "Level 2", "GST-9", "Canada", "1"}, row.ItemArray.Select(Function(v) v.ToString).ToArray)
        ' Saving also updates the global Company name, not just the database row.
        Assert.Equal("Demo Pte", Company)
    End Sub

    <Fact>
    Public Sub EditCompanyRefusesAnEmptyOrTakenName()
        NewCompany("Other Co")
        Dim frm = Shown(Of ValmeRex.frmCompany)()
        frm.txtCompanyName.Text = ""
        Assert.Equal({"Please enter Company Name..."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        ' The lower-case form of an existing name is refused, so the name check ignores case.
        frm.txtCompanyName.Text = "other co"
        Assert.Equal({"Company Name already created. Please type another name."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        Assert.Equal("Demo Company", Table("Select CompanyName from Company where CompID=1").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub AddUserStoresAMakerForTheTickedCompanies()
        Dim Other As Integer = NewCompany("Other Co")
        Dim frm = Shown(Of ValmeRex.frmAddUser)()
        frm.txtUserName.Text = "clerk"
        frm.txtPassword.Text = "pw"
        frm.txtConfirmPassword.Text = "pw"
        ' Ticking select all marks every company in the list. That gives one Users row per
        ' company, all with the same name.
        frm.chkSelectAll.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        Assert.Equal({"User is saved successfully in database."}, MessagesOf(Sub() frm.btnAdd.PerformClick()))
        Dim rows = Table("Select CompID, Password, UserType, AllowSignature, Active from Users where UserName='clerk' order by CompID").Rows
        Assert.Equal({1, Other}, rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
        ' The saved user is a Maker and is active. AllowSignature is stored as the text FALSE,
        ' unlike the Active flag.
        Assert.Equal({"pw", "Maker", "FALSE", "True"}, rows(0).ItemArray.Skip(1).Select(Function(v) v.ToString).ToArray)
        ' After a save the form is cleared for the next user.
        Assert.Equal("", frm.txtUserName.Text)
    End Sub

    <Theory>
    <InlineData("ADMIN", "pw", "pw", "User name is already in used. Please use different user name.")>
    <InlineData("", "pw", "pw", "Please enter user name.")>
    <InlineData("clerk", "pw", "px", "Password and confirm password not same.Please enter again.")>
    Public Sub AddUserRefusesATakenNameOrBadInput(user As String, password As String, confirm As String, message As String)
        Dim frm = Shown(Of ValmeRex.frmAddUser)()
        frm.txtUserName.Text = user
        frm.txtPassword.Text = password
        frm.txtConfirmPassword.Text = confirm
        Assert.Equal({message}, MessagesOf(Sub() frm.btnAdd.PerformClick()))
        ' Only the seeded user remains after each refusal.
        Assert.Equal(1, Table("Select * from Users").Rows.Count)
    End Sub

    <Fact>
    Public Sub AddUserLetsOnlyTheFirstCompanyChooseCompanies()
        Dim Other As Integer = NewCompany("Other Co")
        ' The signed-in company becomes the second one, not company 1.
        CompID = Other
        Dim frm = Shown(Of ValmeRex.frmAddUser)()
        Assert.False(frm.tvCompany.Enabled)
        ' From any company but the first, the list is locked and only the current company is
        ' ticked.
        Assert.Equal({"Other Co"}, frm.tvCompany.Nodes.Cast(Of TreeNode).Where(Function(n) n.Checked).Select(Function(n) n.Text).ToArray)
    End Sub

    ''' <summary>
    ''' Shows the Edit User screen and picks a user by name. The assertion makes sure that loading
    ''' the user raises no message.
    ''' </summary>
    Private Function EditUser(name As String) As ValmeRex.frmUser
        Dim frm = Shown(Of ValmeRex.frmUser)()
        Assert.Empty(MessagesOf(Sub() frm.ddlUser.SelectedIndex = frm.ddlUser.FindStringExact(name)))
        Return frm
    End Function

    ''' <summary>
    ''' Makes a Maker user in company 1 through the program's own business classes. Exactly two
    ''' rights are set, Add_Payee and Edit_User, which the edit tests count on.
    ''' </summary>
    Private Sub NewUser(name As String)
        Dim oBLUser As New BL.clsUser
        oBLUser.DBInsert(New Modal.clsUser With {.UserName = name, .Password = "pw", .CompID = 1, .Active = True, .UserType = "Maker", .AllowSignature = "FALSE"})
        Dim oBLRights As New BL.clsUserRights
        oBLRights.DBInsert(New Modal.clsUser With {.UserName = name, .AddPayee = True, .EditUser = True})
    End Sub

    <Fact>
    Public Sub EditUserSavesStatusTypeSignatureAndRights()
        NewUser("clerk")
        Dim frm = EditUser("clerk")
        Assert.Equal("clerk", frm.txtUserName.Text)
        ' Re-reads the tree on every call and sorts the names, so the order of the tree nodes does
        ' not matter.
        Dim checkedRights = Function() frm.tvUserRight.Nodes.Cast(Of TreeNode).Where(Function(n) n.Checked).Select(Function(n) n.Text).OrderBy(Function(s) s).ToArray
        Assert.Equal({"Add_Payee", "Edit_User"}, checkedRights())
        Assert.True(frm.rdoMaker.IsChecked)

        frm.rdoInactive.IsChecked = True
        frm.rdoChecker.IsChecked = True
        frm.chkDigistalSignature.Checked = True
        frm.txtPassword.Text = "new" : frm.txtConfirmPwd.Text = "new"
        For Each n As TreeNode In frm.tvUserRight.Nodes
            ' Leaves exactly two rights ticked: Company, and Add_Payee kept from before. Edit_User
            ' is unticked.
            n.Checked = (n.Text = "Company" Or n.Text = "Add_Payee")
        Next
        Assert.Equal({"Record is updated successfully in database."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))

        Dim user = Table("Select Password, Active, UserType, AllowSignature from Users where UserName='clerk'").Rows
        ' Editing updates the user in place rather than adding a row.
        Assert.Equal(1, user.Count)
        ' Active comes back as False, while AllowSignature is stored as the text TRUE.
        Assert.Equal({"new", "False", "Checker", "TRUE"}, user(0).ItemArray.Select(Function(v) v.ToString).ToArray)
        Dim rights = Table("Select Add_Payee, Company, Edit_User from User_Rights where UserName='clerk'").Rows
        ' The unticked Edit_User is saved as False, not just left out.
        Assert.Equal({True, True, False}, rights(0).ItemArray.Select(Function(v) CBool(v)).ToArray)
    End Sub

    <Fact>
    Public Sub EditUserRenamedKeepsItsRights()
        NewUser("clerk")
        Dim frm = EditUser("clerk")
        ' Only the name changes; the rights row must follow the user to the new name.
        frm.txtUserName.Text = "teller"
        Assert.Equal({"Record is updated successfully in database."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        Dim rights = Table("Select Add_Payee, Edit_User from User_Rights where UserName='teller'").Rows
        Assert.Equal({True, True}, rights(0).ItemArray.Select(Function(v) CBool(v)).ToArray)
    End Sub

    <Fact>
    Public Sub EditUserWantsARightForAnActiveUser()
        NewUser("clerk")
        Dim frm = EditUser("clerk")
        ' Switching select all on and then off leaves every right unticked.
        frm.chkUserRights.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        frm.chkUserRights.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off
        Assert.Equal({"Please select at least one User Right."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        ' Counts Boolean columns that are true. It is still the two rights from NewUser, so the
        ' refused save changed nothing.
        Assert.Equal(2, Table("Select * from User_Rights where UserName='clerk'").Rows(0).ItemArray.Count(Function(v) TypeOf v Is Boolean AndAlso CBool(v)))
    End Sub

    <Fact>
    Public Sub EditUserChangesOnlyThePasswordOfAdmin()
        Dim frm = EditUser("admin")
        ' For admin the rights group is disabled; only the password can change.
        Assert.False(frm.gUserRight.Enabled)
        ' A new password with an empty confirmation is refused before anything is saved.
        frm.txtPassword.Text = "secret" : frm.txtConfirmPwd.Text = ""
        Assert.Equal({"Please enter confirm password."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        frm.txtConfirmPwd.Text = "secret"
        Assert.Equal({"Record is updated successfully in database."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        Assert.Equal("secret", Table("Select Password from Users where UserName='admin'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub EditUserAddUserButtonOpensTheAddUserTab()
        Dim main = MainForm()
        Dim frm = Shown(Of ValmeRex.frmUser)()
        frm.btnAddUser.PerformClick()
        ' Single fails if there is no Add User tab, or more than one.
        Dim page = main.radMainForm.Pages.Cast(Of Telerik.WinControls.UI.RadPageViewPage).Single(Function(p) p.Text = "Add User")
        Assert.IsType(Of ValmeRex.frmAddUser)(page.Controls(0))
        ' The main form is the shared default instance, so the tab is removed to keep it from
        ' showing up in later tests.
        main.radMainForm.Pages.Remove(page)
    End Sub

    <Fact>
    Public Sub EditUserListsTheRightsOfTheEdition()
        SoftwareType = "Lite"
        Dim frm = Shown(Of ValmeRex.frmUser)()
        ' In the Lite edition the screen lists 25 rights and hides the user type group.
        Assert.Equal(25, frm.tvUserRight.Nodes.Count)
        Assert.False(frm.gUserType.Visible)
    End Sub

    <Fact>
    Public Sub VoucherReceiptMenuFollowsTheUsersOwnRight()
        Dim setting As New ValmeRex.SoftwareSetting
        For Each edition In {"Lite", "Enterprise"}
            SoftwareType = edition
            ' For both editions, admin's rights as seeded leave the voucher receipt item enabled.
            setting.Lite_Rights("admin", 1)
            Assert.True(MainForm.VoucherReceiptToolStripMenuItem.Enabled)
        Next
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strFile)
            c.Open()
            ' A statement that calls a method on a New expression needs Call in Visual Basic.
            Call New Mono.Data.Sqlite.SqliteCommand("Update User_Rights set Config_Voucher_Receipt=0 where UserName='admin'", c).ExecuteNonQuery()
        End Using
        ' Rights are read again after admin's own Config_Voucher_Receipt is cleared, so the item
        ' now follows that single right.
        setting.Lite_Rights("admin", 1)
        Assert.False(MainForm.VoucherReceiptToolStripMenuItem.Enabled)
        ' Enable_All runs last because this test changed a menu on the shared main form.
        setting.Enable_All()
    End Sub
End Class
