' Reads and changes the User_Rights rows that hold one set of permission flags per UserName, using
' the single OleDb connection owned by clsConnectDB. Each write method follows the same sequence:
' connectDB, begin a transaction, build and run one command, then commit. On failure it rolls
' back, shows the message and closes the connection. check_User_Right upgrades an older database
' by reading each table's column list, adding missing columns and giving them starting values.
' Cmd, Trans, da and strSQL are instance fields, so each call overwrites what the previous call
' left in them.
Imports Modal
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class clsUserRights

    ''' <summary>
    ''' Every method runs on objConnect.conn, so one instance of this class uses one connection for
    ''' all of its work.
    ''' </summary>
    Private objConnect As New clsConnectDB
    Private Cmd As OleDbCommand
    ''' <summary>
    ''' Holds the most recent transaction begun by a write method. check_User_Right reads this field
    ''' but never begins a transaction of its own.
    ''' </summary>
    Private Trans As OleDbTransaction
    Private da As OleDbDataAdapter
    ''' <summary>
    ''' SelectbyUserID and check_User_Right each declare a local dt, which hides this field inside
    ''' those methods.
    ''' </summary>
    Private dt As New DataTable
    Private dtName As New DataTable
    Private strSQL As String

    ''' <summary>
    ''' Returns every User_Rights row whose UserName matches the trimmed argument. No match gives an
    ''' empty table. If Fill throws, the message is shown and the function returns Nothing, so
    ''' callers must handle both cases.
    ''' </summary>
    Public Function SelectbyUserID(ByVal UserName As String) As DataTable
        Dim dt As New DataTable
        ' ADO.NET refuses a new ConnectionString while the connection is open. This line is
        ' outside the Try, so that error goes to the caller instead of the message box.
        objConnect.conn.ConnectionString = clsConnectDB.strConnectionString
        Try
            da = New OleDbDataAdapter("Select * from User_Rights where UserName=? ", objConnect.conn)
            ' OleDb binds ? placeholders by position and ignores the parameter name. The value is
            ' trimmed, so " bob " is looked up as "bob".
            da.SelectCommand.Parameters.AddWithValue("@UserName", UserName.Trim)
            ' Fill opens a closed connection itself and closes it again afterwards. The explicit
            ' Close below therefore only matters if conn was already open.
            da.Fill(dt)
            objConnect.conn.Close()
            Return dt
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts one User_Rights row for obj. Only UserName goes in as a parameter; each right is
    ''' concatenated in as its string form, and a Boolean becomes True or False text, the same
    ''' literals VoucherUpdate writes. The values list must stay in the same order and count as the
    ''' column list.
    ''' </summary>
    Public Sub DBInsert(ByVal obj As clsUser)
        objConnect.connectDB()
        ' BeginTransaction needs an open connection, so this method relies on connectDB to open
        ' conn.
        Trans = objConnect.conn.BeginTransaction
        Try
            ' BackupPrompt is not taken from obj. The literal 0 between Delete_ACCode and
            ' Sale_Tax_Report always stores it as off for a new user, and DBUpdateBackupPrompt
            ' changes it later.
            strSQL = "Insert into User_Rights(UserName,Add_Customer,Edit_Customer,Import_Customer,Add_Payee,Edit_Payee,Import_Payee," + _
            "Add_User,Edit_User,Add_Deposit_Type,Add_Deposit_Detail,Import_Deposit_Detail,Add_Withdrawal_Type,Add_Withdrawal_Detail, " + _
            "Bank_Reconciliation,Bank_Reconciiation_Report,BankWise_Report,Deposit_Report,Postdated_Cheque_Report,PayeeWise_Report," + _
            "Print_LastCheque,Batch_Printing, Manage_ACCategory,Manage_ACCode,Edit_Voucher,Alignment,Company,Bank_Setup,Cancel_Cheque,Cancel_Voucher," + _
            "Edit_Deposit,BackupDB,Default_Printer,Voucher,Deposit_Receipt,Deposit_Print_Range,Config_Deposit_Receipt,Config_Voucher_Receipt,Config_Amount_Format,Add_Amount_Format," + _
            "Account_Report,Cheque_Book_Report,Delete_Cheque,Delete_Payee,Delete_Customer,Delete_ACCategory,Delete_ACCode,BackupPrompt,Sale_Tax_Report,Advanced_Search,Allow_Changed_Company,Save_User_Form," + _
            "Withdrawal_Report,Voucher_Items,Change_DB_Connection,Reset_Database,Setup_Printer,cheque_saveprint) " + _
            "values(?," & obj.AddCustomer & "," & obj.EditCustomer & "," & obj.ImportCustomer & "," & obj.AddPayee & "," & obj.EditPayee & "," & obj.ImportPayee & "," & obj.AddUser & "," & obj.EditUser & "," & obj.AddDeptType & "," & obj.AddDeptDetail & "," & obj.ImportDeptDetail & "," & obj.AddWithdwlType & "," & obj.AddWithdwlDetail & "," & obj.Recon & "," & obj.Rpt_Recon & "," _
            & obj.Rpt_BankWise & "," & obj.Rpt_Deposit & "," & obj.Rpt_PostdatedChq & "," & obj.Rpt_PayeeWise & "," & obj.PrintLastChq & "," & obj.BatchPrinting & "," & obj.ManageACCat & "," & obj.ManageACCode & "," & obj.EditVoucher & "," & obj.Alignment & "," & obj.Company & "," & obj.BankSetup & "," & obj.CancelChq & "," & obj.CancelVou & "," & obj.EditDeposit & ", " & obj.BackupDB & "," & obj.DefaultPrinter & _
            "," & obj.Voucher & "," & obj.DepositReceipt & "," & obj.DepositPrintRange & "," & obj.Config_Deposit_Receipt & "," & obj.Config_Voucher_Receipt & "," & obj.Config_Amount_Format & "," & obj.Add_Amount_Format & "," & obj.Account_Report & _
            "," & obj.Cheque_Book_Report & "," & obj.Delete_Cheque & "," & obj.Delete_Payee & "," & obj.Delete_Customer & "," & obj.Delete_ACCategory & "," & obj.Delete_ACCode & ",0," & obj.Sale_Tax_Report & "," & obj.Advanced_Search & "," & obj.Allow_Changed_Company & "," & obj.Save_User_Form & "," & obj.Withdrawal_Report & "," & obj.Voucher_Items & "," & obj.Change_DB_Connection & "," & obj.Reset_Database & "," & obj.Setup_Printer & "," & obj.Cheque_SavePrint & ")"

            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            ' A Nothing user name is sent as an empty string, so the ? parameter always has a
            ' value.
            Cmd.Parameters.AddWithValue("@UserName", If(obj.UserName, ""))
            ' ADO.NET rejects a command on a connection with a pending local transaction unless
            ' the command is assigned that transaction.
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            Trans.Commit()
        Catch ex As System.Exception
            ' Rollback is needed because the transaction was begun before the Try. Closing here
            ' and again after End Try is allowed, since Close on a closed connection does nothing.
            Trans.Rollback()
            objConnect.conn.Close()
            ' The error is shown and swallowed, so the caller gets no sign that the insert failed.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        objConnect.conn.Close()
    End Sub

    ''' <summary>
    ''' Overwrites the rights of every row with obj.UserName; no match updates zero rows and raises
    ''' no error. The SET list stops at Allow_Changed_Company, so BackupPrompt, Save_User_Form,
    ''' Withdrawal_Report, Voucher_Items, Change_DB_Connection, Reset_Database, Setup_Printer and
    ''' Cheque_SavePrint keep their stored values.
    ''' </summary>
    Public Sub DBUpdate(ByVal obj As clsUser)
        objConnect.connectDB()
        Trans = objConnect.conn.BeginTransaction
        Try
            ' The only ? is the one in the WHERE clause, so the single parameter added below binds
            ' to it.
            strSQL = "Update User_Rights set Add_Customer=" & obj.AddCustomer & ",Edit_Customer=" & obj.EditCustomer & ",Import_Customer=" & obj.ImportCustomer & ",Add_Payee=" & obj.AddPayee & ",Edit_Payee=" & obj.EditPayee & ",Import_Payee=" & obj.ImportPayee & ", Add_User=" & obj.AddUser & ",Edit_User=" & obj.EditUser & "," + _
            "Add_Deposit_Type=" & obj.AddDeptType & ",Add_Deposit_Detail=" & obj.AddDeptDetail & ",Import_Deposit_Detail=" & obj.ImportDeptDetail & ",Add_Withdrawal_Type=" & obj.AddWithdwlType & ", Add_Withdrawal_Detail=" & obj.AddWithdwlDetail & "," + _
            "Bank_Reconciliation=" & obj.Recon & ",Bank_Reconciiation_Report=" & obj.Rpt_Recon & ",BankWise_Report=" & obj.Rpt_BankWise & ",Deposit_Report=" & obj.Rpt_Deposit & "," + _
            "Postdated_Cheque_Report=" & obj.Rpt_PostdatedChq & ",PayeeWise_Report=" & obj.Rpt_PayeeWise & ",Print_LastCheque=" & obj.PrintLastChq & ",Batch_Printing=" & obj.BatchPrinting & ",Manage_ACCategory=" & obj.ManageACCat & ",Manage_ACCode=" & obj.ManageACCode & ",Edit_Voucher=" & obj.EditVoucher & ",Alignment=" & obj.Alignment & ",Company=" & obj.Company & ",Bank_Setup=" & obj.BankSetup & ",Cancel_Cheque=" & obj.CancelChq & ",Cancel_Voucher=" & obj.CancelVou & ",Edit_Deposit=" & obj.EditDeposit & "," + _
            "BackupDB=" & obj.BackupDB & ",Default_Printer=" & obj.DefaultPrinter & ",Voucher=" & obj.Voucher & ", Deposit_Receipt=" & obj.DepositReceipt & ", Deposit_Print_Range=" & obj.DepositPrintRange & ",Config_Deposit_Receipt=" & obj.Config_Deposit_Receipt & ",Config_Voucher_Receipt=" & obj.Config_Voucher_Receipt & ",Config_Amount_Format=" & obj.Config_Amount_Format & ",Add_Amount_Format=" & obj.Add_Amount_Format & ",Account_Report=" & obj.Account_Report & "," + _
            "Cheque_Book_Report=" & obj.Cheque_Book_Report & ",Delete_Cheque=" & obj.Delete_Cheque & ",Delete_Payee=" & obj.Delete_Payee & ",Delete_Customer=" & obj.Delete_Customer & ",Delete_ACCategory=" & obj.Delete_ACCategory & "," + _
            "Delete_ACCode=" & obj.Delete_ACCode & ",Sale_Tax_Report=" & obj.Sale_Tax_Report & ",Advanced_Search=" & obj.Advanced_Search & ",Allow_Changed_Company=" & obj.Allow_Changed_Company & " where UserName=?"
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Parameters.AddWithValue("@UserName", If(obj.UserName, ""))
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            Trans.Commit()
        Catch ex As System.Exception
            Trans.Rollback()
            objConnect.conn.Close()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        objConnect.conn.Close()
    End Sub
    ''' <summary>
    ''' The same integer both picks the flag and names the company. For example, 1 sets
    ''' VoucherActive True where CompID=1, while 5 sets it False where CompID=5. A company other
    ''' than 1 can therefore only be set inactive.
    ''' </summary>
    Public Sub VoucherUpdate(ByVal obj As Integer) 'User Right
        objConnect.connectDB()
        Trans = objConnect.conn.BeginTransaction
        Try
            If obj = 1 Then
                strSQL = "Update Voucher_Setup set VoucherActive=True where CompID=" & obj & ""
            Else
                strSQL = "Update Voucher_Setup set VoucherActive=False where CompID=" & obj & ""
            End If

            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            Trans.Commit()
        Catch ex As System.Exception
            Trans.Rollback()
            objConnect.conn.Close()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        objConnect.conn.Close()
    End Sub

    ''' <summary>
    ''' Deletes every User_Rights row for the given name inside a transaction. An unknown name
    ''' deletes nothing and raises no error.
    ''' </summary>
    Public Sub DBDelete(ByVal UserName As String)
        objConnect.connectDB()
        Trans = objConnect.conn.BeginTransaction
        Try
            strSQL = "Delete from User_Rights where UserName=? "

            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Parameters.AddWithValue("@UserName", If(UserName, ""))
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            Trans.Commit()
        Catch ex As System.Exception
            Trans.Rollback()
            objConnect.conn.Close()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        objConnect.conn.Close()
    End Sub

    ''' <summary>
    ''' Changes only the BackupPrompt flag for one user. prompt is spliced in as True or False text,
    ''' and the name goes through the positional parameter.
    ''' </summary>
    Public Sub DBUpdateBackupPrompt(ByVal prompt As Boolean, ByVal uname As String)
        objConnect.connectDB()
        Trans = objConnect.conn.BeginTransaction
        Try
            strSQL = "Update User_Rights set BackupPrompt=" & prompt & " where UserName=?"
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Parameters.AddWithValue("@UserName", If(uname, ""))
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            Trans.Commit()
        Catch ex As System.Exception
            Trans.Rollback()
            objConnect.conn.Close()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        objConnect.conn.Close()
    End Sub
    ''' <summary>
    ''' Same pattern as DBUpdateBackupPrompt, but for the Save_User_Form column.
    ''' </summary>
    Public Sub DBUpdateSave_User_Form(ByVal saveUserForm As Boolean, ByVal uname As String)
        objConnect.connectDB()
        Trans = objConnect.conn.BeginTransaction
        Try
            strSQL = "Update User_Rights set Save_User_Form=" & saveUserForm & " where UserName=?"
            Cmd = New OleDbCommand(strSQL, objConnect.conn)
            Cmd.Parameters.AddWithValue("@UserName", If(uname, ""))
            Cmd.Transaction = Trans
            Cmd.ExecuteNonQuery()
            Trans.Commit()
        Catch ex As System.Exception
            Trans.Rollback()
            objConnect.conn.Close()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        objConnect.conn.Close()
    End Sub


    ''' <summary>
    ''' Upgrades the schema in stages. User_Rights has four column groups; each is checked by
    ''' filling a DataTable from Select * just to read its Columns, and Fill builds the columns even
    ''' when there are no rows. Bank and AmountFormat are checked the same way afterwards. If any
    ''' one name of a group is present, the whole group counts as present. Only when none are
    ''' present are all of that group's columns added, plus starting values where the group sets
    ''' them.
    ''' </summary>
    Public Sub check_User_Right()
        Try
            Dim flag, flag_Bank_Detail, flag_User_Right_New, flag_User_Right_NewPrinting, flag_AmountFormat As Boolean
            Dim column As DataColumn
            Dim dt, dt1, dt2 As DataTable
            flag = False : dt = New DataTable : dt1 = New DataTable : dt2 = New DataTable
            ' A connection string is needed before the first Fill. Fill opens and closes the
            ' connection itself, so conn is closed again when the checks finish.
            objConnect.conn.ConnectionString = clsConnectDB.strConnectionString
            da = New OleDbDataAdapter("Select * from User_Rights", objConnect.conn)
            da.Fill(dt)
            For Each column In dt.Columns
                ' Six names are tested with Or, and Exit For stops at the first hit.
                If column.ColumnName = "Delete_Cheque" Or column.ColumnName = "Delete_Payee" Or column.ColumnName = "Delete_Customer" Or column.ColumnName = "Delete_ACCategory" Or column.ColumnName = "Delete_ACCode" Or column.ColumnName = "BackupPrompt" Then
                    flag = True
                    Exit For
                End If
            Next

            If flag = False Then
                ' ALTER TABLE runs through ExecuteNonQuery, which needs an open connection. Once
                ' opened here, conn stays open for the later Fill calls, because Fill leaves an
                ' open connection open.
                If objConnect.conn.State = ConnectionState.Closed Then
                    objConnect.conn.Open()
                End If
                ' Each command is assigned whatever Trans holds from an earlier call on this
                ' instance, which is Nothing on a fresh instance.
                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Delete_Cheque] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Delete_Payee] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Delete_Customer] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Delete_ACCategory] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Delete_ACCode] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [BackupPrompt] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()
            End If

            '-----------------------------------(User_Right Existence Check)--------------------
            flag_User_Right_New = False
            ' The second group is Sale_Tax_Report and Advanced_Search, checked against a fresh
            ' table so the columns added above are seen.
            Dim dt_UR As New DataTable
            Dim column_UR As DataColumn
            da = New OleDbDataAdapter("Select * from User_Rights", objConnect.conn)
            da.Fill(dt_UR)
            For Each column_UR In dt_UR.Columns
                If column_UR.ColumnName = "Sale_Tax_Report" Or column_UR.ColumnName = "Advanced_Search" Then
                    flag_User_Right_New = True
                    Exit For
                End If
            Next

            If flag_User_Right_New = False Then
                If objConnect.conn.State = ConnectionState.Closed Then
                    objConnect.conn.Open()
                End If
                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Sale_Tax_Report] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Advanced_Search] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()
            End If

            ' The third group is Allow_Changed_Company and Save_User_Form.
            flag_User_Right_NewPrinting = False
            Dim dt_UR_New As New DataTable
            Dim column_UR_New As DataColumn
            da = New OleDbDataAdapter("Select * from User_Rights", objConnect.conn)
            da.Fill(dt_UR_New)
            For Each column_UR_New In dt_UR_New.Columns
                If column_UR_New.ColumnName = "Allow_Changed_Company" Or column_UR_New.ColumnName = "Save_User_Form" Then
                    flag_User_Right_NewPrinting = True
                    Exit For
                End If
            Next

            If flag_User_Right_NewPrinting = False Then
                If objConnect.conn.State = ConnectionState.Closed Then
                    objConnect.conn.Open()
                End If

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Allow_Changed_Company] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Save_User_Form] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                Dim flag_u As Boolean = True
                ' Gives rows named admin or Admin the delete rights, the second-group rights and
                ' Allow_Changed_Company. Save_User_Form and BackupPrompt are left unset.
                strSQL = "Update User_Rights set Delete_Cheque=" & flag_u & ",Delete_Payee=" & flag_u & ",Delete_Customer=" & flag_u & ",Delete_ACCategory=" & flag_u & ",Delete_ACCode=" & flag_u & ",Sale_Tax_Report=" & flag_u & ",Advanced_Search=" & flag_u & ",Allow_Changed_Company=" & flag_u & " where UserName='admin' or UserName='Admin'"
                If objConnect.conn.State = ConnectionState.Closed Then
                    objConnect.conn.Open()
                End If
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

            End If
            ' Fills the same dt used for the first check. Fill adds any columns the table does not
            ' have yet, so this dt also shows the columns added since then.
            da = New OleDbDataAdapter("Select * from User_Rights", objConnect.conn)
            da.Fill(dt)
            flag = False
            For Each column In dt.Columns
                ' The fourth group is Withdrawal_Report through Cheque_SavePrint. Any one of the
                ' six names being present skips adding all of them.
                If column.ColumnName = "Withdrawal_Report" Or column.ColumnName = "Voucher_Items" Or column.ColumnName = "Change_DB_Connection" Or column.ColumnName = "Reset_Database" Or column.ColumnName = "Setup_Printer" Or column.ColumnName = "Cheque_SavePrint" Then
                    flag = True
                    Exit For
                End If
            Next

            If flag = False Then

                If objConnect.conn.State = ConnectionState.Closed Then
                    objConnect.conn.Open()
                End If
                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Withdrawal_Report] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Voucher_Items] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Change_DB_Connection] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Reset_Database] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Setup_Printer] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "ALTER TABLE User_Rights ADD COLUMN [Cheque_SavePrint] Bit"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                Dim flag_u As Boolean = True
                ' This update has no WHERE clause, so every existing user receives all six new
                ' rights as True.
                strSQL = "Update User_Rights set Withdrawal_Report=" & flag_u & ",Voucher_Items=" & flag_u & ",Change_DB_Connection=" & flag_u & ",Reset_Database=" & flag_u & ",Setup_Printer=" & flag_u & ",Cheque_SavePrint=" & flag_u & ""
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()
            End If
            ' Only the rows are cleared; dt keeps its columns.
            dt.Rows.Clear()

            '---------------------------------------(Bank_Detail)------------------------------------------

            da = New OleDbDataAdapter("Select * from Bank", objConnect.conn)
            ' Reads Bank only to learn whether it already has AmountFormat.
            da.Fill(dt1)
            Dim column_BanK As DataColumn
            flag_Bank_Detail = False
            For Each column_BanK In dt1.Columns
                If column_BanK.ColumnName = "AmountFormat" Then
                    flag_Bank_Detail = True
                    Exit For
                End If
            Next

            If flag_Bank_Detail = False Then

                If objConnect.conn.State = ConnectionState.Closed Then
                    objConnect.conn.Open()
                End If
                ' Adds AmountFormat as a Number column and sets it to 1 for every existing bank
                ' row.
                strSQL = "ALTER TABLE Bank ADD COLUMN [AmountFormat] Number"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "Update Bank set AmountFormat=1"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

            End If

            '-----------------------------------(New Amount Format in AmountFormat Table)-------------
            dt.Rows.Clear()
            ' Checks AmountFormat for NoOfDigit. This check also controls whether the detail rows
            ' of format 1 are rebuilt below.
            da = New OleDbDataAdapter("Select * from AmountFormat", objConnect.conn)
            da.Fill(dt2)
            Dim column_AmountFormat As DataColumn
            flag_AmountFormat = False
            For Each column_AmountFormat In dt2.Columns
                If column_AmountFormat.ColumnName = "NoOfDigit" Then
                    flag_AmountFormat = True
                    Exit For
                End If
            Next
            If flag_AmountFormat = False Then
                If objConnect.conn.State = ConnectionState.Closed Then
                    objConnect.conn.Open()
                End If
                ' Adds NoOfDigit and sets it to 2 for every existing format row.
                strSQL = "ALTER TABLE AmountFormat ADD COLUMN [NoOfDigit] Number"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "Update AmountFormat set NoOfDigit=2"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                ' Deletes format 1's detail rows before inserting, so rebuilding never leaves
                ' duplicates.
                strSQL = "Delete from AmountFormatDetail where FormatID=1"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                ' Five rows are inserted for format 1, each with Size 3. Sequence runs 5 for
                ' Hundred down to 1 for Trillion, so ordering by Sequence puts Trillion first.
                strSQL = "insert into AmountFormatDetail([FormatID],[AmountName],[Size],[Sequence])values(1,'Hundred',3,5)"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "insert into AmountFormatDetail([FormatID],[AmountName],[Size],[Sequence])values(1,'Thousand',3,4)"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "insert into AmountFormatDetail([FormatID],[AmountName],[Size],[Sequence])values(1,'Million',3,3)"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "insert into AmountFormatDetail([FormatID],[AmountName],[Size],[Sequence])values(1,'Billion',3,2)"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()

                strSQL = "insert into AmountFormatDetail([FormatID],[AmountName],[Size],[Sequence])values(1,'Trillion',3,1)"
                Cmd = New OleDbCommand(strSQL, objConnect.conn)
                Cmd.Transaction = Trans
                Cmd.ExecuteNonQuery()
                ' Commit only runs when Trans refers to a transaction still attached to a
                ' connection. One already committed or rolled back has no Connection, and then
                ' nothing is committed here.
                If Trans IsNot Nothing AndAlso Trans.Connection IsNot Nothing Then Trans.Commit()
            End If
        Catch ex As System.Exception
            ' Any failure stops the rest of the upgrade at that step. It is only shown, not
            ' rethrown, and this method does no rollback.
            objConnect.conn.Close()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Closes conn after the upgrade, including when an earlier step opened it for ALTER TABLE.
        objConnect.conn.Close()
    End Sub

End Class
