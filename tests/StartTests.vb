Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' The start path: the splash screen's licence check, the login dialog and the main window's Load.
<Collection("Database")>
Public Class StartTests
    Inherits DatabaseTest

    ' SubMain is a Friend module and the forms' controls are Friend fields: the tests reach them by name.
    Private Shared ReadOnly SubMain As Type = GetType(ValmeRex.FrmLogin).Assembly.GetType("GUI.SubMain")

    Private Shared Function Global_(name As String) As Object
        Return SubMain.GetField(name).GetValue(Nothing)
    End Function

    Private Shared Sub SetGlobal(name As String, value As Object)
        SubMain.GetField(name).SetValue(Nothing, value)
    End Sub

    Private Shared Function Ctl(Of T As Control)(frm As Form, name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Runs action on this thread, closing each message box it shows; returns their texts.</summary>
    Private Shared Function MessagesOf(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return texts
    End Function

    Private Shared Function Login(company As Integer, user As String, password As String) As ValmeRex.FrmLogin
        Dim frm As New ValmeRex.FrmLogin()
        frm.Show()
        Dim cbo = Ctl(Of ComboBox)(frm, "ddlCompany")
        cbo.SelectedIndex = cbo.Items.Cast(Of DataRowView)().ToList().FindIndex(Function(r) CInt(r("CompID")) = company)
        Ctl(Of TextBox)(frm, "txtUserName").Text = user
        Ctl(Of TextBox)(frm, "txtPassword").Text = password
        Ctl(Of Button)(frm, "btnLogin").PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub StartPathOnTheShippedDatabaseEndsInTrial()
        LicenceTests.StartLicenceServer()
        ' show_alert reads the message texts from the program folder, which under the test runner
        ' is the runner's folder.
        Dim strMessages As String = Path.Combine(Application.StartupPath, "GridLayout", "xmldata.xml")
        Dim copied As Boolean = Not File.Exists(strMessages)
        Dim madeDir As Boolean = Not Directory.Exists(Path.GetDirectoryName(strMessages))
        If copied Then
            Directory.CreateDirectory(Path.GetDirectoryName(strMessages))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GridLayout", "xmldata.xml"), strMessages)
        End If
        Try
            SetGlobal("SoftwareType", "Ultimate") : SetGlobal("producttype", "ULTI") : SetGlobal("TrialEnd", "30") : SetGlobal("isRegistered", True)
            Dim settings = CType(GetType(ValmeRex.SplashScreen2).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
            settings("strconn") = strFile
            Dim splash As New ValmeRex.SplashScreen2()
            Dim doWork As MethodInfo = GetType(ValmeRex.SplashScreen2).GetMethod("BackgroundWorker1_DoWork", BindingFlags.Instance Or BindingFlags.NonPublic)
            MessagesOf(Sub() doWork.Invoke(splash, New Object() {Nothing, Nothing}))

            Assert.Equal("Trial", Global_("SoftwareType"))
            Assert.Equal("Trial", Global_("producttype"))
            Assert.Equal("00", Global_("TrialEnd"))
            Assert.False(CBool(Global_("isRegistered")))
            Assert.False(File.Exists(Path.Combine(Application.StartupPath, "License.txt")))
            Assert.Equal("ValmeRex 8.0", Global_("appName"))
            Assert.Equal(strFile, Global_("conn_String"))
            Assert.Equal("Demo Company", Ctl(Of Label)(splash, "Label1").Text)
            ' Trial has the rights of the Enterprise edition.
            Assert.True(CBool(Global_("AddUser")))
            Assert.True(CBool(Global_("DepositPrintRange")))
            splash.Dispose()
        Finally
            If copied Then File.Delete(strMessages)
            If madeDir Then Directory.Delete(Path.GetDirectoryName(strMessages))
        End Try
    End Sub

    <Fact>
    Public Sub LoginAcceptsTheFirstUserAndSetsTheSession()
        Dim frm As ValmeRex.FrmLogin = Nothing
        Assert.Empty(MessagesOf(Sub() frm = Login(1, "admin", "admin")))
        Assert.True(frm.authenticated)
        Assert.Equal("en-US", frm.Login_lang)
        Assert.Equal(1, Global_("CompID"))
        Assert.Equal("Demo Company", Global_("Company"))
        Assert.Equal("admin", Global_("LoginName"))
        Assert.Equal("Singapore", Global_("Comp_Country"))
        Assert.Equal("TRUE", Global_("allowSignature"))
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub LoginRefusesAWrongPasswordAndAnEmptyUserName()
        Dim frm As ValmeRex.FrmLogin = Nothing
        Assert.Equal({"Invalid user name or password."}, MessagesOf(Sub() frm = Login(1, "admin", "Admin")))
        Assert.False(frm.authenticated)
        Assert.Equal("", Ctl(Of TextBox)(frm, "txtPassword").Text)
        frm.Dispose()
        Assert.Equal({"Please enter user name."}, MessagesOf(Sub() frm = Login(1, "  ", "admin")))
        Assert.False(frm.authenticated)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub LoginRemembersTheUserWhenAsked()
        Dim frm As New ValmeRex.FrmLogin()
        frm.Show()
        Ctl(Of TextBox)(frm, "txtUserName").Text = "admin"
        Ctl(Of TextBox)(frm, "txtPassword").Text = "admin"
        Ctl(Of CheckBox)(frm, "chkRemember").Checked = True
        Assert.Empty(MessagesOf(Sub() Ctl(Of Button)(frm, "btnLogin").PerformClick()))
        frm.Dispose()
        Dim again As New ValmeRex.FrmLogin()
        again.Show()
        Assert.Equal("admin", Ctl(Of TextBox)(again, "txtUserName").Text)
        Assert.True(Ctl(Of CheckBox)(again, "chkRemember").Checked)
        again.Dispose()
    End Sub

    <Fact>
    Public Sub MainWindowLoadFillsTheAccountTreeWithTheCompanysAccounts()
        Dim other As Integer = NewCompany("Acme")
        NewAccount(other, "999")
        SetGlobal("CompID", 1) : SetGlobal("LoginName", "admin") : SetGlobal("App_Language", "en-US")
        Dim frm As New ValmeRex.FrmMainForm()
        frm.language = "en-US"
        frm.Show()
        Dim nodes = Ctl(Of Telerik.WinControls.UI.RadTreeView)(frm, "tvBankAccount").Nodes
        Assert.Equal({"Singapore", "Add New Bank Account"}, nodes.Select(Function(n) n.Text).ToArray())
        Dim account = nodes(0).Nodes.Single()
        Assert.Equal("DBS(Demo)-001-000001-1", account.Text)
        Assert.Equal("DBS(Demo)-001-000001-1", account.Name)
        Assert.Equal("1", account.Value)
        Assert.Equal("User - admin", CType(frm.Controls.Find("StatusStrip1", True)(0), StatusStrip).Items("tslblUser").Text)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub ChangedConnectionOpensTheChosenFileAtTheNextStart()
        LicenceTests.StartLicenceServer()
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strFile)
            c.Open()
            Call New Mono.Data.Sqlite.SqliteCommand("Update Company set CompanyName='Chosen Co' where CompID=1", c).ExecuteNonQuery()
        End Using
        Dim settings = CType(GetType(ValmeRex.SplashScreen2).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        ' The connection string Change DB Connection saves for the next start.
        settings("strconn") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strFile & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        Dim splash As New ValmeRex.SplashScreen2()
        Dim doWork As MethodInfo = GetType(ValmeRex.SplashScreen2).GetMethod("BackgroundWorker1_DoWork", BindingFlags.Instance Or BindingFlags.NonPublic)
        MessagesOf(Sub() doWork.Invoke(splash, New Object() {Nothing, Nothing}))
        Assert.Equal("Chosen Co", Ctl(Of Label)(splash, "Label1").Text)
        splash.Dispose()
    End Sub

    <Fact>
    Public Sub ATabClosedFromTheStripIsOpenedAnewWithFreshData()
        SetGlobal("CompID", 1) : SetGlobal("LoginName", "admin") : SetGlobal("App_Language", "en-US")
        Dim frm As New ValmeRex.FrmMainForm()
        frm.language = "en-US"
        frm.Show()
        MessagesOf(Sub() frm.ManageACCategoriesToolStripMenuItem.PerformClick())
        Dim first = frm.radMainForm.SelectedPage.Controls(0)
        Call New BL.clsACCategory().DBInsert(New Modal.clsAcct_Category With {.CatName = "Office", .Description = ""})
        ' The user clicks the close button at the right end of the screen's tab.
        Dim tab = frm.radMainForm.GetTabRect(0)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.radMainForm, {New MouseEventArgs(MouseButtons.Left, 1, tab.Right - 10, tab.Top + tab.Height \ 2, 0)})
        Assert.Empty(frm.radMainForm.Pages)
        MessagesOf(Sub() frm.ManageACCategoriesToolStripMenuItem.PerformClick())
        Dim again = CType(frm.radMainForm.SelectedPage.Controls(0), GUI.frmACCategory)
        Assert.NotSame(first, again)
        Assert.Equal({"Office"}, again.gvACCategory.Rows.Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
        frm.Dispose()
    End Sub
End Class
