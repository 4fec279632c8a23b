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

    ''' <summary>
    ''' Reads a public Shared field of SubMain by name; a misspelt or non-public name makes GetField
    ''' return Nothing, and the call then fails with a NullReferenceException.
    ''' </summary>
    Private Shared Function Global_(name As String) As Object
        Return SubMain.GetField(name).GetValue(Nothing)
    End Function

    ''' <summary>
    ''' Writes a Shared field of SubMain by name; the value must fit the field's type or SetValue
    ''' throws, so CompID takes an Integer and the text globals take Strings.
    ''' </summary>
    Private Shared Sub SetGlobal(name As String, value As Object)
        SubMain.GetField(name).SetValue(Nothing, value)
    End Sub

    Private Shared ReadOnly SettingsType As Type = GetType(ValmeRex.SplashScreen2).Assembly.GetType("My.MySettings")
    ''' <summary>
    ''' Default is one instance for the whole process, so a value set here, such as strconn, lasts
    ''' into later tests in the same runner until a test sets it again.
    ''' </summary>
    Private Shared ReadOnly Settings As Configuration.ApplicationSettingsBase = CType(SettingsType.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)

    ''' <summary>The settings as the next start of the program reads them from the saved file.</summary>
    Private Shared Function NextStartSettings() As Configuration.ApplicationSettingsBase
        ' A new instance is separate from Default, so values set on Settings in this process do
        ' not show here unless they were saved.
        Return CType(Activator.CreateInstance(SettingsType), Configuration.ApplicationSettingsBase)
    End Function

    ''' <summary>Deletes the saved user settings of the tests' domain, where Mono keeps them:
    ''' (local or roaming app data)/(company)/Tests_(evidence)_(hash)/user.config.</summary>
    Private Shared Sub ForgetSavedSettings()
        ' Both the local and the roaming app data folders are searched, and every company folder
        ' under each is checked.
        For Each folder In {Environment.SpecialFolder.LocalApplicationData, Environment.SpecialFolder.ApplicationData}
            For Each company As String In Directory.GetDirectories(Environment.GetFolderPath(folder))
                ' Only folders named after the test assembly followed by an underscore match, so
                ' other programs' settings in the same company folders stay.
                For Each dir As String In Directory.GetDirectories(company, GetType(StartTests).Assembly.GetName().Name & "_*")
                    Directory.Delete(dir, True)
                Next
            Next
        Next
    End Sub

    Private Shared Sub DoWork(splash As ValmeRex.SplashScreen2)
        ' Calls the splash's private worker handler directly, with no sender and no event args, so
        ' the start work runs on this thread and returns before the asserts.
        GetType(ValmeRex.SplashScreen2).GetMethod("BackgroundWorker1_DoWork", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(splash, New Object() {Nothing, Nothing})
    End Sub

    Private Shared Function Ctl(Of T As Control)(frm As Form, name As String) As T
        ' Searches the whole control tree and takes the first match; no match throws
        ' IndexOutOfRangeException, and a match of another type throws InvalidCastException.
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Runs action on this thread, answering Yes (or answer) to each message box it shows (or
    ''' closing it); returns their texts, and the name of the connection form where it shows. That form is
    ''' closed, or changed to the chosen file where one is given.</summary>
    Private Shared Function MessagesOf(action As Action, Optional chosen As String = Nothing, Optional answer As String = "Yes") As List(Of String)
        Dim texts As New List(Of String)
        ' A Windows Forms timer ticks on this thread only while a message loop runs, so it acts
        ' while the action sits in a modal message box or dialog.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' OpenForms is copied first because clicking or closing a box
                               ' changes the collection during the loop.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       ' Mnemonic ampersands are removed so that "&Yes" matches
                                       ' "Yes"; a box with no such button is just closed.
                                       Dim answerButton = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer)
                                       If answerButton IsNot Nothing Then answerButton.PerformClick() Else f.Close()
                                   ElseIf TypeOf f Is ValmeRex.frmConnectionString AndAlso f.Visible AndAlso Not texts.Contains(f.Name) Then
                                       ' The name is recorded once, and the Contains check keeps
                                       ' later ticks from handling the same form again while it is
                                       ' still visible.
                                       texts.Add(f.Name)
                                       Dim frm = CType(f, ValmeRex.frmConnectionString)
                                       If chosen Is Nothing Then
                                           frm.Close()
                                       Else
                                           ' The file Browse picks, then Change (once this tick is over, so that the
                                           ' timer answers the question it asks).
                                           frm.txtLocation.Text = chosen
                                           ' Sets the private field that Browse would fill, so
                                           ' Change sees a chosen file without a file dialog.
                                           GetType(ValmeRex.frmConnectionString).GetField("strselectfile", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(frm, chosen)
                                           frm.BeginInvoke(New Action(AddressOf frm.btnChange.PerformClick))
                                       End If
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' The timer is disposed even when the action throws, so no tick outlives this call
            ' into a later test.
            t.Dispose()
        End Try
        ' The texts are in the order the boxes and the connection form appeared.
        Return texts
    End Function

    Private Shared Function Login(company As Integer, user As String, password As String) As ValmeRex.FrmLogin
        Dim frm As New ValmeRex.FrmLogin()
        frm.Show()
        Dim cbo = Ctl(Of ComboBox)(frm, "ddlCompany")
        ' Picks the company by matching CompID in the combo's rows; an unknown id gives FindIndex
        ' -1, which leaves no company selected.
        cbo.SelectedIndex = cbo.Items.Cast(Of DataRowView)().ToList().FindIndex(Function(r) CInt(r("CompID")) = company)
        Ctl(Of TextBox)(frm, "txtUserName").Text = user
        Ctl(Of TextBox)(frm, "txtPassword").Text = password
        ' The click runs the login handler at once; callers wrap Login in MessagesOf to answer its
        ' boxes and must dispose the returned form.
        Ctl(Of Button)(frm, "btnLogin").PerformClick()
        Return frm
    End Function

    ''' <summary>Runs this class's test method in a second test runner with the variable set to value: the
    ''' runner ends within a minute, inside the program's recovery, before it writes its results.</summary>
    Private Sub EndsInASecondRunner(method As String, variable As String, value As String)
        ' The results path comes from this test's database file, so each run writes to its own
        ' file.
        Dim results As String = strFile & ".xml"
        ' Argument 0 of this process is the runner itself; -method limits the second runner to the
        ' one named test, and -noshadow loads the assembly from its own folder.
        Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" -noshadow -method ""{2}"" -xml ""{3}""",
            Environment.GetCommandLineArgs()(0), GetType(StartTests).Assembly.Location, GetType(StartTests).FullName & "." & method, results)) With {.UseShellExecute = False}
        ' The variable is what tells the test, once inside the second runner, to take its child
        ' branch.
        info.EnvironmentVariables(variable) = value
        Using p As Process = Process.Start(info)
            ' Waits up to 60000 ms; a runner still alive then is killed so it does not outlive the
            ' test, and the assertion fails.
            Dim ended As Boolean = p.WaitForExit(60000)
            If Not ended Then p.Kill()
            Assert.True(ended)
        End Using
        ' No results file means the runner ended before it finished the test, that is, the
        ' program's recovery ended the process.
        Assert.False(File.Exists(results))
    End Sub

    <Fact>
    Public Sub StartPathOnTheShippedDatabaseEndsInTrial()
        LicenceTests.StartLicenceServer()
        ' show_alert reads the message texts from the program folder, which under the test runner
        ' is the runner's folder.
        Dim strMessages As String = Path.Combine(Application.StartupPath, "GridLayout", "xmldata.xml")
        ' Both flags are taken before anything is copied, so the Finally removes only what this
        ' test added.
        Dim copied As Boolean = Not File.Exists(strMessages)
        Dim madeDir As Boolean = Not Directory.Exists(Path.GetDirectoryName(strMessages))
        If copied Then
            Directory.CreateDirectory(Path.GetDirectoryName(strMessages))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GridLayout", "xmldata.xml"), strMessages)
        End If
        Try
            ' The registered state is set first, so each assert below proves the splash's check
            ' replaced that value.
            SetGlobal("SoftwareType", "Ultimate") : SetGlobal("producttype", "ULTI") : SetGlobal("TrialEnd", "30") : SetGlobal("isRegistered", True)
            Settings("strconn") = strFile
            Dim splash As New ValmeRex.SplashScreen2()
            ' The message texts are not checked; each box is answered Yes so the start path runs
            ' to its end.
            MessagesOf(Sub() DoWork(splash))

            Assert.Equal("Trial", Global_("SoftwareType"))
            Assert.Equal("Trial", Global_("producttype"))
            Assert.Equal("00", Global_("TrialEnd"))
            Assert.False(CBool(Global_("isRegistered")))
            ' A trial start must leave no licence file in the program folder.
            Assert.False(File.Exists(Path.Combine(Application.StartupPath, "License.txt")))
            Assert.Equal("ValmeRex 8.0", Global_("appName"))
            Assert.Equal(strFile, Global_("conn_String"))
            Assert.Equal("Demo Company", Ctl(Of Label)(splash, "Label1").Text)
            ' Trial has the rights of the Enterprise edition.
            Assert.True(CBool(Global_("AddUser")))
            Assert.True(CBool(Global_("DepositPrintRange")))
            ' Disposing the splash closes its window, so later tests do not find it among the open
            ' forms.
            splash.Dispose()
        Finally
            ' The file goes before the folder, because Directory.Delete without recursion removes
            ' only an empty folder.
            If copied Then File.Delete(strMessages)
            If madeDir Then Directory.Delete(Path.GetDirectoryName(strMessages))
        End Try
    End Sub

    <Fact>
    Public Sub LoginAcceptsTheFirstUserAndSetsTheSession()
        Dim frm As ValmeRex.FrmLogin = Nothing
        ' No message box at all means the login went through; frm is set inside the lambda so it
        ' can be read afterwards.
        Assert.Empty(MessagesOf(Sub() frm = Login(1, "admin", "admin")))
        Assert.True(frm.authenticated)
        Assert.Equal("en-US", frm.Login_lang)
        ' These session globals come from the chosen company's row and the user's row.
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
        ' The password differs from the stored one only in case, and it is still refused, so the
        ' comparison is case-sensitive.
        Assert.Equal({"Invalid user name or password."}, MessagesOf(Sub() frm = Login(1, "admin", "Admin")))
        Assert.False(frm.authenticated)
        ' After a refusal the password box is cleared, while the form stays open.
        Assert.Equal("", Ctl(Of TextBox)(frm, "txtPassword").Text)
        frm.Dispose()
        ' A name of spaces counts as empty, so the name is trimmed before it is checked.
        Assert.Equal({"Please enter user name."}, MessagesOf(Sub() frm = Login(1, "  ", "admin")))
        Assert.False(frm.authenticated)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub LoginRemembersTheUserWhenAsked()
        ' No company is picked here; the login uses the form's default selection.
        Dim frm As New ValmeRex.FrmLogin()
        frm.Show()
        Ctl(Of TextBox)(frm, "txtUserName").Text = "admin"
        Ctl(Of TextBox)(frm, "txtPassword").Text = "admin"
        Ctl(Of CheckBox)(frm, "chkRemember").Checked = True
        Assert.Empty(MessagesOf(Sub() Ctl(Of Button)(frm, "btnLogin").PerformClick()))
        frm.Dispose()
        ' A second, new form shows the remembered name and the tick, so both were kept outside the
        ' first form.
        Dim again As New ValmeRex.FrmLogin()
        again.Show()
        Assert.Equal("admin", Ctl(Of TextBox)(again, "txtUserName").Text)
        Assert.True(Ctl(Of CheckBox)(again, "chkRemember").Checked)
        again.Dispose()
    End Sub

    <Fact>
    Public Sub MainWindowLoadFillsTheAccountTreeWithTheCompanysAccounts()
        ' A second company with its own account; the tree's one account below proves that only
        ' CompID 1's accounts are listed.
        Dim other As Integer = NewCompany("Acme")
        NewAccount(other, "999")
        ' These are the globals a login would have set.
        SetGlobal("CompID", 1) : SetGlobal("LoginName", "admin") : SetGlobal("App_Language", "en-US")
        Dim frm As New ValmeRex.FrmMainForm()
        frm.language = "en-US"
        frm.Show()
        Dim nodes = Ctl(Of Telerik.WinControls.UI.RadTreeView)(frm, "tvBankAccount").Nodes
        ' Top level: one group node holding the accounts, then the node for adding a new bank
        ' account.
        Assert.Equal({"Singapore", "Add New Bank Account"}, nodes.Select(Function(n) n.Text).ToArray())
        ' Single fails if the other company's account had been added under the group as well.
        Dim account = nodes(0).Nodes.Single()
        Assert.Equal("DBS(Demo)-001-000001-1", account.Text)
        Assert.Equal("DBS(Demo)-001-000001-1", account.Name)
        ' The node's Value holds the account's id as text.
        Assert.Equal("1", account.Value)
        Assert.Equal("User - admin", CType(frm.Controls.Find("StatusStrip1", True)(0), StatusStrip).Items("tslblUser").Text)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub FrenchFromTheMainWindowsMenuTranslatesTheWorkArea()
        SetGlobal("CompID", 1) : SetGlobal("LoginName", "admin") : SetGlobal("App_Language", "en-US")
        Dim frm As New ValmeRex.FrmMainForm()
        frm.language = "en-US"
        frm.Show()
        ' Clicking the French item translates the screen in the work area at once.
        frm.FrenchToolStripMenuItem1.PerformClick()
        Assert.Equal("Voir la vidéo d'impression", Ctl(Of LinkLabel)(frm, "lnklblVideo").Text)
        frm.Dispose()
        ' The menu changes the shared language global, so it is set back for the tests that follow
        ' in this collection.
        SetGlobal("App_Language", "en-US")
    End Sub

    <Fact>
    Public Sub ChangedConnectionOpensTheChosenFileAtTheNextStart()
        LicenceTests.StartLicenceServer()
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strFile)
            c.Open()
            ' Renames company 1 in the test database directly, so the splash's label can only show
            ' the new name if it opened this file.
            Call New Mono.Data.Sqlite.SqliteCommand("Update Company set CompanyName='Chosen Co' where CompID=1", c).ExecuteNonQuery()
        End Using
        ' The connection string Change DB Connection saves for the next start.
        Settings("strconn") = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strFile & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        Dim splash As New ValmeRex.SplashScreen2()
        MessagesOf(Sub() DoWork(splash))
        ' The renamed company on the splash shows that it opened the file named by the saved
        ' string's Data Source.
        Assert.Equal("Chosen Co", Ctl(Of Label)(splash, "Label1").Text)
        splash.Dispose()
    End Sub

    <Fact>
    Public Sub ASettingsSaveKeepsTheDatabaseAndTheSavedValuesForTheNextStart()
        ' With no saved file, the settings start from their shipped defaults.
        ForgetSavedSettings()
        Dim start = NextStartSettings()
        Dim strconn As String = CStr(start("strconn"))
        ' The tutorial link closed with its x, and a report's dates, saved.
        start("ShowTutorial") = "Hide" : start("PrintDept") = "3/1/2024*3/10/2024"
        start.Save()
        Dim again = NextStartSettings()
        ' The shipped default, read before the save, which must leave it unchanged.
        Assert.Equal("|DataDirectory|Database\dbValmeRex.mdb", strconn)
        Assert.Equal(strconn, again("strconn"))
        Assert.Equal("Hide", again("ShowTutorial"))
        Assert.Equal("3/1/2024*3/10/2024", again("PrintDept"))
        ' Deleted again so that later tests read the defaults.
        ForgetSavedSettings()
    End Sub

    <Fact>
    Public Sub AMissingDatabaseOffersTheConnectionFormAtTheStart()
        LicenceTests.StartLicenceServer()
        ' A path that does not exist starts the recovery from a missing database.
        Settings("strconn") = strFile & ".missing"
        Dim splash As New ValmeRex.SplashScreen2()
        ' Order: the error box, the question answered Yes, then the connection form, which
        ' MessagesOf closes because no file is given.
        Assert.Equal({"Connect to wrong database. Please choose correct database", "You want to re-select Database?", "frmConnectionString"}, MessagesOf(Sub() DoWork(splash)))
        splash.Dispose()
    End Sub

    <Fact>
    Public Sub TheRecoveryEndsTheProgramAndTheNextStartOpensTheChosenFile()
        ' The variable is set only in the second runner; here in the first it is Nothing, and the
        ' test goes on to start that runner.
        Dim chosen As String = Environment.GetEnvironmentVariable("RECOVERY_CHOSEN_DB")
        If chosen IsNot Nothing Then
            ' In the second runner started below: the recovery from a missing database, which ends it.
            LicenceTests.StartLicenceServer()
            Settings("strconn") = strFile & ".missing"
            ' The connection form gets the first runner's database path and presses Change; the
            ' recovery should end the process inside this call.
            MessagesOf(Sub() DoWork(New ValmeRex.SplashScreen2()), chosen)
            ' Reached only if the recovery did not end the process; the runner then writes its
            ' results, and the first runner's check fails.
            Return
        End If
        ' Cleared first, so the next start reads only what the second runner saved.
        ForgetSavedSettings()
        EndsInASecondRunner("TheRecoveryEndsTheProgramAndTheNextStartOpensTheChosenFile", "RECOVERY_CHOSEN_DB", strFile)
        ' The closing semicolon makes the whole path match, not just its beginning.
        Assert.Contains("Data Source=" & strFile & ";", CStr(NextStartSettings()("strconn")))
        ForgetSavedSettings()
    End Sub

    ' No to "You want to re-select Database?" ends the program from the splash's own thread, which is
    ' in the splash's dialog, and not from the worker that asks it.
    <Fact>
    Public Sub NoToTheRecoveryEndsTheProgramFromTheSplashsThread()
        Dim ended As String = Environment.GetEnvironmentVariable("RECOVERY_NO_ENDED")
        If ended IsNot Nothing Then
            ' In the second runner started below: the splash shown as the start shows it, over a missing database.
            LicenceTests.StartLicenceServer()
            Settings("strconn") = strFile & ".missing"
            Dim splashThread = Threading.Thread.CurrentThread
            ' At exit, writes "True" or "False" for whether the exit ran on the thread that showed
            ' the splash.
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() File.WriteAllText(ended, (Threading.Thread.CurrentThread Is splashThread).ToString)
            ' ShowDialog runs the splash as the start shows it, and the question about choosing
            ' the database again is answered No.
            MessagesOf(Sub() Call New ValmeRex.SplashScreen2().ShowDialog(), answer:="No")
            Return
        End If
        ' The file's path goes to the second runner through the variable; it is written only if
        ' ProcessExit runs there.
        EndsInASecondRunner("NoToTheRecoveryEndsTheProgramFromTheSplashsThread", "RECOVERY_NO_ENDED", strFile & ".ended")
        Assert.Equal("True", File.ReadAllText(strFile & ".ended"))
    End Sub

    <Fact>
    Public Sub ATabClosedFromTheStripIsOpenedAnewWithFreshData()
        SetGlobal("CompID", 1) : SetGlobal("LoginName", "admin") : SetGlobal("App_Language", "en-US")
        Dim frm As New ValmeRex.FrmMainForm()
        frm.language = "en-US"
        frm.Show()
        ' Opens the categories screen in a tab; the first instance is kept to compare with later.
        MessagesOf(Sub() frm.ManageACCategoriesToolStripMenuItem.PerformClick())
        Dim first = frm.radMainForm.SelectedPage.Controls(0)
        ' Adds a category only after the screen has loaded, so only a newly built screen can list
        ' it.
        Call New BL.clsACCategory().DBInsert(New Modal.clsAcct_Category With {.CatName = "Office", .Description = ""})
        ' The user clicks the close button at the right end of the screen's tab.
        Dim tab = frm.radMainForm.GetTabRect(0)
        ' Calls the tab control's protected OnMouseDown at a point 10 px inside the right edge of
        ' the first tab, halfway down.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.radMainForm, {New MouseEventArgs(MouseButtons.Left, 1, tab.Right - 10, tab.Top + tab.Height \ 2, 0)})
        Assert.Empty(frm.radMainForm.Pages)
        MessagesOf(Sub() frm.ManageACCategoriesToolStripMenuItem.PerformClick())
        Dim again = CType(frm.radMainForm.SelectedPage.Controls(0), GUI.frmACCategory)
        ' A different instance shows the closed tab was not reused.
        Assert.NotSame(first, again)
        ' The new screen reads the category added after the first one loaded, and only that one.
        Assert.Equal({"Office"}, again.gvACCategory.Rows.Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
        frm.Dispose()
    End Sub
End Class
