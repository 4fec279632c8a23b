Imports Telerik.WinControls.UI

Namespace ValmeRex
''' <summary>
''' Import Deposit Details: reads Sheet1 of an Excel file, lets FrmMapDeptColumns map its columns to
''' DATE, AMOUNT, CUSTOMER and DESCRIPTION, shows the rows and saves them as deposits into the chosen
''' account with the chosen type. A customer not yet on the company's list is added by name.
''' </summary>
Public Class frmImportDeposit
    ''' <summary>
    ''' The business objects and the two reused Modal objects live as long as the form. oDeposit and
    ''' oCustomer are filled again for every row and every new customer before each DBInsert.
    ''' </summary>
    Dim oBLAccount As New BL.clsAccount
    Dim oBLDepositType As New BL.clsDepositType
    Dim oBLCustomer As New BL.clsCustomer_Payee
    Dim oBLDeposit As New BL.clsDepositDetail
    Dim oDLImport As New DL.clsImport
    Dim oImport As New Modal.clsImport
    Dim oDeposit As New Modal.clsDepositDetail
    Dim oCustomer As New Modal.clsCustomer_Payee

    Dim dtAccount As New DataTable
    Dim dtBankAcct As New DataTable
    Dim dtDepositType As New DataTable
    ''' <summary>The mapped sheet: columns DATE, AMOUNT, CUSTOMER and, when mapped, DESCRIPTION.</summary>
    Public dtImport As New DataTable

    Private Sub frmImportDeposit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtBankAcct.Columns.Clear()
            dtBankAcct.Columns.Add("BankAcct")
            dtBankAcct.Columns.Add("AccountID")
            ' A CompID of 0 lists every active account. Any other value limits the list to that
            ' company's accounts.
            If CompID = 0 Then
                dtAccount = oBLAccount.SelectActive
            Else
                dtAccount = oBLAccount.SelectByCompID(CompID)
            End If
            For i As Integer = 0 To dtAccount.Rows.Count - 1
                ' Each entry shows as BankCode-AccountNumber, for example ABC-12345, and its value
                ' is the AccountID that btnImport_Click saves with each deposit.
                dtBankAcct.Rows.Add(dtAccount.Rows(i)("BankCode").ToString & "-" & dtAccount.Rows(i)("AccountNumber").ToString, dtAccount.Rows(i)("AccountID"))
            Next
            ddlBankAccount.DataSource = dtBankAcct
            ddlBankAccount.DisplayMember = "BankAcct"
            ddlBankAccount.ValueMember = "AccountID"

            ' Deposit types are not filtered by company.
            dtDepositType = oBLDepositType.SelectAll
            ddlDepositType.DataSource = dtDepositType
            ddlDepositType.DisplayMember = "DepositName"
            ddlDepositType.ValueMember = "DepositTypeID"

            ' Each grid column is named after a dtImport column, so LoadFile fills cells by the
            ' same key. DESCRIPTION is added even when the mapping has no such column; it then
            ' stays blank.
            gvImport.Columns.Add(New GridViewTextBoxColumn("DATE") With {.HeaderText = "Deposit Date"})
            gvImport.Columns.Add(New GridViewTextBoxColumn("CUSTOMER") With {.HeaderText = "Received From"})
            gvImport.Columns.Add(New GridViewTextBoxColumn("DESCRIPTION") With {.HeaderText = "Description"})
            gvImport.Columns.Add(New GridViewTextBoxColumn("AMOUNT") With {.HeaderText = "Amount"})
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        With OpenFileDialog1
            .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Import Excel File"
        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            LoadFile(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>Reads the file, asks for the column mapping and shows the rows; False when nothing is to import.</summary>
    Public Function LoadFile(ByVal filename As String) As Boolean
        ' Grid and table are emptied first. If the file can't be read or the mapping is cancelled,
        ' btnImport_Click then finds no rows and reports that there is no data.
        gvImport.Rows.Clear()
        dtImport = New DataTable
        txtFile.Text = filename
        oImport.filename = filename
        Dim dtExcel As DataTable = oDLImport.LoadImportFile(oImport)
        If dtExcel Is Nothing OrElse dtExcel.Rows.Count = 0 Then
            MessageBox.Show("Can't Import File.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Dim frmMap As New FrmMapDeptColumns
        ' The dialog works on a copy, so its changes never reach dtExcel. Only its dttemp result
        ' is used, and only when FlagOK is set.
        frmMap.GetData(dtExcel.Copy)
        frmMap.ShowDialog()
        If Not frmMap.FlagOK Then Return False
        dtImport = frmMap.dttemp
        For Each row As DataRow In dtImport.Rows
            Dim r = gvImport.Rows.AddNew()
            r.Cells("DATE").Value = row("DATE").ToString
            r.Cells("CUSTOMER").Value = row("CUSTOMER").ToString
            If dtImport.Columns.Contains("DESCRIPTION") Then r.Cells("DESCRIPTION").Value = row("DESCRIPTION").ToString
            r.Cells("AMOUNT").Value = row("AMOUNT").ToString
        Next
        Return True
    End Function

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try
            ' dtImport has rows only after a confirmed mapping, and it is emptied again after a
            ' successful import.
            If dtImport.Rows.Count = 0 Then
                MessageBox.Show("There is no data to import.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If ddlBankAccount.SelectedValue Is Nothing Or ddlDepositType.SelectedValue Is Nothing Then
                MessageBox.Show("Please select the bank account and the deposit type.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Every row is checked before anything is saved, so one bad date or blank customer
            ' stops the whole import with no deposit written. AMOUNT is not checked here. A
            ' non-numeric amount fails at CDec in the next loop, after the earlier rows are
            ' already inserted, and ends in the Catch message.
            For Each row As DataRow In dtImport.Rows
                If Not IsDate(row("DATE").ToString) Or Trim(row("CUSTOMER").ToString) = "" Then
                    MessageBox.Show("Import file include invalid Date or Customer. Please select another file.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next

            Dim iCount As Integer = 0
            For Each row As DataRow In dtImport.Rows
                oDeposit.AccountID = CInt(ddlBankAccount.SelectedValue)
                oDeposit.DepositTypeID = CInt(ddlDepositType.SelectedValue)
                ' Any time part of the sheet's date is dropped.
                oDeposit.DepositDate = CDate(row("DATE").ToString).Date
                oDeposit.Amount = CDec(row("AMOUNT").ToString)
                ' This may insert a new customer before the deposit is saved.
                oDeposit.PayeeID = CustomerID(Trim(row("CUSTOMER").ToString))
                oDeposit.Description = If(dtImport.Columns.Contains("DESCRIPTION"), row("DESCRIPTION").ToString, "")
                ' New deposits start uncleared, with the reconciliation date set to the deposit
                ' date.
                oDeposit.ReconStatus = "NOT CLEAR"
                oDeposit.ReconDate = oDeposit.DepositDate
                ' The receipt number is worked out per row, after the previous row's insert. If
                ' the lookup returns 41 for the deposit's year and company, this row gets 42.
                oDeposit.ReceiptNo = oBLDeposit.GetReceiptNoByCompYear(oDeposit.DepositDate.Year, CompID) + 1
                oDeposit.ReceiptYear = oDeposit.DepositDate.Year
                oBLDeposit.DBInsert(oDeposit)
                iCount = iCount + 1
            Next
            MessageBox.Show(iCount & " Deposit(s) have been imported successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Clearing resets the screen, so pressing Import again reports no data instead of
            ' saving the rows twice.
            dtImport.Clear()
            gvImport.Rows.Clear()
            txtFile.Text = ""
        Catch ex As Exception
            MessageBox.Show("Can't Import File." & ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>The ID of the company's customer of that name, added as a new customer when there is none.</summary>
    Private Function CustomerID(ByVal name As String) As Integer
        ' Customers are matched by trimmed name within the logged-in company.
        Dim dt As DataTable = oBLCustomer.Cust_SelectByNameComp(name, CompID)
        If dt.Rows.Count = 0 Then
            oCustomer.Name = name
            oCustomer.Type = "Customer"
            oCustomer.CompID = CompID
            ' After the insert, the name is looked up again to read the ID the new row was given.
            oBLCustomer.DBInsert(oCustomer)
            dt = oBLCustomer.Cust_SelectByNameComp(name, CompID)
        End If
        ' When several rows share the name, the first row's ID is used.
        Return CInt(dt.Rows(0)("ID"))
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing removes this screen from the main window's panel rather than closing a form.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
