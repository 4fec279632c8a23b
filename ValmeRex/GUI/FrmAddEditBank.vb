' Provides the add/edit dialog for a bank record and the routines that follow a save. The caller
' sets Status ("Save" or "Update"), CountryCode and, for an edit, fills the text boxes before the
' form loads, since Load reads them. On OK, btnAdd_Click validates input with Check_Null, builds
' the bank code, checks dtBank for duplicates and inserts or updates the bank. A new bank also
' gets its default cheque alignment rows from save_alignment. The main form's tree is then
' refreshed and the dialog closes. add_nodes rebuilds the main form's bank-account tree from the
' account table.
Namespace GUI
Public Class FrmAddEditBank
    Dim oBLBank As New BL.clsBank
    Dim oBank As New Modal.clsBank
    Dim oBLAlignDetail As New BL.clsAlignmentDetail
    Dim oAlignDetail As New Modal.clsAlignmentDetails

    ''' <summary>
    ''' Copied into the bank record on save, so the caller must set it before OK is pressed.
    ''' </summary>
    Public CountryCode As Integer
    ''' <summary>
    ''' Chooses the branch in Load and in btnAdd_Click: "Save" means a new bank and "Update" an
    ''' edit.
    ''' </summary>
    Public Status As String
    ''' <summary>
    ''' Set in Load from the code box's initial text when editing, and sent with the bank as
    ''' OldBankCode, so an update carries both the code the form opened with and the possibly edited
    ''' one.
    ''' </summary>
    Public oldBankCode As String
    ''' <summary>
    ''' The bank's amount format (Bank.AmountFormat), kept as the caller hands it in; a new bank
    ''' gets 1.
    ''' </summary>
    Public selectNuformat As Integer = 1
    ''' <summary>
    ''' Reloaded on every OK click so the duplicate check sees banks saved since the form opened.
    ''' </summary>
    Private dtBank As New DataTable
    ''' <summary>
    ''' The final code, with any demo suffix, shared with save_alignment, which keys every alignment
    ''' row by it.
    ''' </summary>
    Dim BankCode As String
    ''' <summary>
    ''' Row buffer reused by add_nodes; btnAdd_Click declares its own local array of the same name.
    ''' </summary>
    Dim dr As DataRow
    Dim dttempAccount As New DataTable
    Dim dtAct As New DataTable
    Dim oBLAccount As New BL.clsAccount

    ''' <summary>
    ''' The bank row is written before the alignment rows that carry its code, and success is
    ''' reported only after every write returns; any exception is shown in a message box and leaves
    ''' the dialog open.
    ''' </summary>
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        Try
            dtBank.Clear()
            dtBank = oBLBank.SelectAll
            If Check_Null() = True Then
                ' When CompID is 1 the code gets a "(Demo)" suffix unless the user already typed
                ' it, e.g. "ABC" becomes "ABC(Demo)" while "ABC(Demo)" stays as is.
                If CompID = 1 Then
                    If txtBankCode.Text.Contains("(Demo)") = False Then
                        oBank.BankCode = txtBankCode.Text & "(Demo)"
                        BankCode = txtBankCode.Text & "(Demo)"
                    Else
                        oBank.BankCode = txtBankCode.Text
                        BankCode = txtBankCode.Text
                    End If
                Else
                    oBank.BankCode = txtBankCode.Text
                    BankCode = txtBankCode.Text
                End If
                
                oBank.Description = txtBankName.Text
                oBank.CountryCode = CountryCode
                oBank.OldBankCode = oldBankCode
                oBank.Active = True
                oBank.AmountFormat = selectNuformat
                
                ' Apostrophes are doubled for the DataTable filter syntax, e.g. O'Neil becomes
                ' BankCode='O''Neil', so a quote in the code can't break the expression.
                Dim dr() As DataRow = dtBank.Select("BankCode='" & BankCode.Replace("'", "''") & "'")
                If Status = "Save" Then
                    ' The duplicate check applies only to new banks; an update writes without
                    ' consulting dr.
                    If dr.Length > 0 Then
                        MessageBox.Show("Bank Code already exist in database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else
                        oBLBank.DBInsert(oBank)
                        save_alignment()
                        ' Its default template is written as the new company wizard writes its bank's.
                        frmWizardFormUC.save_alignment(BankCode)
                    End If
                ElseIf Status = "Update" Then
                    oBLBank.DBUpdate(oBank)
                End If
                MessageBox.Show("Bank information has been saved successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                FrmMainForm.add_nodes()
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Columns are dropped and re-added on each call, so repeated refreshes never add the same
    ''' column twice.
    ''' </summary>
    Private Sub addcolumn_dttempAccount()
        dttempAccount.Clear()
        dttempAccount.Columns.Clear()
        dttempAccount.Columns.Add("BankAccount")
        dttempAccount.Columns.Add("AccountID")
    End Sub

    ''' <summary>
    ''' Each account becomes a radio-button node labelled bank code, hyphen, account number (bank
    ''' "ABC" with account "123" gives "ABC-123") whose Value is the AccountID as text.
    ''' </summary>
    Public Sub add_nodes()
        Dim node As Telerik.WinControls.UI.RadTreeNode

        addcolumn_dttempAccount()
        dttempAccount.Rows.Clear()
        dtAct.Rows.Clear()

        ' CompID 0 loads every active account; any other value loads only that company's accounts.
        If CompID = 0 Then
            dtAct = oBLAccount.SelectActive()
        Else
            dtAct = oBLAccount.SelectByCompID(CompID)
        End If
        
        For xRow As Integer = 0 To dtAct.Rows.Count - 1
            dr = dttempAccount.NewRow
            dr(0) = dtAct.Rows(xRow).Item("BankCode").ToString & "-" & dtAct.Rows(xRow).Item("AccountNumber").ToString
            dr(1) = dtAct.Rows(xRow).Item("AccountID")
            dttempAccount.Rows.Add(dr)
        Next
        

        ' The tree is emptied first, so each call fully replaces its nodes rather than appending.
        FrmMainForm.tvBankAccount.Nodes.Clear()
        For iRow As Integer = 0 To dttempAccount.Rows.Count - 1
            Dim nd As New Telerik.WinControls.UI.RadTreeNode(dttempAccount.Rows(iRow).Item(0).ToString)
            nd.CheckType = Telerik.WinControls.UI.CheckType.RadioButton
            nd.Value = dttempAccount.Rows(iRow).Item(1).ToString
            FrmMainForm.tvBankAccount.Nodes.Add(nd)
        Next

        ' The grey "Add Bank Account" node is added last, so it always sits below every account
        ' node.
        node = New Telerik.WinControls.UI.RadTreeNode("Add Bank Account")
        node.BackColor = Color.Gray
        node.BackColor2 = Color.Gray
        node.BorderColor = Color.Gray
        node.ForeColor = Color.White
        FrmMainForm.tvBankAccount.Nodes.Add(node)

    End Sub

    ''' <summary>
    ''' Writes 16 alignment rows for the new bank through one shared oAlignDetail object, so
    ''' QuickAlign and DateUpdated, set once at the top, are carried by every row. It depends on
    ''' btnAdd_Click having set BankCode first.
    ''' </summary>
    Private Sub save_alignment()

        oAlignDetail.QuickAlign = "CR"
        oAlignDetail.DateUpdated = "01/01/2011"
        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblACPay"
        oAlignDetail.Left = 345
        oAlignDetail.Top = 15
        oAlignDetail.Width = 105
        oAlignDetail.Height = 45
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblRecipient"
        oAlignDetail.Left = 40
        oAlignDetail.Top = 100
        oAlignDetail.Width = 277
        oAlignDetail.Height = 23
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblAmountWord1"
        oAlignDetail.Left = 65
        oAlignDetail.Top = 143
        oAlignDetail.Width = 346
        oAlignDetail.Height = 23
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblAmountWord2"
        oAlignDetail.Left = 15
        oAlignDetail.Top = 181
        oAlignDetail.Width = 395
        oAlignDetail.Height = 23
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblAmount"
        oAlignDetail.Left = 465
        oAlignDetail.Top = 136
        oAlignDetail.Width = 139
        oAlignDetail.Height = 23
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblLine"
        oAlignDetail.Left = 425
        oAlignDetail.Top = 110
        oAlignDetail.Width = 37
        oAlignDetail.Height = 3
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblCompany"
        oAlignDetail.Left = 384
        oAlignDetail.Top = 217
        oAlignDetail.Width = 277
        oAlignDetail.Height = 23
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblAuthorizedPerson"
        oAlignDetail.Left = 385
        oAlignDetail.Top = 246
        oAlignDetail.Width = 277
        oAlignDetail.Height = 23
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        ' The six date boxes share Top 10, width 25 and height 27 and step 30 to the right from
        ' Left 485: 485, 515, 545, 575, 605, 635.
        oAlignDetail.ControlName = "lblD1"
        oAlignDetail.Left = 485
        oAlignDetail.Top = 10
        oAlignDetail.Width = 25
        oAlignDetail.Height = 27
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblD2"
        oAlignDetail.Left = 515
        oAlignDetail.Top = 10
        oAlignDetail.Width = 25
        oAlignDetail.Height = 27
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblM1"
        oAlignDetail.Left = 545
        oAlignDetail.Top = 10
        oAlignDetail.Width = 25
        oAlignDetail.Height = 27
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblM2"
        oAlignDetail.Left = 575
        oAlignDetail.Top = 10
        oAlignDetail.Width = 25
        oAlignDetail.Height = 27
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblY1"
        oAlignDetail.Left = 605
        oAlignDetail.Top = 10
        oAlignDetail.Width = 25
        oAlignDetail.Height = 27
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "lblY2"
        oAlignDetail.Left = 635
        oAlignDetail.Top = 10
        oAlignDetail.Width = 25
        oAlignDetail.Height = 27
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "pLayout"
        oAlignDetail.Left = 160
        oAlignDetail.Top = 24
        oAlignDetail.Width = 690
        oAlignDetail.Height = 350
        oAlignDetail.FontName = "Tahoma"
        oAlignDetail.FontSize = 9
        oAlignDetail.FontBold = False
        oAlignDetail.BgImage = ""
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

        ' Only the key, ShowGrid and Orientation are set here, so the pGrid row is written with
        ' the position, size and font still on the shared object from the pLayout row (160, 24,
        ' 690 by 350, Tahoma 9).
        oAlignDetail.BankCode = BankCode
        oAlignDetail.ControlName = "pGrid"
        oAlignDetail.ShowGrid = False
        oAlignDetail.Orientation = "L"
        oBLAlignDetail.DBInsert(oAlignDetail)

    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message and focuses that
    ''' box. Only a truly empty string counts as missing, so spaces pass; each field may hold at
    ''' most 249 characters.
    ''' </summary>
    Private Function Check_Null() As Boolean
        If txtBankCode.Text = "" Then
            MessageBox.Show("Please enter Bank Code.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtBankCode.Focus()
            Return False
       
        ElseIf txtBankName.Text = "" Then
            MessageBox.Show("Please enter Bank Name.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtBankName.Focus()
            Return False
        ElseIf txtBankCode.Text.Length > 249 Then
            MessageBox.Show("Bank Code is too big to save in Database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtBankCode.Focus()
            Return False
        ElseIf txtBankName.Text.Length > 249 Then
            MessageBox.Show("Bank Name is too big to save in Database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtBankName.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmAddEditBank_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' A new bank starts with blank boxes and amount format 1, whatever the caller set
            ' before showing the form.
            If Status = "Save" Then
                txtBankCode.Text = ""
                txtBankName.Text = ""
                selectNuformat = 1
            Else
                oldBankCode = txtBankCode.Text
            End If

            ' Any exception here, including one from an unknown culture name in ChangeLanguage, is
            ' swallowed, so the form still opens with its design-time text.
            ChangeLanguage(App_Language)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets the shared Language value, then applies the culture's resources to the form, to its
    ''' direct child controls and to the children of pButton; controls nested inside any other
    ''' container are not reached.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim r As System.ComponentModel.ComponentResourceManager
        Dim ci As New System.Globalization.CultureInfo(lang)

        r = New System.ComponentModel.ComponentResourceManager(Me.GetType)

        r.ApplyResources(Me, "$this", ci)

        Dim x As Control
        For Each x In Me.Controls
            r.ApplyResources(x, x.Name, ci)
        Next

        For Each x In pButton.Controls
            r.ApplyResources(x, x.Name, ci)
        Next
    End Sub

    ''' <summary>
    ''' Typed hyphens are swallowed, so a code entered by keyboard can't contain the "-" that
    ''' add_nodes places between bank code and account number.
    ''' </summary>
    Private Sub txtBankCode_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBankCode.KeyPress
        Try
            If e.KeyChar.ToString = "-" Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
