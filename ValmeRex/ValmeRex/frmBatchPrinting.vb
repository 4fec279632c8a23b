' Lets the user build a batch of cheques in a grid, either typed in by hand or read from the first
' sheet of an .xls file, and passes that batch to the cheque printing form. Load fills small
' lookup tables for cheque type and status, loads accounts and payees from the business layer,
' binds the combo columns, adds them to the grid in a fixed order and then loads the cheque books
' of the first account. Import reads the sheet into dtImport, or goes through a mapping dialog
' when the Date, Amount and Payee headers are missing, and fills the grid with rows marked
' IMPORTED and CROSS. Print copies the grid into dtChqPrinting, checks it, asks for a print
' option, hands rows to frmNewChqBatchPrinting and rebuilds the grid from the table it returns.
' The field dr is a scratch row shared by every method that builds rows, and filename is shared by
' import and export.
Imports BL
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Namespace ValmeRex
Public Class frmBatchPrinting

#Region "New Add Layout"

    ''' <summary>
    ''' The seven columns are added to the grid in declaration order, so their positions 0 to 6
    ''' (Date, Payee, Cheque Type, Amount, Status, Description, Sequence) are the Cells(n) indexes
    ''' used throughout this form.
    ''' </summary>
    Dim colDate As New Telerik.WinControls.UI.GridViewDateTimeColumn("Date")
    ''' <summary>
    ''' The combo columns keep the lookup ID in the cell and show the matching display text, so cell
    ''' values for payee, type and status are IDs, not names.
    ''' </summary>
    Dim colPayee As New Telerik.WinControls.UI.GridViewComboBoxColumn("Payee")
    Dim colChequeType As New Telerik.WinControls.UI.GridViewComboBoxColumn("Cheque Type")
    Dim colAmount As New Telerik.WinControls.UI.GridViewTextBoxColumn("Amount")
    Dim colStatus As New Telerik.WinControls.UI.GridViewComboBoxColumn("Status")
    Dim colDescription As New Telerik.WinControls.UI.GridViewTextBoxColumn("Description")
    ''' <summary>
    ''' Holds a row's 1-based position from import; the sequence print option selects rows by this
    ''' value, and Print treats an empty one as a null value.
    ''' </summary>
    Dim colNumber As New Telerik.WinControls.UI.GridViewTextBoxColumn("Sequence")

    ''' <summary>
    ''' Read in Load only when the file exists, and written by the Save Layout button.
    ''' </summary>
    Dim layoutFile As String = Application.StartupPath & "\GridLayout\BatchPrinting.xml"

    Dim oBLAccount As New clsAccount
    Dim oBLPayee As New clsCustomer_Payee
    Dim oBLChqBook As New clsChequeBook

    Dim dtAccount As New DataTable
    Dim dtPayee As New DataTable
    Dim dtChqType As New DataTable
    Dim dtStatus As New DataTable
    ''' <summary>
    ''' Display table behind the account combo: one "BankCode - AccountNumber" string and the
    ''' account ID per account.
    ''' </summary>
    Dim dtTemp As New DataTable
    Dim dtChqBook As New DataTable
    ''' <summary>
    ''' Working copy of the batch built on each Print click; its schema is made once by
    ''' create_printcheque and only its rows are cleared later.
    ''' </summary>
    Dim dtChqPrinting As New DataTable
    ''' <summary>
    ''' Scratch row shared by several methods; each one assigns a fresh NewRow before filling it.
    ''' </summary>
    Dim dr As DataRow
    Dim accountText As String
    Dim strBank As String
    Dim AccountID As Integer
    ''' <summary>
    ''' These three flags are reset at the start of every Print click and set while the grid rows
    ''' are scanned.
    ''' </summary>
    Dim isImported As Boolean = False
    Dim isPrinted As Boolean = False
    Dim isNull As Boolean = False
    Dim filename As String
    Dim MyConnection As OleDb.OleDbConnection
    Dim MyAdpt As OleDb.OleDbDataAdapter
    Dim dtImport As New DataTable
    Dim invalidAmount As Boolean = False
    ''' <summary>
    ''' Set by check_ValidFormat to record which of the required headers the imported sheet has.
    ''' </summary>
    Dim _Date, _Amount, _Payee As Boolean
    ''' <summary>
    ''' Text column swapped in at grid position 1 after an import, so payee names from the sheet are
    ''' shown as typed and need not match an existing payee ID.
    ''' </summary>
    Dim colImportPayee As New Telerik.WinControls.UI.GridViewTextBoxColumn("Payee")
    Dim dtExport As New DataTable
    Dim drexport As DataRow
    Dim expfilename As String
    Dim objExport As New Export

    ''' <summary>
    ''' Order matters here: the lookup tables must exist before they are bound, and the columns must
    ''' be in the grid before LoadLayout and ChangeLanguage, which address them by index. The empty
    ''' Catch leaves the form half set up if any step fails.
    ''' </summary>
    Public Sub frmBatchPrinting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.add_account()
            Me.add_ChqType()
            Me.create_status()

            dtPayee.Clear()
            ' The payee list is replaced by a new table from the business layer, so the Clear
            ' above only empties the old one.
            dtPayee = oBLPayee.Payee_SelectByCompID(SubMain.CompID)

            ' ValueMember "ID" makes the status cells hold 1, 2 or 3, the values the import and
            ' print code compare against.
            colStatus.DataSource = dtStatus
            colStatus.DisplayMember = "StatusName"
            colStatus.ValueMember = "ID"


            colChequeType.DataSource = dtChqType
            colChequeType.DisplayMember = "Type"
            colChequeType.ValueMember = "ID"

            colPayee.DataSource = dtPayee
            colPayee.DisplayMember = "Name"
            colPayee.ValueMember = "ID"

            Me.gvBatchChq.Columns.Add(Me.colDate)
            Me.gvBatchChq.Columns.Add(Me.colPayee)
            Me.gvBatchChq.Columns.Add(Me.colChequeType)
            Me.gvBatchChq.Columns.Add(Me.colAmount)
            Me.gvBatchChq.Columns.Add(Me.colStatus)
            Me.gvBatchChq.Columns.Add(Me.colDescription)
            Me.gvBatchChq.Columns.Add(Me.colNumber)
            ' Applied after the columns are added so the saved layout can find them.
            If System.IO.File.Exists(layoutFile) Then Me.gvBatchChq.LoadLayout(layoutFile)

            ' These widths are set after the saved layout is loaded, so on every load they
            ' override whatever widths the layout stored for these columns.
            colDate.Width = 75
            colDate.AllowResize = False
            colPayee.Width = 150
            colChequeType.Width = 100
            colAmount.Width = 120
            colStatus.Width = 100
            colDescription.Width = 150

            ' Builds the schema of dtChqPrinting once; Print later clears only its rows.
            create_printcheque()

            FrmMainForm.change_SplitPanel3()
            Me.ChangeLanguage(SubMain.App_Language)

            'Set the label positions on the image 
            Me.lblHeader1.Parent = Me.PictureBox1
            ' Parenting to the picture box makes the positions below relative to the image and
            ' draws the labels over it.
            Me.lblHearder2.Parent = Me.PictureBox1
            'Position the labels on the image control
            Me.lblHeader1.Left = 100
            Me.lblHeader1.Top = 15
            Me.lblHearder2.Left = 100
            Me.lblHearder2.Top = 33


            ' The three toolbar buttons share the same hover handlers, which work on whichever
            ' control raised the event.
            AddHandler Me.btnImport.MouseMove, AddressOf Label_Over
            AddHandler Me.btnImport.MouseLeave, AddressOf Label_Leave
            AddHandler Me.btnPrint.MouseMove, AddressOf Label_Over
            AddHandler Me.btnPrint.MouseLeave, AddressOf Label_Leave
            AddHandler Me.btnExport.MouseMove, AddressOf Label_Over
            AddHandler Me.btnExport.MouseLeave, AddressOf Label_Leave
            ' Selecting the first account and then loading its cheque books sets up the book combo
            ' and the Print button for the default account.
            Me.ddlAccount.SelectedIndex = 0
            Me.selectChequeBook()
           
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies localized resources to the form and to each top-level control, going one level
    ''' deeper only into Panel, RadPanel and PictureBox children, and then sets six grid headers
    ''' from the resource class of the current language.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        ' Stores the chosen language for the rest of the application.
        SubMain.Language = lang

        Dim objCultureInfo, cultCurr As System.Globalization.CultureInfo
        Dim objComponentResourceManager As System.ComponentModel.ComponentResourceManager
        objCultureInfo = New System.Globalization.CultureInfo(lang)

        objComponentResourceManager = New System.ComponentModel.ComponentResourceManager(Me.GetType)


        objComponentResourceManager.ApplyResources(Me, "$this", objCultureInfo)
        Dim oControl As System.Windows.Forms.Control

        For Each oControl In Me.Controls
            ' Only these three container types have their children localized; controls nested
            ' deeper keep their current text.
            If TypeOf oControl Is Panel Or TypeOf oControl Is Telerik.WinControls.UI.RadPanel Or TypeOf oControl Is PictureBox Then
                For Each labelControl As Control In oControl.Controls
                    objComponentResourceManager.ApplyResources(labelControl, labelControl.Name, objCultureInfo)
                Next
            End If
            ' The container itself is localized after its children, under its own name.
            objComponentResourceManager.ApplyResources(oControl, oControl.Name, objCultureInfo)
        Next

        ' The branch is chosen from SubMain.App_Language, not from the lang parameter; Load passes
        ' the same value, so both agree there. Any other language leaves the headers as they are,
        ' and the Sequence header at index 6 is never translated.
        If SubMain.App_Language = "zh-CHS" Then
            Me.gvBatchChq.Columns(0).HeaderText = My.Resources.rsChinese.colDate
            Me.gvBatchChq.Columns(1).HeaderText = My.Resources.rsChinese.colPayee
            Me.gvBatchChq.Columns(2).HeaderText = My.Resources.rsChinese.colChqType
            Me.gvBatchChq.Columns(3).HeaderText = My.Resources.rsChinese.colAmount
            Me.gvBatchChq.Columns(4).HeaderText = My.Resources.rsChinese.colStatus
            Me.gvBatchChq.Columns(5).HeaderText = My.Resources.rsChinese.colDescription
        ElseIf SubMain.App_Language = "fr-FR" Then
            Me.gvBatchChq.Columns(0).HeaderText = My.Resources.rsFrench.colDate
            Me.gvBatchChq.Columns(1).HeaderText = My.Resources.rsFrench.colPayee
            Me.gvBatchChq.Columns(2).HeaderText = My.Resources.rsFrench.colChqType
            Me.gvBatchChq.Columns(3).HeaderText = My.Resources.rsFrench.colAmount
            Me.gvBatchChq.Columns(4).HeaderText = My.Resources.rsFrench.colStatus
            Me.gvBatchChq.Columns(5).HeaderText = My.Resources.rsFrench.colDescription
        ElseIf SubMain.App_Language = "en-US" Then
            Me.gvBatchChq.Columns(0).HeaderText = My.Resources.rsEnglish.colDate
            Me.gvBatchChq.Columns(1).HeaderText = My.Resources.rsEnglish.colPayee
            Me.gvBatchChq.Columns(2).HeaderText = My.Resources.rsEnglish.colChqType
            Me.gvBatchChq.Columns(3).HeaderText = My.Resources.rsEnglish.colAmount
            Me.gvBatchChq.Columns(4).HeaderText = My.Resources.rsEnglish.colStatus
            Me.gvBatchChq.Columns(5).HeaderText = My.Resources.rsEnglish.colDescription
        End If
    End Sub

    ''' <summary>
    ''' Builds the fixed cheque type lookup: 1 is BEARER and 2 is CROSS. Import sets every row to 2,
    ''' and Export looks the name up by ID.
    ''' </summary>
    Private Sub add_ChqType()
        dtChqType.Columns.Clear()
        dtChqType.Rows.Clear()
        dtChqType.Columns.Add("Type")
        dtChqType.Columns.Add("ID")

        dr = dtChqType.NewRow
        dr(0) = "BEARER"
        dr(1) = 1
        dtChqType.Rows.Add(dr)

        dr = dtChqType.NewRow
        dr(0) = "CROSS"
        dr(1) = 2
        dtChqType.Rows.Add(dr)
    End Sub

    ''' <summary>
    ''' Resets the account display table to two columns with no rows before add_account fills it.
    ''' </summary>
    Private Sub create_accoutTemp()
        Me.dtTemp.Columns.Clear()
        Me.dtTemp.Clear()
        Me.dtTemp.Columns.Add("BankAccount")
        Me.dtTemp.Columns.Add("AccountID")
    End Sub

    ''' <summary>
    ''' Builds the fixed status lookup. Print treats 1 (IMPORTED) as ready and every other value as
    ''' already handled, and sequence printing marks rows with 3 (PRINTED).
    ''' </summary>
    Private Sub create_status()
        dtStatus.Columns.Clear()
        dtStatus.Rows.Clear()
        dtStatus.Columns.Add("ID")
        dtStatus.Columns.Add("StatusName")

        dr = dtStatus.NewRow
        dr(0) = 1
        dr(1) = "IMPORTED"
        dtStatus.Rows.Add(dr)

        dr = dtStatus.NewRow
        dr(0) = 2
        dr(1) = "SKIPPED"
        dtStatus.Rows.Add(dr)

        dr = dtStatus.NewRow
        dr(0) = 3
        dr(1) = "PRINTED"
        dtStatus.Rows.Add(dr)
    End Sub

    ''' <summary>
    ''' Reloads the company's accounts and builds one display string per account for the combo. For
    ''' BankCode "ABC" and AccountNumber "123456" the text is "ABC - 123456"; Print later takes the
    ''' text before the first "-" as the bank, giving "ABC " with a trailing space.
    ''' </summary>
    Private Sub add_account()
        dtAccount.Clear()
        dtAccount = oBLAccount.SelectByCompID(SubMain.CompID)

        create_accoutTemp()

        Dim i As Integer
        For i = 0 To dtAccount.Rows.Count - 1
            dr = dtTemp.NewRow
            dr(0) = dtAccount.Rows(i).Item("BankCode").ToString & " - " & dtAccount.Rows(i).Item("AccountNumber").ToString
            ' The account ID is taken from the first column of the account row, whatever its name.
            dr(1) = dtAccount.Rows(i).Item(0)
            dtTemp.Rows.Add(dr)
        Next
        Me.ddlAccount.DataSource = dtTemp
        Me.ddlAccount.DisplayMember = "BankAccount"
        Me.ddlAccount.ValueMember = "AccountID"
    End Sub

    ''' <summary>
    ''' Writes the current column layout to layoutFile so the next Load can restore it; a failure
    ''' shows the exception message.
    ''' </summary>
    Private Sub btnSaveLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLayout.Click
        Try
            Me.gvBatchChq.SaveLayout(layoutFile)
            MessageBox.Show("Grid Layout has been saved successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    '******************** End Add Layout **********************************

#End Region

    ''' <summary>
    ''' The column order ID, Date, Payee, ChequeType, Amount, Status, Description, Sequence matters:
    ''' Print fills rows by position dr(0) to dr(7) and rebuilds the grid from dt1 by the same
    ''' positions.
    ''' </summary>
    Private Sub create_printcheque()
        Me.dtChqPrinting.Columns.Clear()
        Me.dtChqPrinting.Columns.Add("ID")
        Me.dtChqPrinting.Columns.Add("Date")
        Me.dtChqPrinting.Columns.Add("Payee")
        Me.dtChqPrinting.Columns.Add("ChequeType")
        Me.dtChqPrinting.Columns.Add("Amount")
        Me.dtChqPrinting.Columns.Add("Status")
        Me.dtChqPrinting.Columns.Add("Description")
        Me.dtChqPrinting.Columns.Add("Sequence")
    End Sub

    ''' <summary>
    ''' Reads Sheet1 of the chosen .xls file through the Jet OLE DB provider, with the first row
    ''' used as column headers, and fills the grid either directly or through the mapping dialog.
    ''' Every imported row gets cheque type 2, status 1 and a sequence equal to its position.
    ''' </summary>
    Private Sub ImportFile()
        Try
            Dim hasInvalidRow As Boolean = False
            ' The grid is emptied first, so a cancelled mapping dialog leaves it with no rows.
            gvBatchChq.Rows.Clear()
            Me.colImportPayee.Width = 150
            MyConnection = New OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & filename & "';Extended Properties=Excel 8.0;")
            MyAdpt = New OleDb.OleDbDataAdapter("select * from [Sheet1$]", MyConnection)
            dtImport.Clear()

            ' Columns are cleared along with rows so that Fill rebuilds the schema from the
            ' headers of this sheet.
            dtImport.Columns.Clear()
            MyAdpt.Fill(dtImport)
            MyConnection.Close()

            ' When any of the Date, Amount or Payee headers is missing, the raw table goes to the
            ' mapping dialog, and rows are loaded only if that dialog reports FlagOK.
            If Not check_ValidFormat() Then
                Dim frmMapBatchPrinting As New frmMapBatchPrinting
                frmMapBatchPrinting.GetData(dtImport)
                frmMapBatchPrinting.ShowDialog()

                If frmMapBatchPrinting.FlagOK Then
                    gvBatchChq.Rows.Clear()
                    ' The payee combo at position 1 is replaced by the text column. On a later
                    ' import position 1 already holds that text column, so it is removed and
                    ' inserted again.
                    Me.gvBatchChq.Columns.RemoveAt(1)
                    Me.gvBatchChq.Columns.Insert(1, Me.colImportPayee)

                    For i As Integer = 0 To frmMapBatchPrinting.dtExcelData.Rows.Count - 1
                        'check contain non-date
                        If Not IsDate(frmMapBatchPrinting.dtExcelData.Rows(i)("Date").ToString) Or frmMapBatchPrinting.dtExcelData.Rows(i)("Payee").ToString = "" _
                            Or Not IsNumeric(frmMapBatchPrinting.dtExcelData.Rows(i)("Amount").ToString) Then
                            ' This flag becomes True when any row has a bad
                            ' date, an empty payee or a non-numeric amount. In that case the error
                            ' is shown and Print is not enabled here.
                            hasInvalidRow = True
                        End If

                        ' AddNew makes the new row the current row, which is why the following
                        ' writes target CurrentRow.
                        gvBatchChq.Rows.AddNew()
                        Try
                            ' A value that cannot be read as a date leaves the cell empty; the
                            ' conditional formatting added below then marks the row.
                            gvBatchChq.CurrentRow.Cells(0).Value = Format(CDate(frmMapBatchPrinting.dtExcelData.Rows(i)("Date")), "dd-MMM-yyyy")
                        Catch ex As Exception

                        End Try

                        Try
                            gvBatchChq.CurrentRow.Cells(1).Value = frmMapBatchPrinting.dtExcelData.Rows(i)("Payee").ToString
                        Catch ex As Exception

                        End Try
                        ' Every imported cheque gets type 2, which is CROSS in dtChqType.
                        gvBatchChq.CurrentRow.Cells(2).Value = 2

                        Try
                            gvBatchChq.CurrentRow.Cells(3).Value = frmMapBatchPrinting.dtExcelData.Rows(i)("Amount").ToString
                        Catch ex As Exception

                        End Try

                        ' Status 1 (IMPORTED) is what Print needs before it will print a row.
                        gvBatchChq.CurrentRow.Cells(4).Value = 1

                        Try
                            ' Description is optional in the sheet; if the column is missing,
                            ' reading it throws, the Catch ignores it and the cell stays empty.
                            gvBatchChq.CurrentRow.Cells(5).Value = frmMapBatchPrinting.dtExcelData.Rows(i)("Description").ToString
                        Catch ex As Exception

                        End Try

                        ' The row count right after AddNew gives a 1-based position, so the third
                        ' row gets "3".
                        gvBatchChq.CurrentRow.Cells(6).Value = gvBatchChq.Rows.Count.ToString
                    Next
                End If

            Else
                ' The headers were found, so the sheet rows are loaded directly with the same
                ' per-cell rules as the mapped branch.
                gvBatchChq.Rows.Clear()
                Me.gvBatchChq.Columns.RemoveAt(1)
                Me.gvBatchChq.Columns.Insert(1, Me.colImportPayee)

                For i As Integer = 0 To dtImport.Rows.Count - 1
                    'check contain non-date
                    If Not IsDate(dtImport.Rows(i)("Date").ToString) Or dtImport.Rows(i)("Payee").ToString = "" _
                        Or Not IsNumeric(dtImport.Rows(i)("Amount").ToString) Then
                        ' Invalid rows are still added to the grid; this flag only decides the
                        ' message shown at the end.
                        hasInvalidRow = True
                    End If

                    gvBatchChq.Rows.AddNew()
                    Try
                        gvBatchChq.CurrentRow.Cells(0).Value = Format(CDate(dtImport.Rows(i)("Date")), "dd-MMM-yyyy")
                    Catch ex As Exception

                    End Try

                    Try
                        gvBatchChq.CurrentRow.Cells(1).Value = dtImport.Rows(i)("Payee").ToString
                    Catch ex As Exception

                    End Try

                    gvBatchChq.CurrentRow.Cells(2).Value = 2

                    Try
                        gvBatchChq.CurrentRow.Cells(3).Value = dtImport.Rows(i)("Amount").ToString
                    Catch ex As Exception

                    End Try


                    gvBatchChq.CurrentRow.Cells(4).Value = 1
                    Try
                        gvBatchChq.CurrentRow.Cells(5).Value = dtImport.Rows(i)("Description").ToString
                    Catch ex As Exception

                    End Try

                    gvBatchChq.CurrentRow.Cells(6).Value = gvBatchChq.Rows.Count.ToString

                Next
            End If

            ' Rows stay in the grid whether or not they are valid, so the user can fix them by
            ' hand.
            If hasInvalidRow Then
                MessageBox.Show("Invalid Format! Please check your Excel File.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Me.btnPrint.Enabled = True
            End If

            ' Rows whose Date cell is empty, or whose Payee or Amount cell is "", are drawn in red
            ' on a red-tinted background, because the last argument applies the style to the whole
            ' row. Each import adds another set of these conditions to the columns.
            Dim sio1 As New Telerik.WinControls.UI.ConditionalFormattingObject("MyCondition", Telerik.WinControls.UI.ConditionTypes.Equal, Nothing, Nothing, True)
            sio1.CellForeColor = Color.Red
            sio1.RowBackColor = Color.IndianRed
            Me.gvBatchChq.Columns(0).ConditionalFormattingObjectList.Add(sio1)

            Dim sio2 As New Telerik.WinControls.UI.ConditionalFormattingObject("MyCondition1", Telerik.WinControls.UI.ConditionTypes.Equal, "", "", True)
            sio2.CellForeColor = Color.Red
            sio2.RowBackColor = Color.IndianRed
            Me.gvBatchChq.Columns(1).ConditionalFormattingObjectList.Add(sio2)


            Dim sio3 As New Telerik.WinControls.UI.ConditionalFormattingObject("MyCondition2", Telerik.WinControls.UI.ConditionTypes.Equal, "", "", True)
            sio3.CellForeColor = Color.Red
            sio3.RowBackColor = Color.IndianRed
            Me.gvBatchChq.Columns(3).ConditionalFormattingObjectList.Add(sio3)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the sheet has columns named date, amount and payee, compared without
    ''' regard to case. Extra columns are ignored, and the three fields are left recording which
    ''' headers were found.
    ''' </summary>
    Private Function check_ValidFormat() As Boolean

        _Date = False
        _Amount = False
        _Payee = False
        For i As Integer = 0 To dtImport.Columns.Count - 1
            If dtImport.Columns.Item(i).ColumnName.ToLower = "date" Then
                _Date = True
            ElseIf dtImport.Columns.Item(i).ColumnName.ToLower = "amount" Then
                _Amount = True
            ElseIf dtImport.Columns.Item(i).ColumnName.ToLower = "payee" Then
                _Payee = True
            End If
        Next

        If _Date = True And _Amount = True And _Payee = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Shows the hand cursor and the hover image on whichever button raised MouseMove.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim LabelOver As Control
            LabelOver = CType(sender, Control)
            Me.Cursor = System.Windows.Forms.Cursors.Hand
            ' The image is loaded from disk once and reused. If the file is missing, the
            ' exception is swallowed and the button simply shows no highlight.
            LabelOver.BackgroundImage = SubMain.ToolbarHoverImage()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Undoes Label_Over: restores the default cursor, clears the image and makes the background
    ''' transparent again.
    ''' </summary>
    Private Sub Label_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Dim LabelLeave As Control
            LabelLeave = CType(sender, Control)
            Me.Cursor = System.Windows.Forms.Cursors.Default

            LabelLeave.BackgroundImage = Nothing
            LabelLeave.BackColor = Color.Transparent
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Takes this form out of the main form's middle panel.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    ''' <summary>
    ''' Opens the file dialog in the import templates folder with .xls as the first filter, and
    ''' imports the chosen file.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click

        Try
            OpenFile.InitialDirectory = Application.StartupPath + "\Support\IMPORT TEMPLATES"
            With OpenFile
                .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                .FilterIndex = 1
                .Title = "Import Excel File"
            End With

            If OpenFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' ImportFile reads the path from this field, so it must be set before the call.
                filename = OpenFile.FileName
                Me.ImportFile()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the cheque books of the newly selected account; a failure while refreshing the side
    ''' panel is ignored.
    ''' </summary>
    Private Sub ddlAccount_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlAccount.SelectedIndexChanged
        selectChequeBook()
        Try
            FrmMainForm.change_SplitPanel3()
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Loads the cheque books of the selected account into the book combo and enables Print only
    ''' when at least one book exists. When there is exactly one book, it also rebuilds the account
    ''' info panel in the main form's third panel.
    ''' </summary>
    Private Sub selectChequeBook()
        Try
            dtChqBook.Clear()
            ' CInt fails when nothing is selected, and the Catch then leaves the book combo
            ' unchanged.
            dtChqBook = oBLChqBook.SelectByAccountID(CInt(Me.ddlAccount.SelectedValue))
            Me.ddlChequeBook.DataSource = dtChqBook
            Me.ddlChequeBook.DisplayMember = "BookName"
            Me.ddlChequeBook.ValueMember = "CheqBookID"
            If dtChqBook.Rows.Count = 0 Then
                MessageBox.Show("Cheque Book is finished or no Cheque Book. Please go to Bank and add Cheque Book in your Account.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.btnPrint.Enabled = False
            Else
                ' This can enable Print before anything is imported; Print then reports that there
                ' is no cheque if the grid is empty.
                Me.btnPrint.Enabled = True
            End If
            If dtChqBook.Rows.Count = 1 Then
                Dim bic As New BICheque
                bic.get_accountinfo(Me.ddlAccount.SelectedValue, Me.ddlChequeBook.SelectedValue)

                ' Walks backwards so removing a control does not shift the indexes still to be
                ' visited.
                For idx As Integer = FrmMainForm.SplitPanel3.Controls.Count - 1 To 0 Step -1
                    Dim ctl As Control = FrmMainForm.SplitPanel3.Controls(idx)
                    If ctl.Name = "BICheque" Then
                        FrmMainForm.SplitPanel3.Controls.Remove(ctl)
                        ctl.Dispose()
                    End If
                Next

                FrmMainForm.btnStatistic.Dock = DockStyle.Top
                FrmMainForm.SplitPanel3.Controls.Add(FrmMainForm.btnStatistic)


                bic.Dock = DockStyle.Fill
                FrmMainForm.SplitPanel3.Controls.Add(bic)
                FrmMainForm.change_SplitPanel3()
                bic.SendToBack()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' On a book change, clears the main form's third panel except a control named lblBI, disposing
    ''' only BICheque instances, and then adds the statistics button and a new info panel for the
    ''' selected account and book.
    ''' </summary>
    Private Sub ddlChequeBook_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlChequeBook.SelectedIndexChanged

        Try
            For idx As Integer = FrmMainForm.SplitPanel3.Controls.Count - 1 To 0 Step -1
                Dim ctllbl As Control = FrmMainForm.SplitPanel3.Controls(idx)
                ' The statistics button is removed here too; it is docked and added again below.
                If ctllbl.Name <> "lblBI" Then
                    FrmMainForm.SplitPanel3.Controls.Remove(ctllbl)
                    If TypeOf ctllbl Is BICheque Then ctllbl.Dispose()
                End If
            Next

            Dim bic As New BICheque
            bic.get_accountinfo(Me.ddlAccount.SelectedValue, Me.ddlChequeBook.SelectedValue)

            For idx As Integer = FrmMainForm.SplitPanel3.Controls.Count - 1 To 0 Step -1
                Dim ctl As Control = FrmMainForm.SplitPanel3.Controls(idx)
                If ctl.Name = "BICheque" Then
                    FrmMainForm.SplitPanel3.Controls.Remove(ctl)
                    ctl.Dispose()
                End If
            Next

            FrmMainForm.btnStatistic.Dock = DockStyle.Top
            FrmMainForm.SplitPanel3.Controls.Add(FrmMainForm.btnStatistic)

            bic.Dock = DockStyle.Fill
            FrmMainForm.SplitPanel3.Controls.Add(bic)
            FrmMainForm.change_SplitPanel3()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns "open" when the book's StartNo is 0 and "fix" otherwise. Any failure, such as no row
    ''' for the ID or a StartNo that is not a number, returns Nothing, which callers treat the same
    ''' as "fix" because they only test for "open".
    ''' </summary>
    Private Function CheckChequeBook(ByVal bookid As Integer) As String
        Dim dtTemp As New DataTable
        Try
            dtTemp = oBLChqBook.SelectByChqBookID(bookid)
            Dim bookStartNo As Integer = dtTemp.Rows(0)("StartNo").ToString
            If bookStartNo = 0 Then
                Return "open"
            Else
                Return "fix"
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies the grid into dtChqPrinting, refuses to continue if any required cell is empty or no
    ''' row is IMPORTED, asks for the print option, then prints through frmNewChqBatchPrinting and
    ''' reloads both the cheque books and the grid from the result.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Me.isImported = False
            Me.isPrinted = False
            Me.isNull = False
            Me.dtChqPrinting.Clear()

            Me.accountText = ddlAccount.Text
            ' The bank code is the account text before its first "-"; add_account always puts " -
            ' " in that text.
            Me.strBank = accountText.Substring(0, accountText.IndexOf("-"))
            Me.AccountID = ddlAccount.SelectedValue

            ' With an empty grid only the message is shown and nothing is printed.
            If Me.gvBatchChq.Rows.Count = 0 Then
                MessageBox.Show("There is no Cheque for printing.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                For i As Integer = 0 To gvBatchChq.Rows.Count - 1
                    ' With late-bound '=', Nothing also matches an empty string, so a cell holding
                    ' "" counts as null here. Description is optional and is not checked.
                    If gvBatchChq.Rows(i).Cells(0).Value = Nothing Or gvBatchChq.Rows(i).Cells(1).Value = Nothing _
                        Or gvBatchChq.Rows(i).Cells(2).Value = Nothing Or gvBatchChq.Rows(i).Cells(3).Value = Nothing _
                        Or gvBatchChq.Rows(i).Cells(4).Value = Nothing Or gvBatchChq.Rows(i).Cells(6).Value = Nothing Then
                        isNull = True
                    End If

                    ' Only status 1 counts as imported. SKIPPED and PRINTED both set isPrinted, so
                    ' the all option also refuses a batch that holds a skipped row.
                    If gvBatchChq.Rows(i).Cells(4).Value = 1 Then
                        Me.isImported = True
                    Else
                        Me.isPrinted = True
                    End If

                    dr = dtChqPrinting.NewRow()
                    ' The ID is the 0-based grid row index, used later to match the rows sent to
                    ' the printer with the rows they came from.
                    dr(0) = i
                    ' The date is reformatted to the system short date format; a value that cannot
                    ' be converted throws, and the outer Catch shows the message.
                    dr(1) = FormatDateTime(CDate(gvBatchChq.Rows(i).Cells(0).Value), DateFormat.ShortDate)
                    dr(2) = gvBatchChq.Rows(i).Cells(1).Value
                    dr(3) = gvBatchChq.Rows(i).Cells(2).Value
                    dr(4) = gvBatchChq.Rows(i).Cells(3).Value
                    dr(5) = gvBatchChq.Rows(i).Cells(4).Value
                    dr(6) = gvBatchChq.Rows(i).Cells(5).Value
                    dr(7) = gvBatchChq.Rows(i).Cells(6).Value

                    ' In the trial product, a row above 999 is left out with one warning each:
                    ' 1000.00 is dropped and 999.00 is kept.
                    If SubMain.producttype = "Trial" Then
                        If CDec(gvBatchChq.Rows(i).Cells(3).Value) > 999 Then
                            MessageBox.Show("Trial Version can print upto 999.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            dtChqPrinting.Rows.Add(dr)
                            Dim Count As Integer = dtChqPrinting.Rows.Count
                        End If
                    Else
                        dtChqPrinting.Rows.Add(dr)
                        Dim Count As Integer = dtChqPrinting.Rows.Count
                    End If
                Next

                ' A null value is reported before the imported check, and either message ends the
                ' click without printing.
                If isNull = True Then
                    MessageBox.Show("There is NULL value(s)", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                ElseIf isImported = False Then
                    MessageBox.Show("There is no imported cheque for batch printing.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Dim dt1 As New DataTable
                    Dim objPrintOption As New BatchPrintOption
                    ' This takes the Sequence of the last row kept. If the trial limit removed
                    ' every row the table is empty, this index throws, and the outer Catch ends
                    ' the click with the error message.
                    objPrintOption.endno = dtChqPrinting.Rows(dtChqPrinting.Rows.Count - 1)("Sequence")
                    ' The option dialog is modal; the code below reads its FlagOK, PrintOpiton,
                    ' intFrom and intTo once it closes.
                    objPrintOption.ShowDialog()

                    Dim option1 As String = objPrintOption.PrintOpiton
                    Dim startno As Integer
                    ' When the dialog is not confirmed the click ends at the Else below, leaving
                    ' the grid unchanged.
                    If objPrintOption.FlagOK Then
                        If objPrintOption.PrintOpiton = "all" Then
                            ' The all option prints only when every row is still IMPORTED.
                            If Me.isPrinted = True Then
                                MessageBox.Show("There is Printed cheque in batch printing.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            Else
                                If CheckChequeBook(Me.ddlChequeBook.SelectedValue) = "open" Then
                                    ' InputBox returns text that is converted to Integer here.
                                    ' Cancelling gives "" and stops the print quietly; non-numeric
                                    ' text throws, and the outer Catch stops the print and shows the error.
                                    Dim strStartNo As String = InputBox("Your cheque book is opened, please enter your start cheque number.", SubMain.appName)
                                    If strStartNo = "" Then Exit Sub
                                    startno = strStartNo
                                Else
                                    ' A fixed book passes start number 0.
                                    startno = 0
                                End If

                                ' This form is never shown: formload and PrintClick run directly,
                                ' and the result is read back from its dtCheque table.
                                Dim frm As New frmNewChqBatchPrinting
                                frm.get_chqinfo(Me.AccountID, Me.ddlChequeBook.SelectedValue, Me.strBank, Me.dtChqPrinting, startno)
                                frm.formload()
                                frm.PrintClick()
                                dt1 = frm.dtCheque
                            End If
                        End If

                        If objPrintOption.PrintOpiton = "cheque" Then
                            ' One by one: the batch print form is shown, and the user prints, skips or
                            ' skips all from there. Start number 0 lets it take the book's next number.
                            Dim frmOne As New frmNewChqBatchPrinting
                            frmOne.get_chqinfo(Me.AccountID, Me.ddlChequeBook.SelectedValue, Me.strBank, Me.dtChqPrinting, 0)
                            frmOne.ShowDialog()
                            dt1 = frmOne.dtCheque
                        End If

                        ' Builds filterSq with the schema of dtChqPrinting and, for each number k
                        ' from intFrom to intTo, the first row whose Sequence equals k. With From
                        ' 2 To 4 it holds the rows with sequence 2, 3 and 4, in that order.
                        ' Sequence itself is not copied into these rows.
                        If objPrintOption.PrintOpiton = "sequence" Then

                            Dim filterSq As New DataTable
                            filterSq = dtChqPrinting.Copy()
                            filterSq.Rows.Clear()
                            ' Reset so that only rows in the chosen range are checked, and here
                            ' only status 3 counts, unlike the scan of the whole batch above.
                            Me.isPrinted = False
                            For k As Integer = objPrintOption.intFrom To objPrintOption.intTo
                                For j As Integer = 0 To dtChqPrinting.Rows.Count - 1
                                    If dtChqPrinting.Rows(j)("Sequence") = k Then
                                        dr = filterSq.NewRow
                                        dr(0) = dtChqPrinting.Rows(j)("ID")
                                        dr(1) = dtChqPrinting.Rows(j)("Date")
                                        dr(2) = dtChqPrinting.Rows(j)("Payee")
                                        dr(3) = dtChqPrinting.Rows(j)("ChequeType")
                                        dr(4) = dtChqPrinting.Rows(j)("Amount")
                                        dr(5) = dtChqPrinting.Rows(j)("Status")
                                        dr(6) = dtChqPrinting.Rows(j)("Description")
                                        filterSq.Rows.Add(dr)
                                        If dtChqPrinting.Rows(j)("Status") = 3 Then
                                            isPrinted = True
                                        End If
                                        ' This leaves only the inner loop, so each sequence number
                                        ' adds at most one row.
                                        Exit For
                                    End If
                                Next
                            Next
                            If Me.isPrinted = True Then
                                MessageBox.Show("There is printed  cheque in sequence printing.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            Else
                                If CheckChequeBook(Me.ddlChequeBook.SelectedValue) = "open" Then
                                    Dim strStartNo As String = InputBox("Your cheque book is opened, please enter your start cheque number.", SubMain.appName)
                                    If strStartNo = "" Then Exit Sub
                                    startno = strStartNo
                                Else
                                    startno = 0
                                End If

                                Dim frm As New frmNewChqBatchPrinting
                                frm.get_chqinfo(Me.AccountID, Me.ddlChequeBook.SelectedValue, Me.strBank, filterSq, startno)
                                frm.formload()
                                frm.PrintClick()
                                Dim dtSqPrint As New DataTable
                                dtSqPrint = frm.dtCheque

                                ' Every row in the full batch whose ID appears in the returned
                                ' table is marked 3 (PRINTED), and the whole batch, not just the
                                ' range, is then shown again.
                                For m As Integer = 0 To dtChqPrinting.Rows.Count - 1
                                    For z As Integer = 0 To dtSqPrint.Rows.Count - 1
                                        If dtChqPrinting.Rows(m)("ID") = dtSqPrint.Rows(z)("ID") Then
                                            dtChqPrinting.Rows(m)("Status") = 3
                                        End If
                                    Next
                                Next

                                dt1 = dtChqPrinting
                            End If

                        End If
                    Else
                        Exit Sub
                    End If

                    ' The cheque books are reloaded after printing and bound to the book combo
                    ' again.
                    Me.dtChqBook.Clear()
                    Me.dtChqBook = Me.oBLChqBook.SelectByAccountID(Me.AccountID)
                    Me.ddlChequeBook.DataSource = Me.dtChqBook
                    Me.ddlChequeBook.DisplayMember = "BookName"
                    Me.ddlChequeBook.ValueMember = "CheqBookID"

                    ' As in selectChequeBook, the info panel is rebuilt only when the account has
                    ' exactly one book.
                    If dtChqBook.Rows.Count = 1 Then
                        Dim bic As New BICheque
                        bic.get_accountinfo(Me.AccountID, Me.ddlChequeBook.SelectedValue)

                        For idx As Integer = FrmMainForm.SplitPanel3.Controls.Count - 1 To 0 Step -1
                            Dim ctl As Control = FrmMainForm.SplitPanel3.Controls(idx)
                            If ctl.Name = "BICheque" Then
                                FrmMainForm.SplitPanel3.Controls.Remove(ctl)
                                ctl.Dispose()
                            End If
                        Next

                        FrmMainForm.btnStatistic.Dock = DockStyle.Top
                        FrmMainForm.SplitPanel3.Controls.Add(FrmMainForm.btnStatistic)

                        bic.Dock = DockStyle.Fill
                        FrmMainForm.SplitPanel3.Controls.Add(bic)
                        FrmMainForm.change_SplitPanel3()
                        bic.SendToBack()
                    End If

                    ' The grid is rebuilt from dt1 by column position 1 to 7. If the option
                    ' matched none of the three branches, dt1 is still the empty table created
                    ' above and the grid ends up empty.
                    gvBatchChq.Rows.Clear()
                    For i As Integer = 0 To dt1.Rows.Count - 1
                        gvBatchChq.Rows.AddNew()
                        gvBatchChq.CurrentRow.Cells(0).Value = Format(CDate(dt1.Rows(i)(1).ToString), "dd-MMM-yyyy")
                        gvBatchChq.CurrentRow.Cells(1).Value = dt1.Rows(i)(2).ToString
                        gvBatchChq.CurrentRow.Cells(2).Value = dt1.Rows(i)(3).ToString
                        gvBatchChq.CurrentRow.Cells(3).Value = dt1.Rows(i)(4).ToString
                        gvBatchChq.CurrentRow.Cells(4).Value = dt1.Rows(i)(5).ToString
                        gvBatchChq.CurrentRow.Cells(5).Value = dt1.Rows(i)(6).ToString
                        gvBatchChq.CurrentRow.Cells(6).Value = dt1.Rows(i)(7).ToString
                    Next
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an export table with one column per grid column, named by its header text, turning
    ''' type and status IDs into names, and writes it to the chosen file with Export.ExportToExcel.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            dtExport.Rows.Clear()
            dtExport.Columns.Clear()

            If gvBatchChq.Rows.Count > 0 Then
                For i As Integer = 0 To gvBatchChq.Columns.Count - 1
                    ' DataTable column names must be unique, so two grid columns with the same
                    ' header text would make this throw.
                    dtExport.Columns.Add(gvBatchChq.Columns(i).HeaderText)
                Next
                For i As Integer = 0 To gvBatchChq.Rows.Count - 1
                    dr = dtExport.NewRow()
                    For j As Integer = 0 To gvBatchChq.Columns.Count - 1
                        ' The mapping depends on the header text reading exactly "Date", "Cheque Type" or
                        ' "Status". Any other header, including a translated one, copies the raw
                        ' cell value, which for combo columns is the ID.
                        If gvBatchChq.Columns(j).HeaderText = "Date" Then
                            dr(j) = Format(CDate(gvBatchChq.Rows(i).Cells(j).Value), "dd-MMM-yyyy")
                        ElseIf gvBatchChq.Columns(j).HeaderText = "Cheque Type" Then
                            ' The filter is built from the cell value, so a cell holding 2 gives
                            ' "ID=2". An empty cell gives "ID=", which is not a valid expression;
                            ' it throws, and the outer Catch shows the message.
                            Dim drType As DataRow() = dtChqType.Select("ID=" & gvBatchChq.Rows(i).Cells(j).Value & "")
                            If drType.Length > 0 Then
                                dr(j) = drType(0)(0).ToString
                            End If
                        ElseIf gvBatchChq.Columns(j).HeaderText.ToString = "Status" Then
                            Dim drStatus As DataRow() = dtStatus.Select("ID=" & gvBatchChq.Rows(i).Cells(j).Value & "")
                            If drStatus.Length > 0 Then
                                ' The status name is in the second lookup column, while the type
                                ' name above is in the first, matching how each table was built.
                                dr(j) = drStatus(0)(1).ToString
                            End If
                        Else
                            ' This branch also covers Payee: for the payee combo it copies the
                            ' payee ID, and after an import it copies the name typed in the sheet.
                            dr(j) = gvBatchChq.Rows(i).Cells(j).Value
                        End If

                    Next
                    dtExport.Rows.Add(dr)
                Next

                With SaveFileDialog1
                    .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                    .FilterIndex = 1
                    .Title = "Import Excel File"
                End With


                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' This overwrites the path that the last import read.
                    filename = SaveFileDialog1.FileName

                    If dtExport.Rows.Count = 0 Then
                        MessageBox.Show("There is no data to Export.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    objExport.ExportToExcel(dtExport, filename)
                    MessageBox.Show("The file is exported successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            Else
                MessageBox.Show("There is no data to export.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks a row the user has typed into the new-row area, in column order, and stops at the
    ''' first failure. e.Cancel keeps the row from being added. Description and Sequence are not
    ''' checked, so a row added by hand has no sequence, and Print will report it as a null value.
    ''' </summary>
    Private Sub gvBatchChq_UserAddingRow(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvBatchChq.UserAddingRow
        Try

            ' Under late binding an empty string also equals Nothing, so a blank date fails this
            ' check.
            If gvBatchChq.CurrentRow.Cells(0).Value = Nothing Then
                MessageBox.Show("Please select Date.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                Exit Sub
            End If

            If gvBatchChq.CurrentRow.Cells(1).Value Is Nothing OrElse (gvBatchChq.CurrentRow.Cells(1).Value).ToString().Trim() = "" Then
                MessageBox.Show("Please select Payee.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                Exit Sub
            End If

            ' vbEmpty is the constant 0, and an unset cell (Nothing) compares equal to 0 under
            ' late binding, so an unselected type fails here.
            If gvBatchChq.CurrentRow.Cells(2).Value = vbEmpty Then
                MessageBox.Show("Please select Cheque Type.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                Exit Sub
            End If

            ' This runs before the IsNumeric test so that an empty amount gets its own message.
            If gvBatchChq.CurrentRow.Cells(3).Value = "" Then
                MessageBox.Show("Please enter Amount.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                Exit Sub
            End If

            If Not IsNumeric(gvBatchChq.CurrentRow.Cells(3).Value) Then
                MessageBox.Show("Please enter Number for Amount.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                Exit Sub
            End If

            ' Same Nothing-against-0 comparison as the cheque type check, applied to status.
            If gvBatchChq.CurrentRow.Cells(4).Value = vbEmpty Then
                MessageBox.Show("Please select Cheque Status.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for every cell being formatted but always works on the Amount cell of the current row.
    ''' It clears text that is not numeric and rewrites numbers with two decimals, so "1234.5"
    ''' becomes "1234.50" and "7" becomes "7.00".
    ''' </summary>
    Private Sub gvBatchChq_CellFormatting(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles gvBatchChq.CellFormatting
        Try
            If Not gvBatchChq.CurrentRow.Cells(3).Value Is Nothing Then
                If Not IsNumeric(gvBatchChq.CurrentRow.Cells(3).Value) Then
                    gvBatchChq.CurrentRow.Cells(3).Value = ""
                Else
                    ' Characters outside the class are replaced with spaces before the text is
                    ' converted to Decimal.
                    Dim objRegex As Regex = New Regex("[^\w\.\,!""%^&*\(\)-_+=::@']")
                    Dim input As String = objRegex.Replace(gvBatchChq.CurrentRow.Cells(3).Value.ToString(), " ")
                    If input.Contains("$") Then
                        gvBatchChq.CurrentRow.Cells(3).Value = ""
                    Else
                        ' The format "##0.00" keeps at least one digit before the point, so 0.5
                        ' becomes "0.50".
                        gvBatchChq.CurrentRow.Cells(3).Value = Convert.ToDecimal(input).ToString("##0.00")
                    End If
                End If
            End If

            ' Amount cells are right-aligned by matching the column name, not its header text.
            If e.CellElement.ColumnInfo.Name = "Amount" Then
                CType(e.CellElement, Telerik.WinControls.UI.LightVisualElement).TextAlignment = ContentAlignment.MiddleRight
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmBatchPrinting_Enter(sender As Object, e As EventArgs) Handles Me.Enter

    End Sub
End Class
End Namespace
