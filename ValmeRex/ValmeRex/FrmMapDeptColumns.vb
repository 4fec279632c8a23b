' Lets the user map spreadsheet columns onto four fixed import fields (DATE, AMOUNT, CUSTOMER,
' DESCRIPTION) and then reshapes the supplied sheet table in place. The caller hands over the
' sheet through GetData before the form loads. Load lists the sheet's column headers in a combo
' column and preselects any header that already matches a field name. On OK, each mapped column's
' values are copied into a column named after its field, and rows with an empty AMOUNT are
' dropped. The caller then reads dttemp and FlagOK.
Imports System.ComponentModel
Imports BL
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Configuration.ConfigurationManager
Imports System.Math
Imports Telerik.WinControls.UI

Namespace ValmeRex
Public Class FrmMapDeptColumns
    Public dtExcel As New DataTable
    Dim dtDB, dtColumnMapping As New DataTable
    Dim strTableName As String
    Dim dr As DataRow
    Dim dtDBcolumn As New DataTable
    Dim dtExcelcolumn As New DataTable

    Dim dbcolumn As New GridViewTextBoxColumn("Database Column")
    Dim excelcolumn As New GridViewComboBoxColumn("Import Excel Column")
    Dim objCust As New clsCustomer_Payee
    Dim obj As New frmImportCust
    Dim arr As New ArrayList
    Dim bolName As Boolean = False
    Dim strImportType As String


    ''' <summary>
    ''' The sheet being mapped; btnOK adds columns to it and removes rows from it.
    ''' </summary>
    Public dttemp As New DataTable
    ''' <summary>
    ''' Set True only after btnOK passes every check; the cancel path and the failure paths leave or
    ''' set it False.
    ''' </summary>
    Public FlagOK As Boolean = False

    Dim checkName As Boolean
    Dim invalidAmount As Boolean = False
    Dim invalidDate As Boolean = False

    Dim myFont As New Font(New FontFamily("Tahoma"), 9, FontStyle.Bold)

    Sub GetData(ByVal mdtExcel As DataTable)
        Try
            ' This empties the table dttemp held before. dttemp is then pointed at the caller's
            ' table, so later edits change the caller's own object.
            dttemp.Clear()
            dttemp = mdtExcel
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmMapDeptColumns_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim strName As String = ""

            gvMapColumns.Columns.Clear()
            gvMapColumns.Rows.Clear()

            ' The column is added on every load, so each form instance is meant to load once.
            dtExcelcolumn.Columns.Add("ExcelColumn")

            For i = 0 To dttemp.Columns.Count - 1
                dr = dtExcelcolumn.NewRow
                ' Headers are upper-cased so they can be matched against the upper-case field
                ' names below. DataTable lookups by column name ignore case, so btnOK still finds
                ' the original columns.
                dr(0) = dttemp.Columns(i).ColumnName.ToUpper
                dtExcelcolumn.Rows.Add(dr)
            Next

            excelcolumn.DataSource = dtExcelcolumn

            excelcolumn.DisplayMember = "ExcelColumn"
            gvMapColumns.Columns.Add(excelcolumn)

            gvMapColumns.Columns.Add(dbcolumn)

            ' AddNew makes the new row current, so CurrentRow sets that row's field name. btnOK
            ' relies on this order: rows 0 to 2 are DATE, AMOUNT and CUSTOMER.
            gvMapColumns.Rows.AddNew()
            gvMapColumns.CurrentRow.Cells(1).Value = "DATE"
            gvMapColumns.Columns(1).DisableHTMLRendering = False

            gvMapColumns.Rows.AddNew()
            gvMapColumns.CurrentRow.Cells(1).Value = "AMOUNT"
            gvMapColumns.Columns(1).DisableHTMLRendering = False

            gvMapColumns.Rows.AddNew()
            gvMapColumns.CurrentRow.Cells(1).Value = "CUSTOMER"
            gvMapColumns.Columns(1).DisableHTMLRendering = False

            gvMapColumns.Rows.AddNew()
            gvMapColumns.CurrentRow.Cells(1).Value = "DESCRIPTION"
            ' DESCRIPTION is locked like the others but is not styled as required, since btnOK
            ' never checks it.
            gvMapColumns.CurrentRow.Cells(1).ReadOnly = True

            ' Preselects exact matches only. With headers "Date" and "Amt", only the DATE row is
            ' filled ("DATE"), and AMOUNT stays blank for the user to choose.
            For j = 0 To gvMapColumns.Rows.Count - 1
                For i = 0 To dtExcelcolumn.Rows.Count - 1

                    If gvMapColumns.Rows(j).Cells(1).Value = dtExcelcolumn.Rows(i)(0).ToString Then
                        gvMapColumns.Rows(j).Cells(0).Value = dtExcelcolumn.Rows(i)(0).ToString
                    End If

                Next

            Next

            ' Marks the three fields that btnOK requires with a bold red style and locks them.
            StyleRequiredCell(gvMapColumns.Rows(0).Cells(1))
            StyleRequiredCell(gvMapColumns.Rows(1).Cells(1))
            StyleRequiredCell(gvMapColumns.Rows(2).Cells(1))

            ChangeLanguage(App_Language)
            Me.Icon = New Icon(Application.StartupPath & "\" & iconPath)
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the localized resources for the given culture to the form and its top-level
    ''' controls. For Panel and RadPanel it also covers their direct children, but not controls
    ''' nested any deeper.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim c As System.Globalization.CultureInfo = New System.Globalization.CultureInfo(lang)
        Dim res As New ComponentResourceManager(Me.GetType())

        res.ApplyResources(Me, "$this", c)

        For Each ctl As Control In Me.Controls

            If TypeOf ctl Is Panel Or TypeOf ctl Is RadPanel Then

                For Each ctl2 As Control In ctl.Controls

                    res.ApplyResources(ctl2, ctl2.Name, c)

                Next

            End If

            res.ApplyResources(ctl, ctl.Name, c)

        Next

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' The mapping table is rebuilt on every click, because OK can be pressed again after
            ' one of the empty-field messages.
            dtColumnMapping.Clear()
            dtColumnMapping.Columns.Clear()
            dtColumnMapping.Columns.Add("Excel")
            dtColumnMapping.Columns.Add("Database")

            For i = 0 To gvMapColumns.Rows.Count - 1
                dr = dtColumnMapping.NewRow
                dr(0) = gvMapColumns.Rows(i).Cells(0).Value
                dr(1) = gvMapColumns.Rows(i).Cells(1).Value
                dtColumnMapping.Rows.Add(dr)
            Next

            ' Index order follows Load: row 0 is DATE, row 1 is AMOUNT and row 2 is CUSTOMER.
            If dtColumnMapping.Rows(0)(0).ToString = "" Then
                MessageBox.Show("Deposit date cannot be empty.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If dtColumnMapping.Rows(1)(0).ToString = "" Then
                MessageBox.Show("Amout cannot be empty.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If dtColumnMapping.Rows(2)(0).ToString = "" Then
                MessageBox.Show("Customer cannot be empty.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            For i = 0 To dtColumnMapping.Rows.Count - 1
                If dtColumnMapping.Rows(i)(0).ToString <> "" Then
                    ' When the mapped header already equals the target name, the data is in place
                    ' and nothing is copied. If the sheet also has a column with the target name,
                    ' that column is reused and its values are replaced by the mapped ones.
                    If dtColumnMapping.Rows(i)(0).ToString <> dtColumnMapping.Rows(i)(1).ToString Then
                        If Not dttemp.Columns.Contains(dtColumnMapping.Rows(i)(1).ToString) Then
                            dttemp.Columns.Add(dtColumnMapping.Rows(i)(1).ToString)
                        End If

                        For j = 0 To dttemp.Rows.Count - 1
                            ' Values are copied as text. For example, mapping CUSTOMER to a
                            ' "CLIENT" header adds a CUSTOMER column holding each row's CLIENT
                            ' value, while the CLIENT column itself stays in the table.
                            dttemp.Rows(j)(dtColumnMapping.Rows(i)(1).ToString) = dttemp.Rows(j)(dtColumnMapping.Rows(i)(0).ToString).ToString
                        Next
                    End If
                End If
            Next

            Try
                ' Walks from the last row backwards, so RemoveAt does not shift rows that have not
                ' been checked yet. Rows with a blank AMOUNT are dropped, and the first
                ' non-numeric amount ends the scan.
                For i = dttemp.Rows.Count - 1 To 0 Step -1
                    If dttemp.Rows(i)("AMOUNT").ToString = "" Then
                        dttemp.Rows.RemoveAt(i)
                    ElseIf Not IsNumeric(dttemp.Rows(i)("AMOUNT").ToString) Then
                        invalidAmount = True
                        Exit For
                    End If
                Next
            Catch ex As Exception

            End Try


            ' Any invalid amount closes the form with FlagOK False instead of letting the user
            ' remap, so the caller must offer another file.
            If invalidAmount Then
                MessageBox.Show("Import file include invalid Amount. Please select another file.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlagOK = False
                Close()
                Exit Sub
            End If

            FlagOK = True
            Close()
        Catch ex As Exception
            MessageBox.Show("Can't Import File." & ex.Message)
            Close()
        End Try

    End Sub



    ''' <summary>
    ''' Cancel path: FlagOK is False, so the caller should ignore dttemp.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        FlagOK = False
        Close()
    End Sub

    ''' <summary>
    ''' This gives the cell the required look: bold Tahoma on a solid red fill, locked against
    ''' edits.
    ''' </summary>
    Private Sub StyleRequiredCell(ByVal cell As GridViewCellInfo)

        cell.Style.Font = myFont
        cell.Style.CustomizeFill = True
        cell.Style.GradientStyle = Telerik.WinControls.GradientStyles.Solid
        cell.Style.BackColor = Color.Red
        cell.ReadOnly = True

    End Sub
    ''' <summary>
    ''' Applies the same style as StyleRequiredCell, and also overwrites the cell's value with a
    ''' title-case label.
    ''' </summary>
    Private Sub StyleCellDes(ByVal cell As GridViewCellInfo)

        cell.Style.Font = myFont
        cell.Style.CustomizeFill = True
        cell.Style.GradientStyle = Telerik.WinControls.GradientStyles.Solid
        cell.Style.BackColor = Color.Red
        cell.Value = "Description"
        cell.ReadOnly = True

    End Sub
    Private Sub StyleCellAmt(ByVal cell As GridViewCellInfo)

        cell.Style.Font = myFont
        cell.Style.CustomizeFill = True
        cell.Style.GradientStyle = Telerik.WinControls.GradientStyles.Solid
        cell.Style.BackColor = Color.Red
        cell.Value = "Amount"
        cell.ReadOnly = True

    End Sub
    Private Sub StyleCellCust(ByVal cell As GridViewCellInfo)

        cell.Style.Font = myFont
        cell.Style.CustomizeFill = True
        cell.Style.GradientStyle = Telerik.WinControls.GradientStyles.Solid
        cell.Style.BackColor = Color.Red
        cell.Value = "Customer"
        cell.ReadOnly = True

    End Sub

End Class
End Namespace
