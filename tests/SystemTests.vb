Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Session and system jobs: registration against the refusing licence server, About, the guided
' tours, DB Backup, Change DB Connection, Reset Database, Other Setting and Change Password, each
' screen shown as the main window shows it, filled and pressed, then read back from a temp copy of
' the database.
<Collection("Database")>
Public Class SystemTests
    Inherits DatabaseTest

    ' SubMain is a Friend module: the tests reach its fields by name.
    Private Shared ReadOnly SubMain As Type = GetType(ValmeRex.frmCPRegistrationForm).Assembly.GetType("GUI.SubMain")

    Public Sub New()
        ' CObj on the first value makes the tuples' element type Object, so the Integer CompID and
        ' the strings share one array; xUnit runs this before each test.
        For Each v In {("CompID", CObj(1)), ("LoginName", "admin"), ("Company", "Demo"), ("appName", "ValmeRex 8.0"),
                       ("App_Language", "en-US"), ("iconPath", "cp.ico"), ("producttype", "Trial"), ("SoftwareType", "Trial")}
            SubMain.GetField(v.Item1).SetValue(Nothing, v.Item2)
        Next
    End Sub

    ''' <summary>Runs action, closing each message box it shows (answering Yes); returns their texts.</summary>
    Private Shared Function MessagesOf(action As Action) As List(Of String)
        ' Unlike the start tests, this version looks at no buttons: every box gets Yes as its
        ' result and is closed.
        Dim texts As New List(Of String)
        ' Ticks only while a message loop runs, that is, while the action waits in a modal box.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Copied because closing a box changes OpenForms during the loop.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       f.DialogResult = DialogResult.Yes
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

    Private Shared Function Ctl(Of T As Control)(c As Control, name As String) As T
        ' Searches all nested controls; no match throws IndexOutOfRangeException.
        Return CType(c.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Shows a tab screen in a window, as the main window docks it into a page.</summary>
    Private Shared Function Host(uc As UserControl) As Form
        Dim frm As New Form
        ' A plain form stands in for the main window's tab page, and showing it runs the screen's
        ' Load.
        uc.Dock = DockStyle.Fill
        frm.Controls.Add(uc)
        frm.Show()
        Return frm
    End Function

    Private Shared Function Press(c As Control, button As String) As List(Of String)
        ' Clicks the named button inside MessagesOf and returns the texts of the boxes it raised.
        Return MessagesOf(Sub() Ctl(Of Button)(c, button).PerformClick())
    End Function

    <Fact>
    Public Sub RegistrationIsRefusedByTheServerAndWritesNoLicenceFile()
        LicenceTests.StartLicenceServer()
        ' The licence file belongs in the program folder, which under the test runner is the
        ' runner's folder.
        Dim licence As String = Path.Combine(Application.StartupPath, "License.txt")
        Assert.False(File.Exists(licence))
        Dim frm As New ValmeRex.frmCPRegistrationForm()
        frm.Show()
        ' The trial state set in the constructor lets the registration form be used.
        Assert.True(frm.checkPermission())
        ' An empty code is refused with its own message, before the code is checked.
        Assert.Equal({"Please enter the registration code."}, Press(frm, "btnRegister"))
        Ctl(Of TextBox)(frm, "txtRegCode").Text = "ABCD-EFGH-1234"
        Assert.Equal({"Invalid Registration Code."}, Press(frm, "btnRegister"))
        frm.Close()

        ' The second registration form gives the same refusal for the same code.
        Dim oem As New ValmeRex.frmLANRETORegistrationForm()
        oem.Show()
        Ctl(Of TextBox)(oem, "txtRegCode").Text = "ABCD-EFGH-1234"
        Assert.Equal({"Invalid Registration Code."}, Press(oem, "btnRegister"))
        oem.Close()
        Assert.False(File.Exists(licence))
        ' A refused code leaves the product type at Trial.
        Assert.Equal("Trial", SubMain.GetField("producttype").GetValue(Nothing))
    End Sub

    <Fact>
    Public Sub AboutShowsTheTrial()
        ' The About box loads its icon from the program folder, which under the test runner is the runner's.
        Dim icon As String = Path.Combine(Application.StartupPath, "cp.ico")
        ' The icon is copied only when it is absent.
        If Not File.Exists(icon) Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cp.ico"), icon)
        Dim frm As New ValmeRex.frmCPAbout()
        frm.Show()
        ' These texts follow from the trial globals set in the constructor; the title uses
        ' appName.
        Assert.Equal("Not Registered", Ctl(Of Control)(frm, "lblRegister").Text)
        Assert.Equal("Trial Version", Ctl(Of Control)(frm, "lblProductType").Text)
        Assert.Equal("About ValmeRex 8.0", frm.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TourMovesToTheNextSlide()
        Dim frm As New ValmeRex.FrmTourIssuedCheque()
        frm.Show()
        Assert.True(Ctl(Of Panel)(frm, "pnl1").Visible)
        ' The button hides the first slide's panel and shows the second.
        Ctl(Of Button)(frm, "btn1").PerformClick()
        Assert.False(Ctl(Of Panel)(frm, "pnl1").Visible)
        Assert.True(Ctl(Of Panel)(frm, "pnl2").Visible)
        frm.Close()
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseFile()
        Dim db As String = Path.Combine(Application.StartupPath, "Database", "dbValmeRex.mdb")
        ' Recorded before copying, so the Finally deletes the database only when this test put it
        ' there.
        Dim made As Boolean = Not File.Exists(db)
        ' In a single-line If, both statements after Then run only when made is True.
        If made Then Directory.CreateDirectory(Path.GetDirectoryName(db)) : File.Copy(strFile, db)
        ' A GUID in N format, 32 hex digits with no hyphens, gives a target name no other run
        ' uses.
        Dim target As String = Path.Combine(Path.GetTempPath(), "bk_" & Guid.NewGuid().ToString("N") & ".mdb")
        Try
            Dim uc As New GUI.frmBackupDB()
            Dim frm As Form = Host(uc)
            Ctl(Of TextBox)(uc, "txtDBLocation").Text = target
            Assert.Equal({"Database is backup successfully."}, Press(uc, "btnBackup"))
            ' The backup must be an exact byte copy of the program folder's database.
            Assert.Equal(File.ReadAllBytes(db), File.ReadAllBytes(target))
            ' After a successful backup the path box is cleared.
            Assert.Equal("", Ctl(Of TextBox)(uc, "txtDBLocation").Text)
            frm.Close()
        Finally
            File.Delete(target)
            If made Then File.Delete(db)
        End Try
    End Sub

    <Fact>
    Public Sub ChangeConnectionWantsADatabaseFile()
        Dim uc As New ValmeRex.frmConnectionStrings()
        Dim frm As Form = Host(uc)
        ' With no file chosen, Change refuses with a message.
        Assert.Equal({"Please select database you want to connect."}, Press(uc, "btnChange"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ChangePasswordSavesTheNewPassword()
        Dim uc As New ValmeRex.frmChangePassword()
        Dim frm As Form = Host(uc)
        Ctl(Of TextBox)(uc, "txtOldPassword").Text = "admin"
        Ctl(Of TextBox)(uc, "txtNewPassword").Text = "s3cret"
        Ctl(Of TextBox)(uc, "txtConfirmPassword").Text = "s3cret"
        Assert.Equal({"Password is changed."}, Press(uc, "btnChange"))
        ' Reads the user's Password column back and expects exactly the new text typed.
        Assert.Equal("s3cret", New BL.clsUser().SelectUser(1, "admin").Rows(0)("Password").ToString)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ChangePasswordRefusesAWrongOldPasswordOrConfirmation()
        Dim uc As New ValmeRex.frmChangePassword()
        Dim frm As Form = Host(uc)
        ' Empty boxes are refused first.
        Assert.Equal({"Please enter the old and the new password."}, Press(uc, "btnChange"))
        Ctl(Of TextBox)(uc, "txtOldPassword").Text = "wrong"
        Ctl(Of TextBox)(uc, "txtNewPassword").Text = "a"
        Ctl(Of TextBox)(uc, "txtConfirmPassword").Text = "b"
        ' The old password is wrong as well, but the mismatch is the message given, so
        ' confirmation is checked before the old password.
        Assert.Equal({"The new password and its confirmation are not the same."}, Press(uc, "btnChange"))
        Ctl(Of TextBox)(uc, "txtConfirmPassword").Text = "a"
        Assert.Equal({"The old password is not correct."}, Press(uc, "btnChange"))
        ' The refusals leave the stored password as it was.
        Assert.Equal("admin", New BL.clsUser().SelectUser(1, "admin").Rows(0)("Password").ToString)
        frm.Close()
    End Sub

    <Fact>
    Public Sub OtherSettingSavesBackupPromptAndSaveForms()
        Dim uc As New ValmeRex.frmOtherSetting()
        Dim frm As Form = Host(uc)
        ' These are the test database's starting values for this user.
        Assert.False(Ctl(Of CheckBox)(uc, "chkBackupPrompt").Checked)
        Assert.True(Ctl(Of CheckBox)(uc, "chkSaveUserForm").Checked)
        Ctl(Of CheckBox)(uc, "chkBackupPrompt").Checked = True
        Ctl(Of CheckBox)(uc, "chkSaveUserForm").Checked = False
        Assert.Equal({"Setting is saved."}, Press(uc, "btnSave"))
        ' The saved flags are read back from the user's rights row.
        Dim row As DataRow = New BL.clsUserRights().SelectbyUserID("admin").Rows(0)
        Assert.True(CBool(row("BackupPrompt")))
        Assert.False(CBool(row("Save_User_Form")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ResetRemovesOnlyTheCompanysEntriesAfterTheTick()
        Dim other As Integer = NewCompany("Other Co")
        ' Each company gets one account, so entries can be told apart by account as well as by
        ' company.
        Dim mine As Integer = NewAccount(1, "111"), theirs As Integer = NewAccount(other, "222")
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strFile)
            c.Open()
            ' Each company gets one voucher and one deposit; Deposit has no CompID, so it is
            ' linked to a company only through AccountID.
            For Each q As String In {"Insert into IssuedChq_Voucher(AccountID, Amount, CompID) Values(" & mine & ", 5, 1)",
                             "Insert into IssuedChq_Voucher(AccountID, Amount, CompID) Values(" & theirs & ", 6, " & other & ")",
                             "Insert into Deposit(AccountID, Amount) Values(" & mine & ", 7)",
                             "Insert into Deposit(AccountID, Amount) Values(" & theirs & ", 8)"}
                Call New Mono.Data.Sqlite.SqliteCommand(q, c).ExecuteNonQuery()
            Next
        End Using
        Dim uc As New ValmeRex.frmResetDatabase()
        Dim frm As Form = Host(uc)
        ' Without the tick, the reset is refused and nothing is removed.
        Assert.Equal({"Please back up the database first and tick the box."}, Press(uc, "btnReset"))
        Ctl(Of CheckBox)(uc, "chkConfirm").Checked = True
        Dim texts = Press(uc, "btnReset")
        ' Last, because the box that reports the reset comes after any earlier ones, which
        ' MessagesOf answers Yes.
        Assert.Equal("Database is reset.", texts.Last())
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strFile)
            c.Open()
            ' Each count runs on the one open connection and returns the first column of the first
            ' row as an Integer.
            Dim count = Function(q As String) CInt(New Mono.Data.Sqlite.SqliteCommand(q, c).ExecuteScalar())
            ' Company 1's entries are gone and the other company's stay, for vouchers by CompID
            ' and for deposits by account.
            Assert.Equal(0, count("Select count(*) from IssuedChq_Voucher where CompID=1"))
            Assert.Equal(1, count("Select count(*) from IssuedChq_Voucher where CompID=" & other))
            Assert.Equal(0, count("Select count(*) from Deposit where AccountID=" & mine))
            Assert.Equal(1, count("Select count(*) from Deposit where AccountID=" & theirs))
        End Using
        frm.Close()
    End Sub

    <Fact>
    Public Sub LikeUsOnFacebookLeavesTheProgramRunning()
        Dim main As New ValmeRex.FrmMainForm()
        main.language = "en-US"
        main.Show()
        ' Under Mono no browser is started: the link fails quietly.
        main.LikeInFBToolStripMenuItem.PerformClick()
        ' Lets whatever the click queued run before checking that the window is still shown.
        Application.DoEvents()
        Assert.True(main.Visible)
        main.Dispose()
    End Sub
End Class
