Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' The payee and customer screens the main window docks into its tabs: add, edit and import.
<Collection("Database")>
Public Class PayeeFormTests
    Inherits DatabaseTest
    Implements IDisposable

    ''' <summary>
    ''' Reads stored payees and customers back, so each test checks what a screen actually wrote to
    ''' the database.
    ''' </summary>
    Private ReadOnly oBL As New BL.clsCustomer_Payee
    ''' <summary>
    ''' All screens in a test are docked into this one hidden window, and disposing it also disposes
    ''' every screen docked into it.
    ''' </summary>
    Private ReadOnly frmHost As New Form

    Public Sub New()
        ' The screens read these shared session values. Rows saved unshared carry CompID 1, and
        ' the login name "admin" is the user whose rights row the customer test replaces.
        GUI.SubMain.CompID = 1 : GUI.SubMain.LoginName = "admin" : GUI.SubMain.appName = "ValmeRex 8.0" : GUI.SubMain.App_Language = "en-US"
    End Sub

    ''' <summary>Docks the screen into a shown window (as a tab page holds it), so that its Load runs.</summary>
    Private Function Host(Of T As UserControl)(uc As T) As T
        ' Each call adds another control to the same host, so a test that hosts two screens has
        ' both docked at once.
        uc.Dock = DockStyle.Fill
        frmHost.Controls.Add(uc)
        frmHost.Show()
        Return uc
    End Function

    ''' <summary>Runs action, answering each message box Yes (or closing it) and pressing OK on the column
    ''' mapping dialog; returns the message texts.</summary>
    Private Shared Function MessagesOf(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        ' A WinForms timer ticks on the UI thread, and it keeps firing while the action waits in a
        ' modal dialog's message loop. That is how it can read and answer each dialog the action
        ' opens, checking every 100 ms.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied to a list first, because clicking or
                               ' closing one changes Application.OpenForms during the loop.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' Message boxes are matched only by type name, and their text
                                   ' is read from a non-public field through reflection.
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       ' Ampersands are stripped because a button's Text can carry
                                       ' a mnemonic marker. A box with no Yes button, such as a
                                       ' plain notice, is just closed, so confirmations are always
                                       ' answered Yes.
                                       Dim yes = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                                       If yes IsNot Nothing Then yes.PerformClick() Else f.Close()
                                   ElseIf TypeOf f Is ValmeRex.FrmMapColumns AndAlso f.Visible Then
                                       CType(f, ValmeRex.FrmMapColumns).btnOK.PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' Disposing in Finally stops the timer even when the action throws, so it cannot
            ' answer dialogs from a later step.
            t.Dispose()
        End Try
        ' The texts come in the order the boxes were seen, and the list is empty when the action
        ' showed no dialog.
        Return texts
    End Function

    Private Function Rows(strType As String) As DataRow()
        ' Any type other than "Customer" reads payees.
        Return If(strType = "Customer", oBL.Cust_SelectAll, oBL.Payee_SelectAll).Rows.Cast(Of DataRow).ToArray()
    End Function

    Private Sub DisposeScreens() Implements IDisposable.Dispose
        ' The host goes first, taking its docked screens with it, and then the base test class
        ' runs its own cleanup.
        frmHost.Dispose()
        MyBase.Dispose()
    End Sub

    <Fact>
    Public Sub AddPayeeSavesThePayeeOnceAndRefusesItsNameAgain()
        Dim frm = Host(New ValmeRex.frmAddPayee)
        frm.txtName.Text = "Alpha Ltd"
        frm.txtAdd1.Text = "1 Main St"
        frm.UCEmail.TextBox.Text = "info@alpha.com"
        ' With name, address and email filled, one success box appears. One payee row is written
        ' with CompID 1 from the session, and the name box is cleared for the next entry.
        Dim texts = MessagesOf(Sub() frm.btnAdd.PerformClick())
        Assert.Equal({"Payee information has been saved successfully."}, texts)
        Dim row As DataRow = Rows("Payee").Single()
        Assert.Equal("Alpha Ltd", row("Name"))
        Assert.Equal("1 Main St", row("Address1"))
        Assert.Equal("info@alpha.com", row("Email"))
        Assert.Equal(1, CInt(row("CompID")))
        Assert.Equal("", frm.txtName.Text)

        ' The same name again under the same company is refused, and no second row is written.
        frm.txtName.Text = "Alpha Ltd"
        Assert.Equal({"Payee Name already exist.Please enter different name."}, MessagesOf(Sub() frm.btnAdd.PerformClick()))
        Assert.Single(Rows("Payee"))
    End Sub

    <Fact>
    Public Sub AddPayeeStoresNoCountryUntilOneIsPickedAndThenTheFirstOne()
        Dim frm = Host(New ValmeRex.frmAddPayee)
        ' Before any pick, the country box shows a prompt text with no selected index, and a save
        ' then stores an empty country. After index 0 is chosen, the stored country is that item's
        ' display text.
        Assert.Equal("SELECT .....", frm.ddlCountry.Text)
        Assert.Equal(-1, frm.ddlCountry.SelectedIndex)
        frm.txtName.Text = "Alpha Ltd"
        MessagesOf(Sub() frm.btnAdd.PerformClick())
        Assert.Equal("", Rows("Payee").Single()("Country"))
        Dim first = frm.ddlCountry.GetItemText(frm.ddlCountry.Items(0))
        frm.ddlCountry.SelectedIndex = 0
        Assert.Equal(first, frm.ddlCountry.Text)
        frm.txtName.Text = "Beta Ltd"
        MessagesOf(Sub() frm.btnAdd.PerformClick())
        Assert.Equal(first, Rows("Payee").Single(Function(r) r("Name").ToString = "Beta Ltd")("Country"))
    End Sub

    <Fact>
    Public Sub AddPayeeRefusesAnEmptyNameAndABadEmailAndSharesWithCompany0()
        Dim frm = Host(New ValmeRex.frmAddPayee)
        ' An empty name is refused first. An incomplete address like a@b is then refused and the
        ' email box is cleared, so no row is stored.
        Assert.Equal({"Please enter Payee name."}, MessagesOf(Sub() frm.btnAdd.PerformClick()))
        frm.txtName.Text = "Beta"
        frm.UCEmail.TextBox.Text = "a@b"
        Assert.Equal({"Invalid eMail.."}, MessagesOf(Sub() frm.btnAdd.PerformClick()))
        Assert.Equal("", frm.UCEmail.TextBox.Text)
        Assert.Empty(Rows("Payee"))
        ' Ticking share stores the payee under CompID 0 instead of the session's company 1. The
        ' email box was cleared, so it no longer blocks the save.
        frm.chkShare.Checked = True
        MessagesOf(Sub() frm.btnAdd.PerformClick())
        Assert.Equal(0, CInt(Rows("Payee").Single()("CompID")))
    End Sub

    <Fact>
    Public Sub AddCustomerSavesACustomerAndRefusesABadEmail()
        Dim frm = Host(New ValmeRex.frmAddCustomer)
        frm.txtCustName.Text = "Cust One"
        frm.UCEmail.TextBox.Text = "bad@"
        ' The customer screen's message differs in case from the payee screen's ("email" against
        ' "eMail"), and the texts are matched exactly.
        Assert.Equal({"Invalid email.."}, MessagesOf(Sub() frm.btnAdd.PerformClick()))
        frm.UCEmail.TextBox.Text = "sales@one.com"
        Assert.Equal({"Customer information has been saved successfully."}, MessagesOf(Sub() frm.btnAdd.PerformClick()))
        Assert.Equal("sales@one.com", Rows("Customer").Single()("Email"))
        ' The customer is saved with Type "Customer", so the payee list stays empty.
        Assert.Empty(Rows("Payee"))
        frm.txtCustName.Text = "Cust One"
        Assert.Equal({"Customer Name already exist.Please enter different name."}, MessagesOf(Sub() frm.btnAdd.PerformClick()))
    End Sub

    <Fact>
    Public Sub EditPayeeChangesAndDeletesPayeesOnly()
        NewPayee(1, "Alpha", "Payee")
        NewPayee(0, "Shared", "Payee")
        NewPayee(1, "Cust", "Customer")
        ' The main window opens frmEditCust under the caption "Edit Payee".
        Dim frm = Host(New ValmeRex.frmEditCust)
        ' The list holds the company's payee and the CompID 0 shared payee, but not the customer
        ' of the same company.
        Assert.Equal({"Alpha", "Shared"}, frm.ddlName.Items.Cast(Of DataRowView).Select(Function(r) r("Name").ToString).ToArray())
        Assert.True(frm.btnDelete.Enabled)
        frm.ddlName.SelectedIndex = 0
        Assert.Equal("Alpha", frm.txtName.Text)
        ' An emptied name is refused on update just as on add.
        frm.txtName.Text = ""
        Assert.Equal({"Please enter Payee name."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        frm.txtName.Text = "Alpha Ltd"
        frm.UCPhone.TextBox.Text = "5551234"
        Assert.Equal({"Payee information has been updated successfully."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        ' The update renames the row and writes the phone text into PhoneNumber.
        Assert.Equal("5551234", Rows("Payee").Single(Function(r) r("Name").ToString = "Alpha Ltd")("PhoneNumber"))

        frm.ddlName.SelectedIndex = 1
        Assert.True(frm.chkShare.Checked)
        ' Deleting first asks for confirmation (answered Yes by MessagesOf) and then reports the
        ' deletion. Only the selected payee goes, and the customer row remains.
        Assert.Equal({"Delete payee Shared?", "Payee has been deleted."}, MessagesOf(Sub() frm.btnDelete.PerformClick()))
        Assert.Equal({"Alpha Ltd"}, Rows("Payee").Select(Function(r) r("Name").ToString).ToArray())
        Assert.Single(Rows("Customer"))
    End Sub

    <Fact>
    Public Sub EditCustomerRefusesADuplicateAndNeedsTheDeleteCustomerRight()
        NewPayee(1, "Cust A", "Customer")
        NewPayee(1, "Cust B", "Customer")
        NewPayee(1, "Payee A", "Payee")
        ' A user who may delete payees but not customers.
        Dim oBLUserRights As New BL.clsUserRights
        ' The admin's rights row is replaced with one that grants only Delete_Payee, so the
        ' customer editor disables Delete.
        oBLUserRights.DBDelete("admin")
        oBLUserRights.DBInsert(New Modal.clsUser With {.UserName = "admin", .Delete_Payee = True})
        ' The main window opens frmEditPayee under the caption "Edit Customer".
        Dim frm = Host(New ValmeRex.frmEditPayee)
        ' frmEditPayee lists customers only: two of the three rows.
        Assert.Equal("Select Customer", frm.lblSelect.Text)
        Assert.Equal(2, frm.ddlName.Items.Count)
        Assert.False(frm.btnDelete.Enabled)
        frm.ddlName.SelectedIndex = 0
        ' Renaming to another customer's name is refused.
        frm.txtName.Text = "Cust B"
        Assert.Equal({"Customer Name already exist.Please enter different name."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        ' A name that only a payee uses is accepted for a customer, so the duplicate check looks
        ' only at rows of the same type.
        frm.txtName.Text = "Payee A"
        MessagesOf(Sub() frm.btnUpdate.PerformClick())
        Assert.Equal({"Cust B", "Payee A"}, Rows("Customer").Select(Function(r) r("Name").ToString).OrderBy(Function(s) s).ToArray())
    End Sub

    ' A shared payee renamed to a name the company already lists is refused; to a new name it stays shared.
    <Fact>
    Public Sub EditPayeeRefusesASharedPayeesRenameToTheCompanysName()
        NewPayee(0, "Orla Pennick", "Payee")
        NewPayee(1, "Kit O'Brannan", "Payee")
        Dim frm = Host(New ValmeRex.frmEditCust)
        frm.ddlName.SelectedIndex = 0
        Assert.True(frm.chkShare.Checked)
        ' The shared payee (CompID 0) is refused a name already used by a payee of session company
        ' 1, even though their CompIDs differ.
        frm.txtName.Text = "Kit O'Brannan"
        Assert.Equal({"Payee Name already exist.Please enter different name."}, MessagesOf(Sub() frm.btnUpdate.PerformClick()))
        frm.txtName.Text = "Orla Pennick-Hale"
        MessagesOf(Sub() frm.btnUpdate.PerformClick())
        ' Each key is the CompID followed by the name, so this also shows that the renamed payee
        ' kept CompID 0.
        Assert.Equal({"0 Orla Pennick-Hale", "1 Kit O'Brannan"}, Rows("Payee").Select(Function(r) r("CompID").ToString & " " & r("Name").ToString).OrderBy(Function(s) s).ToArray())
    End Sub

    ''' <summary>
    ''' Writes a temporary Excel sheet through the program's own export, with Name and Email
    ''' columns. A blank name gets a blank email, and any other name gets its lower-cased form with
    ''' a fixed domain.
    ''' </summary>
    Private Shared Function Sheet(ParamArray names() As String) As String
        Dim dt As New DataTable
        dt.Columns.Add("Name") : dt.Columns.Add("Email")
        For Each strName In names
            dt.Rows.Add(strName, If(strName = "", "", strName.ToLower & "@mail.com"))
        Next
        ' The GUID keeps file names unique across tests, and the caller deletes the file.
        Dim strPath As String = Path.Combine(Path.GetTempPath(), "payees_" & Guid.NewGuid().ToString("N") & ".xls")
        Call New ValmeRex.Export().ExportToExcel(dt, strPath)
        Return strPath
    End Function

    <Fact>
    Public Sub ImportPayeeAddsTheSheetsNewNames()
        NewPayee(1, "Known", "Payee")
        ' There are four rows: two new names, one blank name and one name already stored, which
        ' gives 2 imported and 2 skipped.
        Dim strPath As String = Sheet("Gamma", "", "Known", "Delta")
        GUI.SubMain.iconPath = "cp.ico"
        Dim strIcon As String = Path.Combine(Application.StartupPath, "cp.ico")
        ' The import screen loads its icon by the iconPath name from the program folder, which
        ' under the runner is not the test output folder. The icon is copied there only when
        ' absent, and removed afterwards only if this test copied it.
        Dim copied As Boolean = Not File.Exists(strIcon)
        If copied Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cp.ico"), strIcon)
        Try
            Dim frm = Host(New ValmeRex.frmImportPayee)
            Assert.Equal({"Please select the Excel file to import."}, MessagesOf(Sub() frm.btnImport.PerformClick()))
            frm.txtFile.Text = strPath
            ' Import with no file chosen is refused before anything is read. Once the file is set,
            ' the summary counts each added and each skipped row.
            Assert.Equal({"2 payee(s) imported, 2 row(s) skipped (no name, or the name already exists)."}, MessagesOf(Sub() frm.btnImport.PerformClick()))
            Assert.Equal({"Delta", "Gamma", "Known"}, Rows("Payee").Select(Function(r) r("Name").ToString).OrderBy(Function(s) s).ToArray())
            Assert.Equal("gamma@mail.com", Rows("Payee").Single(Function(r) r("Name").ToString = "Gamma")("Email"))

            ' frmImportCust is the same screen for customers.
            Dim frmC = Host(New ValmeRex.frmImportCust)
            frmC.txtFile.Text = strPath
            ' Importing the same sheet as customers adds Gamma, Known and Delta. A name stored as
            ' a payee does not block a customer, and the payee count stays at three.
            MessagesOf(Sub() frmC.btnImport.PerformClick())
            Assert.Equal(3, Rows("Customer").Length)
            Assert.Equal(3, Rows("Payee").Length)
        Finally
            ' Cleanup runs even when an assertion fails, so no temporary sheet or copied icon is
            ' left behind.
            File.Delete(strPath)
            If copied Then File.Delete(strIcon)
        End Try
    End Sub

    <Fact>
    Public Sub AddCustomerRefusesANameWithAQuoteTwice()
        Dim frm = Host(New ValmeRex.frmAddCustomer)
        ' A name with an apostrophe is saved as typed, is later found as a duplicate, and is
        ' stored exactly once.
        frm.txtCustName.Text = "Kit O'Dare"
        Assert.Equal({"Customer information has been saved successfully."}, MessagesOf(Sub() frm.btnAdd.PerformClick()))
        frm.txtCustName.Text = "Kit O'Dare"
        Assert.Equal({"Customer Name already exist.Please enter different name."}, MessagesOf(Sub() frm.btnAdd.PerformClick()))
        Assert.Equal({"Kit O'Dare"}, Rows("Customer").Select(Function(r) CStr(r("Name"))).ToArray())
    End Sub
End Class
