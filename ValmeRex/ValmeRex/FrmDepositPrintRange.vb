' Lets the user pick a date range, loads the current company's deposit receipts for that range
' into an unbound grid, and then prints the rows ticked in the first column or exports every row
' to an Excel file. The constructor inserts the check-box column before Load adds the twenty-one
' text columns, so each grid cell index is one ahead of the column's add order: cell 0 is the
' tick, cell 1 the deposit ID and cell 21 the third tax reference. search_data fills the grid from
' dtDeposit. Printing and export read the grid cells back by those indexes, not by name. The
' chosen range is saved to My.Settings.PrintDept after each search, print and close.
Imports System.Globalization
Imports System.ComponentModel
Imports telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.IO
Namespace ValmeRex
Partial Public Class FrmDepositPrintRange
    ''' <summary>
    ''' Business-layer object whose SelectDepositReceiptByDate supplies the rows that search_data
    ''' shows.
    ''' </summary>
    Dim oBLDepositDetail As New BL.clsDepositDetail   'For Deposit Details Class Objects
    ''' <summary>
    ''' Holds the latest search result. search_data replaces it with the returned table, and
    ''' btnPrint_Click reuses the same table object for the ticked rows.
    ''' </summary>
    Dim dtDeposit As New DataTable
    ''' <summary>
    ''' Public, so code outside this form can reach it. After a print it refers to the same table as
    ''' dtDeposit and holds only the ticked rows.
    ''' </summary>
    Public dttemp As New DataTable
    ''' <summary>
    ''' Each string becomes the column's name. The order in which Load adds these columns fixes the
    ''' cell index the rest of the form uses, shifted by one for the check column.
    ''' </summary>
    Dim colDepositID As New Telerik.WinControls.UI.GridViewTextBoxColumn("DepositID")   '// Field names for grid Columns 
    Dim colDate As New Telerik.WinControls.UI.GridViewTextBoxColumn("Deposit Date")  '// will be addded at run time
    Dim colBank As New Telerik.WinControls.UI.GridViewTextBoxColumn("Bank Account")
    Dim colDepositType As New Telerik.WinControls.UI.GridViewTextBoxColumn("Deposit For")
    Dim colCustomer As New Telerik.WinControls.UI.GridViewTextBoxColumn("Customer")
    Dim colAmount As New Telerik.WinControls.UI.GridViewTextBoxColumn("Amount")
    Dim colCompName As New Telerik.WinControls.UI.GridViewTextBoxColumn("Company")
    Dim colDescription As New Telerik.WinControls.UI.GridViewTextBoxColumn("Description")
    '   //////  New Added Column ////////////
    Dim colRptNo As New Telerik.WinControls.UI.GridViewTextBoxColumn("RptNumber")
    Dim colRptYear As New Telerik.WinControls.UI.GridViewTextBoxColumn("RptYear")
    Dim colAccountID As New Telerik.WinControls.UI.GridViewTextBoxColumn("AccountID")

    Dim colAddress1 As New Telerik.WinControls.UI.GridViewTextBoxColumn("Address1")   
    Dim colAddress2 As New Telerik.WinControls.UI.GridViewTextBoxColumn("Address2")
    Dim colPhone As New Telerik.WinControls.UI.GridViewTextBoxColumn("PhoneNumber")
    Dim colFax As New Telerik.WinControls.UI.GridViewTextBoxColumn("FaxNumber")
    Dim colEmail As New Telerik.WinControls.UI.GridViewTextBoxColumn("Email")
    Dim colCountry As New Telerik.WinControls.UI.GridViewTextBoxColumn("Country")
    Dim colPostalCode As New Telerik.WinControls.UI.GridViewTextBoxColumn("PostalCode")
    Dim colTaxRef1 As New Telerik.WinControls.UI.GridViewTextBoxColumn("TaxRef1")
    Dim colTaxRef2 As New Telerik.WinControls.UI.GridViewTextBoxColumn("TaxRef2")
    Dim colTaxRef3 As New Telerik.WinControls.UI.GridViewTextBoxColumn("TaxRef3")

    Dim layoutFile As String = Application.StartupPath + "\GridLayout\DepositPrintRange.xml"
    ''' <summary>
    ''' Scratch strings that Load uses to split the saved PrintDept value into its two dates.
    ''' </summary>
    Dim strdate, fromdate, todate As String
    ''' <summary>
    ''' A single shared row variable, reused by the print and export loops for each new DataRow.
    ''' </summary>
    Dim dr As DataRow
    Dim filename As String
    ''' <summary>
    ''' Helper whose ExportToExcel writes the export table to the chosen file.
    ''' </summary>
    Dim objExport As New Export
    ''' <summary>
    ''' Export table. btnExport_Click empties it, and Create_ExportTable rebuilds its five columns
    ''' before each export.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Adds the check column first so it takes index 0 before Load appends the rest. The handler is
    ''' also hooked to ViewCellFormatting here, besides its Handles clause on CellFormatting, so it
    ''' runs for both events.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddCheckColumn()

        ' Load's first search_data call reads these values, so it queries today's deposits.
        Me.dtFromDate.Value = Today.Date
        Me.dtToDate.Value = Today.Date
        Me.gvDeposit.Rows.Clear()
        AddHandler gvDeposit.ViewCellFormatting, AddressOf gvDeposit_CellFormatting
    End Sub
    Private Sub FrmDepositPrintRange_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Empties the grid when the form closes; any error is shown in a message box.
            gvDeposit.Rows.Clear()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FrmDepositPrintRange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.MinimizeBox = False
            '   /////////////// Positining title of rpt
            Me.lblHeader1.Parent = PictureBox1
            Me.lblHearder2.Parent = PictureBox1
            Me.lblHeader1.Left = 100
            lblHeader1.Top = 15
            Me.lblHearder2.Left = 100
            lblHearder2.Top = 33
            '   /////////////
            colDepositID.IsVisible = False
            colBank.Width = 120
            colDepositType.Width = 80
            colCustomer.Width = 100
            colDescription.Width = 150
            colAmount.Width = 80
            colCompName.Width = 120
            colDate.Width = 120
            colRptNo.IsVisible = False
            colRptYear.IsVisible = False
            colAccountID.IsVisible = False
            ' Added in this order after the check column, cells 1 to 11 are ID, date, bank, type,
            ' customer, amount, company, description, receipt number, receipt year and account ID.
            gvDeposit.Columns.Add(colDepositID)
            gvDeposit.Columns.Add(colDate)
            gvDeposit.Columns.Add(colBank)
            gvDeposit.Columns.Add(colDepositType)
            gvDeposit.Columns.Add(colCustomer)
            gvDeposit.Columns.Add(colAmount)
            gvDeposit.Columns.Add(colCompName)
            gvDeposit.Columns.Add(colDescription)
            gvDeposit.Columns.Add(colRptNo)
            gvDeposit.Columns.Add(colRptYear)
            gvDeposit.Columns.Add(colAccountID)

            ' Cells 12 to 21 carry customer contact and tax data. They stay hidden but are copied
            ' into the print rows.
            gvDeposit.Columns.Add(colAddress1)
            gvDeposit.Columns.Add(colAddress2)
            gvDeposit.Columns.Add(colPhone)
            gvDeposit.Columns.Add(colFax)
            gvDeposit.Columns.Add(colEmail)
            gvDeposit.Columns.Add(colCountry)
            gvDeposit.Columns.Add(colPostalCode)
            gvDeposit.Columns.Add(colTaxRef1)
            gvDeposit.Columns.Add(colTaxRef2)
            gvDeposit.Columns.Add(colTaxRef3)

            colAddress1.IsVisible = False
            colAddress2.IsVisible = False
            colPhone.IsVisible = False
            colFax.IsVisible = False
            colEmail.IsVisible = False
            colCountry.IsVisible = False
            colPostalCode.IsVisible = False
            colTaxRef1.IsVisible = False
            colTaxRef2.IsVisible = False
            colTaxRef3.IsVisible = False
            ' Runs only after every column exists, because it writes to cells up to index 21.
            search_data()

            If My.Settings.PrintDept.ToString = "" Then
                Me.dtFromDate.Value = Today.Date
                Me.dtToDate.Value = Today.Date
            Else

                strdate = My.Settings.PrintDept.ToString
                ' PrintDept holds the from and to dates joined by "*". They are written in the
                ' current culture's date format and read back with CDate in the same culture. A
                ' value without "*" makes IndexOf return -1 and Substring throw, and the catch
                ' then reports it and skips the rest of Load.
                fromdate = strdate.Substring(0, strdate.IndexOf("*"))
                todate = strdate.Substring(strdate.IndexOf("*") + 1)

                Me.dtFromDate.Value = CDate(fromdate)
                Me.dtToDate.Value = CDate(todate)

            End If

            ' The same two handlers serve all three buttons and act on whichever control raised
            ' the event.
            AddHandler Me.btnExport.MouseMove, AddressOf Label_Over
            AddHandler Me.btnExport.MouseLeave, AddressOf Label_Leave

            AddHandler Me.btnSearch.MouseMove, AddressOf Label_Over
            AddHandler Me.btnSearch.MouseLeave, AddressOf Label_Leave

            AddHandler Me.btnClose.MouseMove, AddressOf Label_Over
            AddHandler Me.btnClose.MouseLeave, AddressOf Label_Leave

            ChangeLanguage(App_Language)
            ' This empties the grid filled by the earlier search_data call. The next lines set
            ' both pickers back to today whatever range was restored above, so the user refills
            ' the grid with Search.
            Me.gvDeposit.Rows.Clear()
            ' iconPath is taken as relative to the application folder.
            Me.Icon = New Icon(Application.StartupPath & "\" & iconPath)
            Me.dtFromDate.Value = Today.Date
            Me.dtToDate.Value = Today.Date
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies culture-specific resources to the form and to each control, keyed by control name.
    ''' Controls inside a Panel or RadPanel are reached one level deep; deeper nesting is not
    ''' visited. The shared Language value is set to the same culture name.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim ci As CultureInfo
        Dim ctrlRes As ComponentResourceManager

        ' An unknown culture name throws here. When called from Load, its catch then reports it
        ' and skips the icon and date setup.
        ci = New CultureInfo(lang)

        ctrlRes = New ComponentResourceManager(Me.GetType)

        ctrlRes.ApplyResources(Me, "$this", ci)

        For Each ctrl As Control In Me.Controls
            ' See if it's a grouping control...
            If TypeOf ctrl Is Panel Or TypeOf ctrl Is RadPanel Then
                ' Loop through all of the contained controls...
                For Each subCtrl As Control In ctrl.Controls
                    ' Apply the localized values...
                    ctrlRes.ApplyResources(subCtrl, subCtrl.Name, ci)
                Next
            End If

            ' Every top-level control, the panels included, is localized after the controls inside
            ' it.
            ctrlRes.ApplyResources(ctrl, ctrl.Name, ci)
        Next
    End Sub
    ''' <summary>
    ''' Queries deposits for the picker dates and CompID, rebuilds the grid rows, enables Print only
    ''' when at least one row came back, and saves the range. Any failure is shown in a message box
    ''' and leaves the grid as far as it had been filled.
    ''' </summary>
    Private Sub search_data()  '   //////////
        Dim i As Integer
        Try
            ' Empties the old table's rows before the reference is replaced by the new result.
            dtDeposit.Clear()
            dtDeposit = oBLDepositDetail.SelectDepositReceiptByDate(dtFromDate.Value.Date, dtToDate.Value.Date, CompID)
            Me.gvDeposit.Rows.Clear()
            If dtDeposit.Rows.Count > 0 Then
                Me.btnPrint.Enabled = True
            Else : Me.btnPrint.Enabled = False
            End If
            ' AddNew makes the new row current, so each CurrentRow write below lands in the row
            ' just added.
            For i = 0 To dtDeposit.Rows.Count - 1
                Me.gvDeposit.Rows.AddNew()

                ' Result columns 0 and 1 are read by position. The date goes through ToString and
                ' CDate, so it must parse in the current culture; it is then shown as a short
                ' date.
                Me.gvDeposit.CurrentRow.Cells(1).Value = dtDeposit.Rows(i).Item(0).ToString()
                Me.gvDeposit.CurrentRow.Cells(2).Value = FormatDateTime(CDate(dtDeposit.Rows(i).Item(1).ToString()), DateFormat.ShortDate)
                ' For example, BankCode "BK" and AccountNumber "123" give "BK-123". Printing later
                ' writes this combined text back into the BankCode field.
                Me.gvDeposit.CurrentRow.Cells(3).Value = dtDeposit.Rows(i)("BankCode").ToString + "-" + dtDeposit.Rows(i)("AccountNumber").ToString
                Me.gvDeposit.CurrentRow.Cells(4).Value = dtDeposit.Rows(i)("DepositFor").ToString()
                Me.gvDeposit.CurrentRow.Cells(5).Value = dtDeposit.Rows(i)("Customer").ToString()
                Me.gvDeposit.CurrentRow.Cells(6).Value = dtDeposit.Rows(i)("Amount").ToString()
                Me.gvDeposit.CurrentRow.Cells(7).Value = dtDeposit.Rows(i)("CompanyName").ToString()
                Me.gvDeposit.CurrentRow.Cells(8).Value = dtDeposit.Rows(i)("Description").ToString()
                Me.gvDeposit.CurrentRow.Cells(9).Value = dtDeposit.Rows(i)("ReceiptNo").ToString()
                Me.gvDeposit.CurrentRow.Cells(10).Value = dtDeposit.Rows(i)("ReceiptYear").ToString()
                ' From here on, values are assigned as objects without ToString, so a database
                ' null stays DBNull in the cell.
                Me.gvDeposit.CurrentRow.Cells(11).Value = dtDeposit.Rows(i)("AccountID")

                Me.gvDeposit.CurrentRow.Cells(12).Value = dtDeposit.Rows(i)("Address1")
                Me.gvDeposit.CurrentRow.Cells(13).Value = dtDeposit.Rows(i)("Address2")
                Me.gvDeposit.CurrentRow.Cells(14).Value = dtDeposit.Rows(i)("PhoneNumber")
                Me.gvDeposit.CurrentRow.Cells(15).Value = dtDeposit.Rows(i)("FaxNumber")
                Me.gvDeposit.CurrentRow.Cells(16).Value = dtDeposit.Rows(i)("Email")
                Me.gvDeposit.CurrentRow.Cells(17).Value = dtDeposit.Rows(i)("Country")
                Me.gvDeposit.CurrentRow.Cells(18).Value = dtDeposit.Rows(i)("PostalCode")
                Me.gvDeposit.CurrentRow.Cells(19).Value = dtDeposit.Rows(i)("TaxReference1")
                Me.gvDeposit.CurrentRow.Cells(20).Value = dtDeposit.Rows(i)("TaxReference2")
                Me.gvDeposit.CurrentRow.Cells(21).Value = dtDeposit.Rows(i)("TaxReference3")

                ' Only cells 1 to 8 are locked. The tick in cell 0 stays editable, and the hidden
                ' cells 9 to 21 are not locked.
                Me.gvDeposit.CurrentRow.Cells(1).ReadOnly = True
                Me.gvDeposit.CurrentRow.Cells(2).ReadOnly = True
                Me.gvDeposit.CurrentRow.Cells(3).ReadOnly = True
                Me.gvDeposit.CurrentRow.Cells(4).ReadOnly = True
                Me.gvDeposit.CurrentRow.Cells(5).ReadOnly = True
                Me.gvDeposit.CurrentRow.Cells(6).ReadOnly = True
                Me.gvDeposit.CurrentRow.Cells(7).ReadOnly = True
                Me.gvDeposit.CurrentRow.Cells(8).ReadOnly = True
            Next
            ' Saved after each successful search so the range can be restored the next time Load
            ' runs.
            My.Settings.PrintDept = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Inserted at index 0 so it stays the first column. Its tick state is what btnPrint_Click
    ''' checks.
    ''' </summary>
    Private Sub AddCheckColumn()
        Dim checkColumn As New CustomCheckBoxColumn()
        checkColumn.Name = "Select"
        checkColumn.Width = 50
        gvDeposit.Columns.Insert(0, checkColumn)
    End Sub
    ''' <summary>
    ''' A check-box column whose header row uses CheckBoxHeaderCell; all other rows keep the base
    ''' cell type.
    ''' </summary>
    Public Class CustomCheckBoxColumn
        Inherits GridViewCheckBoxColumn

        Public Overrides Function GetCellType(ByVal row As GridViewRowInfo) As System.Type
            If TypeOf row Is GridViewTableHeaderRowInfo Then
                Return GetType(CheckBoxHeaderCell)
            End If
            Return MyBase.GetCellType(row)
        End Function
    End Class
    ''' <summary>
    ''' Clears the filter-row cell of the check column so that column shows no filter editor. Other
    ''' cells keep their default formatting.
    ''' </summary>
    Private Sub gvDeposit_CellFormatting(ByVal sender As Object, ByVal e As CellFormattingEventArgs) Handles gvDeposit.CellFormatting
        If TypeOf e.CellElement Is GridFilterCellElement AndAlso e.CellElement.ColumnIndex = 0 Then
            e.CellElement.Children.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Counts the ticked rows and stops with a message when there are none. Otherwise it copies the
    ''' ticked rows into a table and opens PrintDeposit with ReportType "Range". Errors are silently
    ''' ignored.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim chkselected As Integer = 0
            For i As Integer = 0 To gvDeposit.Rows.Count - 1
                ' A cell never ticked holds Nothing, which compares as False here, so that row
                ' counts as unselected.
                If gvDeposit.Rows(i).Cells(0).Value = True Then
                    chkselected = chkselected + 1
                End If
            Next
            If chkselected = 0 Then
                MessageBox.Show("please select first...", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If
            ' dttemp is given the same object as dtDeposit, so Clear empties the search result
            ' too. dtDeposit then holds only the ticked rows while the grid still shows every row.
            ' The table keeps its columns, so the named assignments below match the query's
            ' columns.
            dttemp = dtDeposit
            dttemp.Clear()
            For i As Integer = 0 To gvDeposit.Rows.Count - 1
                If gvDeposit.Rows(i).Cells(0).Value = True Then
                    dr = dttemp.NewRow
                    ' Cells are read back by the same indexes search_data wrote. Cell 2 holds the
                    ' formatted date text, and cell 3 the combined bank-account text.
                    dr(0) = gvDeposit.Rows(i).Cells(1).Value
                    dr(1) = gvDeposit.Rows(i).Cells(2).Value
                    dr("BankCode") = gvDeposit.Rows(i).Cells(3).Value
                    dr("DepositFor") = gvDeposit.Rows(i).Cells(4).Value
                    dr("Customer") = gvDeposit.Rows(i).Cells(5).Value
                    dr("Amount") = gvDeposit.Rows(i).Cells(6).Value
                    dr("CompanyName") = gvDeposit.Rows(i).Cells(7).Value
                    dr("Description") = gvDeposit.Rows(i).Cells(8).Value
                    dr("ReceiptNo") = gvDeposit.Rows(i).Cells(9).Value
                    dr("ReceiptYear") = gvDeposit.Rows(i).Cells(10).Value
                    dr("AccountID") = gvDeposit.Rows(i).Cells(11).Value

                    dr("Address1") = gvDeposit.Rows(i).Cells(12).Value
                    dr("Address2") = gvDeposit.Rows(i).Cells(13).Value
                    dr("PhoneNumber") = gvDeposit.Rows(i).Cells(14).Value
                    dr("FaxNumber") = gvDeposit.Rows(i).Cells(15).Value
                    dr("Email") = gvDeposit.Rows(i).Cells(16).Value
                    dr("Country") = gvDeposit.Rows(i).Cells(17).Value
                    dr("PostalCode") = gvDeposit.Rows(i).Cells(18).Value
                    dr("TaxReference1") = gvDeposit.Rows(i).Cells(19).Value
                    dr("TaxReference2") = gvDeposit.Rows(i).Cells(20).Value
                    dr("TaxReference3") = gvDeposit.Rows(i).Cells(21).Value

                    dttemp.Rows.Add(dr)
                End If
            Next
            ' ReportType is set before Show, so it is already in place when that form opens.
            PrintDeposit.ReportType = "Range"
            PrintDeposit.Show()

            ' Saved here as well, so the range survives even without another search.
            My.Settings.PrintDept = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
            My.Settings.Save()
        Catch ex As Exception

        End Try
    End Sub
  
    ''' <summary>
    ''' Defines the five export columns. Columns.Clear runs first because adding a column name that
    ''' already exists throws on a repeated export.
    ''' </summary>
    Private Sub Create_ExportTable()
        dt.Columns.Clear()
        dt.Columns.Add("BankCode")
        dt.Columns.Add("DepositFor")
        dt.Columns.Add("Customer")
        dt.Columns.Add("Amount")
        dt.Columns.Add("Description")
    End Sub
    ''' <summary>
    ''' Shows a hand cursor and the toolbar hover image on the control under the mouse. Errors,
    ''' including a sender that is not a Control, are ignored.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim bt As Control
            bt = sender
            Me.Cursor = Cursors.Hand
            bt.BackgroundImage = SubMain.ToolbarHoverImage()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Undoes Label_Over: default cursor, no background image and a transparent back colour.
    ''' </summary>
    Private Sub Label_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim bt As Control
            bt = sender
            Me.Cursor = Cursors.Default
            bt.BackgroundImage = Nothing
            bt.BackColor = Color.Transparent
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Exports every grid row, ticked or not, as five text columns to the chosen .xls path. Nothing
    ''' happens if the grid is empty or the dialog is cancelled, and any error is shown in a message
    ''' box.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            ' Rows are cleared before the columns are rebuilt, so the table is empty when its
            ' columns are replaced.
            dt.Clear()
            Create_ExportTable()
            If Me.gvDeposit.Rows.Count > 0 Then
                With SaveFileDialog1
                    .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                    .FilterIndex = 1
                    .Title = "Import Excel File"
                End With

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    filename = SaveFileDialog1.FileName
                    ' This tests dtDeposit rather than the grid. After a print, dtDeposit holds
                    ' only the rows that were ticked.
                    If dtDeposit.Rows.Count = 0 Then
                        MessageBox.Show("There is no data to Export.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        For i As Integer = 0 To Me.gvDeposit.Rows.Count - 1
                            dr = dt.NewRow
                            ' Cells 3 to 6 and 8 map to the five export columns. Company, date and
                            ' the hidden cells are not exported.
                            dr("BankCode") = Me.gvDeposit.Rows(i).Cells(3).Value
                            dr("DepositFor") = Me.gvDeposit.Rows(i).Cells(4).Value
                            dr("Customer") = Me.gvDeposit.Rows(i).Cells(5).Value
                            dr("Amount") = Me.gvDeposit.Rows(i).Cells(6).Value
                            dr("Description") = Me.gvDeposit.Rows(i).Cells(8).Value
                            dt.Rows.Add(dr)
                        Next
                        objExport.ExportToExcel(dt, filename)
                        MessageBox.Show("The file is exported successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The settings are written after Close returns, using the picker values still on the form; any
    ''' error is ignored.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
            My.Settings.PrintDept = dtFromDate.Value.Date & "*" & dtToDate.Value.Date
            My.Settings.Save()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSearch_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' For example, a From date one day after To shows the message, focuses From and skips the
        ' query. Equal dates pass and search that single day.
        If dtFromDate.Value.Date > dtToDate.Value.Date Then
            MessageBox.Show("please select FROM DATE is less than or equalto TO DATE..")
            dtFromDate.Focus()
            Exit Sub
        End If

        search_data()

    End Sub
End Class
End Namespace
