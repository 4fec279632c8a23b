' Lets the user find issued cheques for the current company, reprint them, mark them returned or
' cancelled, export them to an Excel workbook, or save the grid layout. Load fills the account and
' payee drop-downs, builds a twelve-column grid and reads the user's delete right. search_data
' turns the filters into a criteria string, queries the issued-cheque class and refills the grid.
' Printing, status updates and DeleteCheque each call it again afterwards to refresh the grid.
' Grid cells are addressed by fixed index (0 select, 1 number, 2 date, 3 account, 4 bank, 5 payee,
' 6 amount, 7 type, 8 status, 9 issued ID, 10 return, 11 cancel), so the order of the Columns.Add
' calls in Load must not change. dtSearch holds the last search result for export, while
' dtIssuedCheque supplies the account and date for printing.
Imports BL
Imports Telerik.WinControls.UI

Namespace ValmeRex
Public Class frmEditCheque
    Private oBLAccount As New clsAccount
    Private oBLPayee As New clsCustomer_Payee
    Private oBLIssuedCheque As New clsIssuedChq_Voucher
    Dim oBLUserRights As New clsUserRights
    Dim oBLChqBook As New clsChequeBook
    Dim dtAccount As New DataTable
    Dim dtPayee As New DataTable
    ''' <summary>
    ''' Holds every issued cheque. Load fills it and each print click reloads it, so get_accountid
    ''' can find a cheque's AccountID and ChequeDate by IssuedID.
    ''' </summary>
    Dim dtIssuedCheque As New DataTable
    ''' <summary>
    ''' Holds the result of the last search and is the only source for export. It is cleared at the
    ''' start of every search, so a search that stops on bad input leaves nothing to export.
    ''' </summary>
    Dim dtSearch As New DataTable
    ''' <summary>
    ''' Holds one row per account: the "BankCode-AccountNumber" text and its AccountID. Rows are
    ''' added in the same order as ddlAccount's items after "All", so drop-down index k matches row
    ''' k-1.
    ''' </summary>
    Dim dtTmpAccount As New DataTable
    Dim dtTmpStatus As New DataTable
    Dim dr As DataRow
    Dim dtChqBook As New DataTable
    ''' <summary>
    ''' Load adds these columns in its own order, and that order fixes the indexes used everywhere
    ''' else. The constructor strings "Cheque Number" and "IssuedID" are the keys DeleteCheque uses
    ''' to look up cells.
    ''' </summary>
    Private colSelect As GridViewCheckBoxColumn = New GridViewCheckBoxColumn("  ")
    Private colReturn As GridViewCheckBoxColumn = New GridViewCheckBoxColumn("RETURN")
    Private colCancel As GridViewCheckBoxColumn = New GridViewCheckBoxColumn("CANCEL")
    Private colChqNo As GridViewTextBoxColumn = New GridViewTextBoxColumn("Cheque Number")
    Private colIssuedDate As GridViewTextBoxColumn = New GridViewTextBoxColumn("Cheque Date")
    Private colAccountNo As GridViewTextBoxColumn = New GridViewTextBoxColumn("Account Number")
    Private colBank As GridViewTextBoxColumn = New GridViewTextBoxColumn("Bank")
    Private colPayee As GridViewTextBoxColumn = New GridViewTextBoxColumn("Payee")
    Private colAmount As GridViewTextBoxColumn = New GridViewTextBoxColumn("Amount")
    Private colChqType As GridViewTextBoxColumn = New GridViewTextBoxColumn("Type")
    Private colStatus As GridViewTextBoxColumn = New GridViewTextBoxColumn("Status")
    Private colIssuedID As GridViewTextBoxColumn = New GridViewTextBoxColumn("IssuedID")
    ''' <summary>
    ''' Target file for btnSaveLayout_Click_1, in a GridLayout folder under the executable's folder.
    ''' </summary>
    Private layoutFile As String = Application.StartupPath + "\GridLayout\EditCheque.xml"

    Dim strSQL, filename As String
    ''' <summary>
    ''' btnPrint_Click fills these print fields from one grid row and passes them together to the
    ''' printing form. AccountID and Chq_Date are set by get_accountid instead.
    ''' </summary>
    Dim ChequeNumber, AccountID As Integer
    Dim Bank, Payee, Chq_Type As String
    Dim Chq_Date As Date
    Dim Amount As Double
    Dim IssuedID As Integer
    Dim dtExport As New DataTable
    Dim drExport As DataRow
    ''' <summary>
    ''' Set once in Load from the user's Delete_Cheque right. Each later search reapplies it to
    ''' btnDelete whenever rows are found.
    ''' </summary>
    Dim blnDeleteRight As Boolean = False

    ''' <summary>
    ''' Defines the two columns that add_account fills. It runs before each fill so the column set
    ''' is rebuilt, not added to.
    ''' </summary>
    Private Sub Create_Account()
        dtTmpAccount.Columns.Clear()
        dtTmpAccount.Columns.Add("BankAccount")
        dtTmpAccount.Columns.Add("AccountID")
    End Sub

    Private Sub add_account()
        Create_Account()
        ddlAccount.Items.Clear()
        dtAccount.Clear()
        ' The call returns a new table that replaces the field, so the Clear above only empties
        ' the previous instance.
        dtAccount = oBLAccount.SelectByCompID(SubMain.CompID)
        ' "All" at index 0 tells search_data to add no account filter.
        ddlAccount.Items.Add("All")
        For i As Integer = 0 To dtAccount.Rows.Count - 1
            dr = dtTmpAccount.NewRow
            ' A bank code ABC with account 12345 gives "ABC-12345". search_data compares this same
            ' text against the BankAccount column.
            dr(0) = dtAccount.Rows(i).Item("BankCode") & "-" & dtAccount.Rows(i).Item("AccountNumber")
            dr(1) = dtAccount.Rows(i).Item("AccountID")
            dtTmpAccount.Rows.Add(dr)
            ddlAccount.Items.Add(dtAccount.Rows(i).Item("BankCode") & "-" & dtAccount.Rows(i).Item("AccountNumber"))
        Next
        ' Starting on "All" means the first search is not filtered by account.
        ddlAccount.SelectedIndex = 0
    End Sub

    Private Sub add_payee()
        dtPayee.Clear()
        dtPayee = oBLPayee.Payee_SelectByCompID(SubMain.CompID)

        ddlPayee.Items.Clear()
        ' "All" turns the payee filter off. The other items are payee Name values, which
        ' search_data matches against the Name column.
        ddlPayee.Items.Add("All")
        For i As Integer = 0 To dtPayee.Rows.Count - 1
            ddlPayee.Items.Add(dtPayee.Rows(i).Item("Name"))
        Next
        ddlPayee.SelectedIndex = 0
    End Sub

    Public Sub frmEditCheque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            dtIssuedCheque.Clear()
            ' Loaded once here. btnPrint_Click reloads it before reading account IDs, so changes
            ' made after the form opened are still seen.
            dtIssuedCheque = oBLIssuedCheque.SelectAll

            add_account()
            add_payee()

            colSelect.Width = 20
            gvChq.Columns.Add(colSelect)
            gvChq.Columns.Add(colChqNo)
            gvChq.Columns.Add(colIssuedDate)
            gvChq.Columns.Add(colAccountNo)
            gvChq.Columns.Add(colBank)
            gvChq.Columns.Add(colPayee)
            gvChq.Columns.Add(colAmount)
            gvChq.Columns.Add(colChqType)
            gvChq.Columns.Add(colStatus)
            gvChq.Columns.Add(colIssuedID)
            gvChq.Columns.Add(colReturn)
            gvChq.Columns.Add(colCancel)

            ' Columns 1 to 9 are read-only. Only the select (0), return (10) and cancel (11)
            ' checkboxes can be edited.
            gvChq.Columns(1).ReadOnly = True
            gvChq.Columns(2).ReadOnly = True
            gvChq.Columns(3).ReadOnly = True
            gvChq.Columns(4).ReadOnly = True
            gvChq.Columns(5).ReadOnly = True
            gvChq.Columns(6).ReadOnly = True
            gvChq.Columns(7).ReadOnly = True
            gvChq.Columns(8).ReadOnly = True
            gvChq.Columns(9).ReadOnly = True


            ' Must come after the Columns.Add calls, because ChangeLanguage sets headers by index
            ' 1 to 8 and would fail on an empty grid.
            ChangeLanguage(SubMain.App_Language)

            ' Making the labels children of the picture box puts their Left and Top in its
            ' coordinates and draws them over the image.
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1
            lblHeader1.Left = 100
            lblHeader1.Top = 15
            lblHearder2.Left = 100
            lblHearder2.Top = 33
            dtpFrom.Value = Today.Date
            dtpTo.Value = Today.Date

            ' The hover handlers are attached here and not through Handles clauses. Label_Over and
            ' Label_Leave work on any sender that is a Control.
            AddHandler btnExport.MouseMove, AddressOf Label_Over
            AddHandler btnExport.MouseLeave, AddressOf Label_Leave
            AddHandler btnSaveLayout.MouseMove, AddressOf Label_Over
            AddHandler btnSaveLayout.MouseLeave, AddressOf Label_Leave
            AddHandler btnSearch.MouseMove, AddressOf Label_Over
            AddHandler btnSearch.MouseLeave, AddressOf Label_Leave
            AddHandler btnPrint.MouseMove, AddressOf Label_Over
            AddHandler btnPrint.MouseLeave, AddressOf Label_Leave
            ' Reads the first rights row for the login name. If the lookup returns no row, Rows(0)
            ' throws and the Catch shows the message.
            blnDeleteRight = Convert.ToBoolean(oBLUserRights.SelectbyUserID(SubMain.LoginName).Rows(0).Item("Delete_Cheque").ToString())
            btnDelete.Enabled = blnDeleteRight
            ' Delete is enabled only when the right is granted and the grid already holds rows.
            If gvChq.Rows.Count() = 0 Then
                btnDelete.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ChangeLanguage(ByVal lang As String)
        SubMain.Language = lang
        Dim cul As New Globalization.CultureInfo(lang)
        Dim rm As New ComponentModel.ComponentResourceManager(Me.GetType())
        ' "$this" applies the form's own localized properties before the controls are visited.
        rm.ApplyResources(Me, "$this", cul)
        ' Resources are applied to each top-level control and, for panels and picture boxes, to
        ' their direct children only. Controls nested deeper are not visited.
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Panel Or TypeOf ctl Is Telerik.WinControls.UI.RadPanel Or TypeOf ctl Is PictureBox Then
                For Each ctlSub As Control In ctl.Controls
                    rm.ApplyResources(ctlSub, ctlSub.Name, cul)
                Next
            End If
            rm.ApplyResources(ctl, ctl.Name, cul)
        Next

        ' For any other language code, the headers keep the texts the columns were constructed
        ' with. Columns 9 to 11 are never relabelled.
        If App_Language = "zh-CHS" Then
            gvChq.Columns(1).HeaderText = My.Resources.rsChinese.colChqNo
            gvChq.Columns(2).HeaderText = My.Resources.rsChinese.colIssuedDate
            gvChq.Columns(3).HeaderText = My.Resources.rsChinese.colAccountNo
            gvChq.Columns(4).HeaderText = My.Resources.rsChinese.colBank
            gvChq.Columns(5).HeaderText = My.Resources.rsChinese.colPayee
            gvChq.Columns(6).HeaderText = My.Resources.rsChinese.colAmount
            gvChq.Columns(7).HeaderText = My.Resources.rsChinese.colChqType
            gvChq.Columns(8).HeaderText = My.Resources.rsChinese.colStatus
        ElseIf App_Language = "fr-FR" Then
            gvChq.Columns(1).HeaderText = My.Resources.rsFrench.colChqNo
            gvChq.Columns(2).HeaderText = My.Resources.rsFrench.colIssuedDate
            gvChq.Columns(3).HeaderText = My.Resources.rsFrench.colAccountNo
            gvChq.Columns(4).HeaderText = My.Resources.rsFrench.colBank
            gvChq.Columns(5).HeaderText = My.Resources.rsFrench.colPayee
            gvChq.Columns(6).HeaderText = My.Resources.rsFrench.colAmount
            gvChq.Columns(7).HeaderText = My.Resources.rsFrench.colChqType
            gvChq.Columns(8).HeaderText = My.Resources.rsFrench.colStatus
        ElseIf App_Language = "en-US" Then
            gvChq.Columns(1).HeaderText = My.Resources.rsEnglish.colChqNo
            ' The en-US branch sets columns 2 and 4 from literals rather than from the English
            ' resource set.
            gvChq.Columns(2).HeaderText = "Cheque Date"
            gvChq.Columns(3).HeaderText = My.Resources.rsEnglish.colAccountNo
            gvChq.Columns(4).HeaderText = "Bank"
            gvChq.Columns(5).HeaderText = My.Resources.rsEnglish.colPayee
            gvChq.Columns(6).HeaderText = My.Resources.rsEnglish.colAmount
            gvChq.Columns(7).HeaderText = My.Resources.rsEnglish.colChqType
            gvChq.Columns(8).HeaderText = My.Resources.rsEnglish.colStatus

        End If
    End Sub
    Private Sub search_data()

        Try
            strSQL = ""
            ' The grid and dtSearch are emptied before validation, so a rejected search leaves an
            ' empty grid and disables export data.
            dtSearch.Clear()
            gvChq.Rows.Clear()
            If UCFromChq.TextBox.Text <> "" And UCToChq.TextBox.Text = "" Then
                MessageBox.Show("Invaild search format, please enter TO Cheque Number.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UCToChq.TextBox.Focus()
                Exit Sub
            ElseIf UCToChq.TextBox.Text <> "" And UCFromChq.TextBox.Text = "" Then
                MessageBox.Show("Invaild search format, please enter FROM Cheque Number.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                UCFromChq.TextBox.Focus()
                Exit Sub
            ElseIf UCToChq.TextBox.Text <> "" And UCFromChq.TextBox.Text <> "" Then
                ' A non-numeric or out-of-range entry throws here and ends the search in the Catch
                ' below, which shows the error message.
                If Convert.ToInt32(UCFromChq.TextBox.Text) > Convert.ToInt32(UCToChq.TextBox.Text) Then
                    MessageBox.Show("Invaild search format, FROM Cheque Number must be less than TO Cheque Number.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    UCFromChq.TextBox.Focus()
                    Exit Sub
                End If
            End If

            ' Example: payee A'B, account "All", CompID 3, numbers 100 to 120 give " Name='A''B'
            ' and CompID=3 and ChequeNumber between 100 and 120 ". The doubled quote keeps the
            ' apostrophe inside the literal.
            If ddlPayee.Text <> "All" Then
                If strSQL <> "" Then
                    strSQL = strSQL & " and Name='" + ddlPayee.Text.Replace("'", "''") + "'"
                Else
                    strSQL = " Name='" + ddlPayee.Text.Replace("'", "''") + "'"
                End If
            End If
            If ddlAccount.Text <> "All" Then
                If strSQL <> "" Then
                    strSQL = strSQL & " and BankAccount='" + ddlAccount.Text.Replace("'", "''") + "'"
                Else
                    strSQL = " BankAccount='" + ddlAccount.Text.Replace("'", "''") + "'"
                End If
            End If
            ' The company condition is always present, so the later clauses can always start with
            ' " and ".
            If strSQL <> "" Then
                strSQL = strSQL & " and CompID=" & SubMain.CompID & ""
            Else
                strSQL = " CompID=" & SubMain.CompID & ""
            End If
            ' When both cheque numbers are filled, the number range is used and the date pickers
            ' are ignored.
            If UCToChq.TextBox.Text <> "" And UCFromChq.TextBox.Text <> "" Then ' chqno selected
                strSQL = strSQL & " and ChequeNumber between " & UCFromChq.TextBox.Text & " and " & UCToChq.TextBox.Text & " "
            Else
                ' Dates are written as #MM/dd/yyyy# with the invariant culture, so the month comes
                ' first whatever the user's locale. The order check below runs before any query is
                ' sent.
                strSQL = strSQL & " and ChequeDate between #" & dtpFrom.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & dtpTo.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#"
                If dtpFrom.Value.Date > dtpTo.Value.Date Then
                    MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
                    dtpFrom.Focus()
                    Exit Sub
                End If
            End If

            dtSearch = oBLIssuedCheque.SearchByCheque(strSQL, SubMain.CompID)

            ' An empty result still falls through to save the date range in settings, but the loop
            ' below adds nothing.
            If dtSearch.Rows.Count = 0 Then
                MessageBox.Show("There is no data for searched data.", "CHEQUE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btnExport.Enabled = False
                btnDelete.Enabled = False
            Else
                btnExport.Enabled = True
                btnDelete.Enabled = blnDeleteRight

            End If

            For i = 0 To dtSearch.Rows.Count - 1
                ' AddNew makes the new row current, which is why the cells below are written
                ' through CurrentRow.
                gvChq.Rows.AddNew()
                gvChq.CurrentRow.Cells(1).Value = dtSearch.Rows(i).Item("ChequeNumber")
                gvChq.CurrentRow.Cells(2).Value = Format(CDate(dtSearch.Rows(i).Item("ChequeDate")), "dd-MMM-yyyy")
                gvChq.CurrentRow.Cells(3).Value = dtSearch.Rows(i).Item("AccountNumber")
                gvChq.CurrentRow.Cells(4).Value = dtSearch.Rows(i).Item("BankCode")
                gvChq.CurrentRow.Cells(5).Value = dtSearch.Rows(i).Item("Name")
                gvChq.CurrentRow.Cells(6).Value = dtSearch.Rows(i).Item("Amount")
                ' CrossStatus True is shown as CROSS and anything else as BEARER. The export
                ' builds column 6 the same way.
                If dtSearch.Rows(i).Item("CrossStatus") = True Then
                    gvChq.CurrentRow.Cells(7).Value = "CROSS"
                Else
                    gvChq.CurrentRow.Cells(7).Value = "BEARER"
                End If
                gvChq.CurrentRow.Cells(8).Value = dtSearch.Rows(i).Item("ChequeStatus")
                gvChq.CurrentRow.Cells(9).Value = dtSearch.Rows(i).Item("IssuedID")
                ' The stored status pre-checks the matching checkbox. gvChq_CellBeginEdit then
                ' blocks checking the other one.
                If dtSearch.Rows(i).Item("ChequeStatus") = "RETURN" Then
                    gvChq.CurrentRow.Cells(10).Value = True
                ElseIf dtSearch.Rows(i).Item("ChequeStatus") = "CANCEL" Then
                    ' A cancelled cheque is shown with amount 0 and its text cells locked. The
                    ' cancel checkbox in column 11 stays editable.
                    gvChq.CurrentRow.Cells(11).Value = True
                    gvChq.CurrentRow.Cells(6).Value = 0.0
                    gvChq.CurrentRow.Cells(6).ReadOnly = True
                    gvChq.CurrentRow.Cells(1).ReadOnly = True
                    gvChq.CurrentRow.Cells(2).ReadOnly = True
                    gvChq.CurrentRow.Cells(3).ReadOnly = True
                    gvChq.CurrentRow.Cells(4).ReadOnly = True
                    gvChq.CurrentRow.Cells(5).ReadOnly = True
                End If
            Next
            ' Stores the range as "from*to" using the current culture's date text. It is written
            ' only after a search that passed validation.
            My.Settings.EditChq = CStr(dtpFrom.Value.Date) & "*" & CStr(dtpTo.Value.Date)
            My.Settings.Save()
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub ExportToExcel(ByVal dtTemp As DataTable, ByVal filename As String)
        Dim oExcel As Microsoft.Office.Interop.Excel.Application
        Dim oBook As Microsoft.Office.Interop.Excel.Workbook
        ' Starts a separate Excel instance. The Finally block quits it whether or not the export
        ' succeeds.
        oExcel = New Microsoft.Office.Interop.Excel.ApplicationClass
        Try
        oBook = oExcel.Workbooks.Add

        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        oSheet = oBook.ActiveSheet
        With dtTemp
            Dim i As Integer
            Dim j As Integer
            i = 0
            j = 0
            'Write the Column Name
            For Each col As DataColumn In .Columns()
                i = i + 1
                ' Excel cells are 1-based, so headers go in row 1 from column 1.
                oExcel.Cells(1, i) = col.ColumnName
            Next
            'Write the Row

            For Each dr As DataRow In .Rows()
                j = j + 1
                i = 0

                For Each col As DataColumn In .Columns()
                    i = i + 1
                    If col.ColumnName = "ChequeDate" Then
                        ' Keeps only the date part of the value's text as the date. A value that
                        ' is not a date throws.
                        Dim sheet_date As String = CDate(dr.Item(col.ColumnName)).ToShortDateString()
                        ' Data row j goes to sheet row j+1 below the headers. The first record
                        ' lands in row 2.
                        oExcel.Cells(j + 1, i) = sheet_date
                    Else
                        oExcel.Cells(j + 1, i) = dr.Item(col.ColumnName)
                    End If
                Next

            Next
        End With
        oSheet.Columns.AutoFit()

        ' Deleting an existing file first means SaveAs always writes a new file at that path.
        If System.IO.File.Exists(filename) Then
            System.IO.File.Delete(filename)
        End If
        oBook.SaveAs(filename)

        oBook.Close()
        Finally
        ' Quit ends the Excel instance started above, also when an error occurs.
        oExcel.DisplayAlerts = False
        oExcel.Quit()
        End Try
    End Sub

    Private Sub create_ExportTable()
        dtExport.Columns.Clear()
        ' Columns added by name alone are String-typed, so every exported value, amount and date
        ' included, is stored as text. Their order matches the drExport indexes 0 to 7 in
        ' btnExport_Click.
        dtExport.Columns.Add("ChequeNumber")
        dtExport.Columns.Add("ChequeDate")
        dtExport.Columns.Add("AccountNumber")
        dtExport.Columns.Add("BankCode")
        dtExport.Columns.Add("Name")
        dtExport.Columns.Add("Amount")
        dtExport.Columns.Add("CrossStatus")
        dtExport.Columns.Add("ChequeStatus")
    End Sub

    ''' <summary>
    ''' Returns no value. Callers read AccountID and Chq_Date after the call. The lookup uses
    ''' dtIssuedCheque, which Print reloads once per click. When no row matches, both fields keep
    ''' the values from the previous call.
    ''' </summary>
    Private Function get_accountid(ByVal issuedid As Integer) As Integer
        For i = 0 To dtIssuedCheque.Rows.Count - 1
            ' Late-bound comparison, so a grid value holding the ID as text still matches the
            ' numeric column by value.
            If dtIssuedCheque.Rows(i).Item("IssuedID") = issuedid Then
                AccountID = dtIssuedCheque.Rows(i).Item("AccountID")
                Chq_Date = dtIssuedCheque.Rows(i).Item("ChequeDate")
                Exit For
            End If
        Next
    End Function

    Private Sub Label_Over(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim lbl As Control = DirectCast(sender, Control)
            Me.Cursor = Cursors.Hand
            ' The image is read from disk once and reused. A missing file throws and leaves
            ' the button unchanged.
            lbl.BackgroundImage = SubMain.ToolbarHoverImage()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Undoes Label_Over: default cursor, no background image and a transparent back
            ' colour. Errors are ignored here as well.
            Dim lbl As Control = DirectCast(sender, Control)
            Me.Cursor = Cursors.Default
            lbl.BackgroundImage = Nothing
            lbl.BackColor = Color.Transparent
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' SplitPanel1 is expanded and shown whatever hidepanels holds. The form then removes
        ' itself from SplitPanel2 and flags the main form to show panel 1.
        If FrmMainForm.hidepanels = False Then
            FrmMainForm.SplitPanel1.Collapsed = False
            FrmMainForm.SplitPanel1.Show()
        Else
            FrmMainForm.SplitPanel1.Collapsed = False
            FrmMainForm.SplitPanel1.Show()

        End If

        FrmMainForm.SplitPanel2.Controls.Remove(Me)
        FrmMainForm.showPanel1 = True

    End Sub

    Private Sub btnSaveLayout_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLayout.Click
        Try
            ' If the GridLayout folder does not exist, SaveLayout throws and the Catch shows
            ' the error.
            gvChq.SaveLayout(layoutFile)
            MessageBox.Show("Grid Layout has been saved successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try

            dtExport.Clear()
            create_ExportTable()

            With SaveFileDialog1
                ' The filter offers .xls, but the path is passed straight to SaveAs whatever
                ' extension the user types.
                .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                .FilterIndex = 1
                .Title = "Import Excel File"
            End With
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                filename = SaveFileDialog1.FileName
                ' The row check runs after the file dialog, so the user chooses a path before
                ' learning there is nothing to export.
                If dtSearch.Rows.Count = 0 Then
                    MessageBox.Show("There is no data to Export.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                For i = 0 To dtSearch.Rows.Count - 1
                    drExport = dtExport.NewRow()
                    drExport(0) = dtSearch.Rows(i).Item("ChequeNumber")
                    drExport(1) = dtSearch.Rows(i).Item("ChequeDate")
                    drExport(2) = dtSearch.Rows(i).Item("AccountNumber")
                    drExport(3) = dtSearch.Rows(i).Item("BankCode")
                    drExport(4) = dtSearch.Rows(i).Item("Name")
                    drExport(5) = dtSearch.Rows(i).Item("Amount")
                    ' CROSS or BEARER is written as text, matching the Type column shown in the
                    ' grid.
                    If dtSearch.Rows(i).Item("CrossStatus") = True Then
                        drExport(6) = "CROSS"
                    Else
                        drExport(6) = "BEARER"
                    End If
                    drExport(7) = dtSearch.Rows(i).Item("ChequeStatus")

                    dtExport.Rows.Add(drExport)
                Next
                ' An exception here or anywhere above ends the export in the empty Catch. No
                ' message is shown, and the success message is skipped.
                ExportToExcel(dtExport, filename)
                MessageBox.Show("The file is exported successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            search_data()
            ' Enables Delete when the search returned rows and the user has the delete right, as search_data does.
            If gvChq.Rows.Count > 0 Then
                btnDelete.Enabled = blnDeleteRight
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub ddlAccount_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ddlAccount.KeyDown

    End Sub

    Private Sub gvChq_CellEndEdit(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvChq.CellEndEdit

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim anySelected As Boolean = False
            ' The first pass only decides whether anything is selected, so "No Cheque is selected"
            ' appears once instead of once per row.
            For i = 0 To gvChq.Rows.Count - 1
                If gvChq.Rows(i).Cells(0).Value = True Then
                    anySelected = True
                End If
            Next
            If anySelected = True Then
                ' Reloaded so get_accountid sees the current account and date of each cheque.
                dtIssuedCheque = oBLIssuedCheque.SelectAll
                For i = 0 To gvChq.Rows.Count - 1
                    If gvChq.Rows(i).Cells(0).Value = True Then
                        ' Returned or cancelled cheques are refused with a message, and the loop
                        ' goes on to the next selected row.
                        If gvChq.Rows(i).Cells(8).Value = "CANCEL" Or gvChq.Rows(i).Cells(8).Value = "RETURN" Then
                            MessageBox.Show("Cannot print again, Cheque-" & gvChq.Rows(i).Cells(1).Value & " is already " & gvChq.Rows(i).Cells(8).Value & ".", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ElseIf gvChq.Rows(i).Cells(8).Value = "PRINTED" Then
                            ' An already printed cheque is reprinted only after a Yes. It goes
                            ' through CallPrint with no dialog.
                            If MessageBox.Show("Cheque-" & gvChq.Rows(i).Cells(1).Value & " is already printed. If you want to print again, click 'YES' button.", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                ' Under VB comparison rules an empty string also equals Nothing,
                                ' so blank text cells count as empty. Exit Sub stops all remaining
                                ' rows and skips the refresh at the end.
                                If gvChq.Rows(i).Cells(1).Value = Nothing Or gvChq.Rows(i).Cells(2).Value = Nothing Or gvChq.Rows(i).Cells(3).Value = Nothing Or gvChq.Rows(i).Cells(4).Value = Nothing Or _
                                                gvChq.Rows(i).Cells(5).Value = Nothing Or gvChq.Rows(i).Cells(6).Value = Nothing Or gvChq.Rows(i).Cells(7).Value = Nothing Or gvChq.Rows(i).Cells(8).Value = Nothing Or gvChq.Rows(i).Cells(9).Value = Nothing Then
                                    MessageBox.Show("some Value(s) empty")
                                    Exit Sub
                                End If

                                ChequeNumber = gvChq.Rows(i).Cells(1).Value
                                Bank = gvChq.Rows(i).Cells(4).Value
                                Payee = gvChq.Rows(i).Cells(5).Value
                                Amount = gvChq.Rows(i).Cells(6).Value
                                Chq_Type = gvChq.Rows(i).Cells(7).Value
                                IssuedID = gvChq.Rows(i).Cells(9).Value
                                get_accountid(IssuedID)

                                Dim objChequePrint As New frmEditChequePrinting
                                ' AccountID and Chq_Date come from get_accountid, and the other
                                ' values come from the row. formLoad has to run before printing or
                                ' showing.
                                objChequePrint.get_chqinfo(AccountID, Bank, Chq_Date, Payee, Chq_Type, Amount, IssuedID, ChequeNumber)
                                objChequePrint.formLoad()
                                objChequePrint.CallPrint()

                            End If

                        Else
                            ' Any other status opens the printing form modally, so each such row
                            ' waits until the user closes it.
                            If gvChq.Rows(i).Cells(1).Value = Nothing Or gvChq.Rows(i).Cells(2).Value = Nothing Or gvChq.Rows(i).Cells(3).Value = Nothing Or gvChq.Rows(i).Cells(4).Value = Nothing Or _
                                            gvChq.Rows(i).Cells(5).Value = Nothing Or gvChq.Rows(i).Cells(6).Value = Nothing Or gvChq.Rows(i).Cells(7).Value = Nothing Or gvChq.Rows(i).Cells(8).Value = Nothing Or gvChq.Rows(i).Cells(9).Value = Nothing Then
                                MessageBox.Show("some Value(s) empty")
                                Exit Sub
                            End If

                            ChequeNumber = gvChq.Rows(i).Cells(1).Value
                            Bank = gvChq.Rows(i).Cells(4).Value
                            Payee = gvChq.Rows(i).Cells(5).Value
                            Amount = gvChq.Rows(i).Cells(6).Value
                            Chq_Type = gvChq.Rows(i).Cells(7).Value
                            IssuedID = gvChq.Rows(i).Cells(9).Value
                            get_accountid(IssuedID)

                            Dim objChequePrint As New frmEditChequePrinting
                            objChequePrint.get_chqinfo(AccountID, Bank, Chq_Date, Payee, Chq_Type, Amount, IssuedID, ChequeNumber)
                            objChequePrint.formLoad()
                            objChequePrint.ShowDialog()

                        End If
                    End If

                Next
                ' Refreshes the grid so status changes made while printing become visible.
                search_data()
            Else
                MessageBox.Show("No Cheque is selected to print!", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gvChq_CellFormatting(ByVal sender As Object, ByVal e As CellFormattingEventArgs) Handles gvChq.CellFormatting
        Try
            ' Runs for every formatted cell and rewrites the amount cell of that cell's
            ' row. A non-numeric value becomes empty.
            If e.CellElement.RowInfo.Cells(6).Value IsNot Nothing Then
                If Not IsNumeric(e.CellElement.RowInfo.Cells(6).Value) Then
                    e.CellElement.RowInfo.Cells(6).Value = ""
                Else
                    ' A value that reaches here is numeric. Text that still contains "$" after the
                    ' replace is blanked rather than converted.
                    Dim rgx As New System.Text.RegularExpressions.Regex("$[^\w\.\,!""%^&*\(\)-_+=::@']")
                    Dim replacedText As String = rgx.Replace(e.CellElement.RowInfo.Cells(6).Value.ToString(), " ")
                    If replacedText.Contains("$") Then
                        e.CellElement.RowInfo.Cells(6).Value = ""
                    Else
                        ' Writes the amount back as text with two decimals and no group separator:
                        ' 1234.5 becomes "1234.50" and 0.0 becomes "0.00".
                        e.CellElement.RowInfo.Cells(6).Value = (Convert.ToDecimal(replacedText).ToString("##0.00"))
                    End If
                End If
            End If

            ' Only cells of the column named "Amount" are right-aligned. Every other cell keeps
            ' its default alignment.
            If e.CellElement.ColumnInfo.Name = "Amount" Then
                e.CellElement.TextAlignment = ContentAlignment.MiddleRight
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes a status for each selected row, keyed by the IssuedID in column 9. Return checked
    ''' gives RETURN, otherwise Cancel checked gives CANCEL, and neither gives SAVE, which clears a
    ''' previous return or cancel.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Dim selected As Int16 = 0
            For i = 0 To gvChq.Rows.Count - 1
                If gvChq.Rows(i).Cells(0).Value = True Then
                    selected += 1
                    If gvChq.Rows(i).Cells(10).Value = True Then
                        oBLIssuedCheque.UpdateChqStatus(gvChq.Rows(i).Cells(9).Value, "RETURN")
                    ElseIf gvChq.Rows(i).Cells(11).Value = True Then
                        oBLIssuedCheque.UpdateChqStatus(gvChq.Rows(i).Cells(9).Value, "CANCEL")
                    Else
                        oBLIssuedCheque.UpdateChqStatus(gvChq.Rows(i).Cells(9).Value, "SAVE")

                    End If


                End If
            Next

            If selected = 0 Then
                MessageBox.Show("No Record selected", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                ' The grid is cleared and searched again with the same filters, so the new
                ' statuses and checkboxes come from the database.
                MessageBox.Show("Updated")
                gvChq.Rows.Clear()
                search_data()
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub DeleteCheque()
        Dim i As Integer
        Dim VoucherMessage As String = ""

        For i = 0 To gvChq.Rows.Count - 1
            If gvChq.Rows(i).Cells(0).Value = True Then
                ' A reconciliation record with status CLEAR for the cheque number blocks deletion
                ' of that cheque.
                Dim dt As System.Data.DataTable = oBLIssuedCheque.GetReconDetail(Convert.ToInt32(gvChq.Rows(i).Cells("Cheque Number").Value.ToString), "CLEAR", SubMain.CompID)
                If dt.Rows.Count = 0 Then

                    Dim objvoucher As Modal.clsVoucherDetial
                    ' The voucher detail is fetched first so its number can be named in the
                    ' question. The same object is then passed to DBChequeDelete.
                    objvoucher = oBLIssuedCheque.Voucher_Detail_Modal(Convert.ToInt32(gvChq.Rows(i).Cells("IssuedID").Value.ToString))
                    If objvoucher.VoucherDetail.Rows.Count > 0 Then
                        VoucherMessage = "Voucher No " + objvoucher.VoucherDetail.Rows(0).Item("VoucherNo").ToString + " will be deleted too."
                    End If
                    If MessageBox.Show(VoucherMessage + "Are you sure you want to delete this cheque?", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        oBLIssuedCheque.DBChequeDelete(Convert.ToInt32(gvChq.Rows(i).Cells("IssuedID").Value.ToString), SubMain.CompID, objvoucher)

                    End If
                Else
                    MessageBox.Show("This cheque is already reconciled. Cannot be deleted.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If


            End If
        Next
        ' Refreshes once after all selected rows have been handled, whether or not anything was
        ' deleted.
        search_data()



    End Sub


    Private Sub frmEditCheque_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Enter

    End Sub

    Private Sub UCFromChq_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UCFromChq.Leave
        ' Leaving From with 105 sets To to 105, so the search covers that single cheque. Clearing
        ' From also clears To, which sends search_data back to the date range.
        If UCFromChq.TextBox.Text <> "" Then
            UCToChq.TextBox.Text = UCFromChq.TextBox.Text
        Else
            UCToChq.TextBox.Text = ""
        End If
    End Sub

    Private Sub gvChq_CellDoubleClick(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvChq.CellDoubleClick
    End Sub
    Private Sub gvChq_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvChq.KeyDown
        ' Writes only the pressed key's code to the debug output. The grid keeps its normal key
        ' handling.
        System.Diagnostics.Debug.WriteLine(e.KeyValue)
    End Sub

    Private Sub chk_changed(ByVal e As GridViewCellEventArgs)

    End Sub

    Private Sub gvChq_CellBeginEdit(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellCancelEventArgs) Handles gvChq.CellBeginEdit
        ' The return (10) and cancel (11) checkboxes exclude each other. A row loaded as CANCEL
        ' already has column 11 checked, so its Return box cannot be edited.
        If e.ColumnIndex = 10 Then
            If gvChq.CurrentRow.Cells(11).Value = True Then
                MessageBox.Show("Already Cancelled")
                e.Cancel = True
            End If
        End If
        If e.ColumnIndex = 11 Then
            If gvChq.CurrentRow.Cells(10).Value = True Then
                MessageBox.Show("Already Returned")
                e.Cancel = True
            End If
        End If
    End Sub


End Class
End Namespace
