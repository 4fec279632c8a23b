' Records a deposit receipt and opens it for printing. Load applies the saved language, builds the
' two-column bank account table, then fills the customer, deposit type and bank account combos.
' Save reads the payment method, validates the inputs and resolves the payee, either an existing
' customer or a newly inserted one. It then inserts the deposit with the next receipt number and
' opens PrintDeposit for the deposit with the largest DepositID. Finally it resets the inputs and
' reloads the combos, so the shared DataTables and dtBankAcct's columns must survive repeated
' reloads.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Namespace ValmeRex
Public Class frmDepositReceipt
    Dim oBLCustomer As New BL.clsCustomer_Payee
    Dim oBLDepositType As New BL.clsDepositType
    Dim oBLAccount As New BL.clsAccount
    Dim oBLDeposit As New BL.clsDepositDetail

    Dim oCustomer As New Modal.clsCustomer_Payee
    Dim oDeposit As New Modal.clsDepositDetail

    Dim dtCustomer As New DataTable
    Dim dtDepositType As New DataTable
    Dim dtAccount As New DataTable
    ''' <summary>
    ''' Built here rather than loaded, so that each account's two fields can be joined into one
    ''' display string for ddlBankAccount.
    ''' </summary>
    Dim dtBankAcct As New DataTable
    Dim dtDeposit As New DataTable
    Dim dtReport As New DataTable

    Dim dr As DataRow
    Dim drReceiptNo() As DataRow
    Dim drReport As DataRow

    Dim dt As New DataTable

    ''' <summary>
    ''' Payment method chosen at save time. It is set only when a radio is on, so otherwise it keeps
    ''' the value from the last save and is empty only before the first one.
    ''' </summary>
    Dim type As String = ""

    Public Sub frmDepositReceipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ChangeLanguage(SubMain.App_Language)
            ' Parenting the labels to PictureBox1 makes them draw over the picture; the Left/Top
            ' values below are therefore relative to the picture box, not the form.
            Me.lblHeader1.Parent = Me.PictureBox1
            Me.lblHearder2.Parent = Me.PictureBox1
            Me.lblHeader1.Left = 100
            Me.lblHeader1.Top = 15
            Me.lblHearder2.Left = 100
            Me.lblHearder2.Top = 33
            dtpReceiptDate.Value = Date.Today.Date
            btnPrintRange.Enabled = DepositPrintRange
            ' createTemp must run before add_Combos, because add_Combos writes the BankAcct and
            ' AccountID columns that createTemp defines.
            createTemp()
            add_Combos()
            dtDeposit = oBLDeposit.SelectAll
            dtDeposit.DefaultView.Sort = "DepositID"
            dr = dtDeposit.NewRow
            drReceiptNo = dtDeposit.Select("DepositID=Max(DepositID)")

            AddHandler btnSave.MouseMove, AddressOf Label_Over
            AddHandler btnSave.MouseLeave, AddressOf Label_Leave
            AddHandler btnPrintRange.MouseMove, AddressOf Label_Over
            AddHandler btnPrintRange.MouseLeave, AddressOf Label_Leave
            AddHandler btnClose.MouseMove, AddressOf Label_Over
            AddHandler btnClose.MouseLeave, AddressOf Label_Leave
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Applies localized resources to the form, each top-level control, and the direct children of
    ''' Panel, RadPanel and PictureBox controls; controls nested any deeper are not reached.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        SubMain.Language = lang

        Dim CurrentCultureInfo As New System.Globalization.CultureInfo(lang)
        Dim CurrentComponentResourceManager As New System.ComponentModel.ComponentResourceManager(Me.GetType)
        CurrentComponentResourceManager.ApplyResources(Me, "$this", CurrentCultureInfo)

        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is Panel Or TypeOf ctrl Is RadPanel Or TypeOf ctrl Is PictureBox Then
                For Each c As Control In ctrl.Controls
                    CurrentComponentResourceManager.ApplyResources(c, c.Name, CurrentCultureInfo)
                Next
            End If
            CurrentComponentResourceManager.ApplyResources(ctrl, ctrl.Name, CurrentCultureInfo)
        Next

    End Sub
    ''' <summary>
    ''' Called on load and after each save. Clear only removes rows, so dtBankAcct keeps its columns
    ''' and the loop below does not duplicate accounts.
    ''' </summary>
    Private Sub add_Combos()
        dtCustomer.Clear()
        dtDepositType.Clear()
        dtAccount.Clear()
        dtBankAcct.Clear()
        dtBankAcct.Clear()
        dtCustomer = oBLCustomer.Cust_SelectByCompID(CompID)
        ddlCustomer.DataSource = dtCustomer
        ddlCustomer.DisplayMember = "Name"
        ddlCustomer.ValueMember = "ID"

        dtDepositType = oBLDepositType.SelectAll
        ddlDepositType.DataSource = dtDepositType
        ddlDepositType.DisplayMember = "DepositName"
        ddlDepositType.ValueMember = "DepositTypeID"
        ' A CompID of 0 lists every active account; any other value lists that company's accounts.
        If CompID = 0 Then
            dtAccount = oBLAccount.SelectActive
        Else
            dtAccount = oBLAccount.SelectByCompID(CompID)
        End If

        ' Each account row (7, "001", "Main") becomes AccountID "7" with display text "Main-001",
        ' which joins column 2, a dash and column 1.
        For i As Integer = 0 To dtAccount.Rows.Count - 1
            dr = dtBankAcct.NewRow
            dr("AccountID") = dtAccount.Rows(i)(0).ToString
            dr("BankAcct") = dtAccount.Rows(i)(2).ToString & "-" & dtAccount.Rows(i)(1).ToString
            dtBankAcct.Rows.Add(dr)
        Next

        ddlBankAccount.DataSource = dtBankAcct
        ddlBankAccount.DisplayMember = "BankAcct"
        ddlBankAccount.ValueMember = "AccountID"

    End Sub
    Private Sub createTemp()
        dtBankAcct.Columns.Clear()
        dtBankAcct.Columns.Add("BankAcct")
        dtBankAcct.Columns.Add("AccountID")
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
    ''' <summary>
    ''' Checks run in order and only the first failure is shown. A deposit dated today passes; only
    ''' dates after today are rejected.
    ''' </summary>
    Private Function check_nullvalue() As Boolean
        If type = "" Then
            MessageBox.Show("Please select the payment method - CASH/ CHEQUE/ NETS.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf UCAmount.TextBox.Text = "" Then
            MessageBox.Show("Please enter Amount.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf (dtpReceiptDate.Value.Date > Date.Today.Date) Then
            MessageBox.Show("Deposit Date cannot be greater than System Date.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub RadLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadLabel5.Click

    End Sub

    ''' <summary>
    ''' Hover highlight that Load attaches to the Save, Print Range and Close buttons; Label_Leave
    ''' undoes it.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim btn As Control = CType(sender, Control)
            Me.Cursor = Cursors.Hand
            btn.BackColor = Color.Gold
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Label_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim btn As Control = CType(sender, Control)
            Me.Cursor = Cursors.Default
            btn.BackColor = Color.Transparent
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim edt As New DataTable
            ' Exactly one payment method is expected to be on; the first one found, checked in the
            ' order Cash, Nets, Cheque, wins.
            If rdoCash.ToggleState = Enumerations.ToggleState.On Then
                type = "Cash"
            ElseIf rdoNets.ToggleState = Enumerations.ToggleState.On Then
                type = "Nets"
            ElseIf rdoCheque.ToggleState = Enumerations.ToggleState.On Then
                type = "Cheque"
            End If

            If check_nullvalue() Then
                ' If no bank account or deposit type is selected, CInt throws. The outer Catch
                ' shows the error message, and nothing is saved.
                oDeposit.AccountID = CInt(ddlBankAccount.SelectedValue)
                oDeposit.DepositDate = dtpReceiptDate.Value.Date
                oDeposit.Amount = CDbl(UCAmount.TextBox.Text)
                oDeposit.DepositTypeID = CInt(ddlDepositType.SelectedValue)
                ' An exception while resolving the customer is caught here, the error is shown,
                ' and the deposit is not inserted.
                Try
                    If (rdoNew.IsChecked) = True Then
                        If txtCustomer.Text = Nothing Then
                            MessageBox.Show("Please enter Customer Name.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return
                        End If
                        Dim payeename As String = txtCustomer.Text
                        ' Single quotes are doubled so the name can sit inside the quoted literal
                        ' of the DataTable Select filter; O'Neil becomes O''Neil.
                        If payeename.Contains(txtCustomer.Text) Then
                            payeename = Replace(payeename, "'", "''")
                        End If

                        edt = oBLCustomer.Cust_SelectAll
                        ' Matching is on the exact name against every customer returned by
                        ' Cust_SelectAll, not only those of the current company.
                        Dim drSameName() As DataRow = edt.Select("Name='" & payeename & "'")
                        If drSameName.Length = 0 Then
                            oCustomer.Name = txtCustomer.Text
                            oCustomer.Type = "Customer"
                            oCustomer.CompID = SubMain.CompID
                            ' After the insert the table is read again and searched by the same
                            ' name, because the new customer's ID is taken from that re-read row.
                            oBLCustomer.DBInsert(oCustomer)


                            edt.Clear()
                            edt = oBLCustomer.Cust_SelectAll
                            Dim drcus() As DataRow = edt.Select("Name='" & payeename & "'")
                            oDeposit.PayeeID = CInt(drcus(0)("ID").ToString)
                        Else
                            MessageBox.Show("Customer Name already exist in database. Please select from database.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return
                        End If
                    Else
                        oDeposit.PayeeID = CInt(ddlCustomer.SelectedValue)
                    End If

                Catch ex As Exception
                    MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End Try

                ' Cash and Nets clear and disable the bank/cheque box, so their description is the
                ' method plus a trailing space; Cheque gives e.g. "Cheque 123456".
                oDeposit.Description = type & " " & txtBank_ChqNo.Text
                oDeposit.ReconDate = dtpReceiptDate.Value.Date
                ' New deposits start unreconciled, with the reconciliation date set to the deposit
                ' date.
                oDeposit.ReconStatus = "NOT CLEAR"
                ' Takes the value returned for the deposit's year and company and adds one, so a
                ' returned 41 gives receipt 42.
                oDeposit.ReceiptNo = oBLDeposit.GetReceiptNoByCompYear(oDeposit.DepositDate.Year, SubMain.CompID) + 1
                oDeposit.ReceiptYear = oDeposit.DepositDate.Year
                oBLDeposit.DBInsert(oDeposit)


                MessageBox.Show("Deposit has been saved successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                dtDeposit.Clear()
                dtDeposit = oBLDeposit.SelectAll
                ' The row with the largest DepositID is taken as the deposit just inserted, and
                ' its first column is the ID handed to PrintDeposit.
                drReceiptNo = dtDeposit.Select("DepositID=Max(DepositID)")
                My.Forms.PrintDeposit.DepositID = CInt(drReceiptNo(0)(0).ToString)
                My.Forms.PrintDeposit.Show()

                ' Turning Cash on also fires rdoCash_ToggleStateChanged, which disables and clears
                ' the bank/cheque box for the next entry.
                rdoCash.ToggleState = Enumerations.ToggleState.On
                rdoCheque.ToggleState = Enumerations.ToggleState.Off
                rdoNets.ToggleState = Enumerations.ToggleState.Off
                txtBank_ChqNo.Text = ""
                UCAmount.TextBox.Text = ""
                ' Reloads the combos so that a customer inserted by this save shows up in
                ' ddlCustomer.
                add_Combos()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The form is hosted as a control inside the main form's SplitPanel2, so closing means
    ''' removing it from there.
    ''' </summary>
    Private Sub btnClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        My.Forms.FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    Private Sub btnPrintRange_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintRange.Click
        ' Opened modally, so this form waits until the range dialog is closed.
        My.Forms.FrmDepositPrintRange.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the customer combo only while the database option is checked;
    ''' rdoNew_ToggleStateChanged shows the free-text box instead.
    ''' </summary>
    Private Sub rdoDatabase_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDatabase.ToggleStateChanged
        Try
            If rdoDatabase.IsChecked = True Then
                ddlCustomer.Visible = True
            Else
                ddlCustomer.Visible = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub rdoNew_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoNew.ToggleStateChanged
        Try
            If rdoNew.IsChecked = True Then
                txtCustomer.Visible = True
            Else
                txtCustomer.Visible = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmDepositReceipt_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Enter

    End Sub


    ''' <summary>
    ''' Cash and Nets carry no bank or cheque number, so the box is disabled and emptied; Cheque
    ''' re-enables it but keeps whatever text remains.
    ''' </summary>
    Private Sub rdoCash_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoCash.ToggleStateChanged
        txtBank_ChqNo.Enabled = False
        txtBank_ChqNo.Text = ""
    End Sub

    Private Sub rdoNets_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoNets.ToggleStateChanged
        txtBank_ChqNo.Enabled = False
        txtBank_ChqNo.Text = ""
    End Sub

    Private Sub rdoCheque_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoCheque.ToggleStateChanged
        txtBank_ChqNo.Enabled = True
    End Sub
End Class
End Namespace
