' Lets the user pair each column of an imported spreadsheet table with a column of a customer
' database table, then moves the data so it sits under the chosen database column names. GetData
' must run before the form loads, because it supplies the spreadsheet table and the database table
' whose column names fill the grid's two drop-down columns. On load, the grid is pre-filled with
' pairs whose names match ignoring case, and row 0 is fixed to Name. OK checks the pairs, copies
' each source column into its target column and sets FlagOK, while Close leaves FlagOK False.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Globalization

Namespace ValmeRex
Public Class FrmMapColumns
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' After GetData, this and dttemp point to the same table, so the copying in btnOK_Click
    ''' changes the caller's table directly.
    ''' </summary>
    Public dtExcel As New DataTable
    Dim dtDB As New DataTable
    ''' <summary>
    ''' Filled by btnOK_Click with one row per grid row: column 0 holds the spreadsheet column and
    ''' column 1 holds the database column.
    ''' </summary>
    Dim dtColumnMapping As New DataTable
    Dim strTableName As String
    Dim dr As DataRow
    Dim dtDBcolumn As New DataTable
    Dim dtExcelcolumn As New DataTable
    Dim dbcolumn As New GridViewComboBoxColumn("Database Column")
    Dim excelcolumn As New GridViewComboBoxColumn("Import Excel Column")
    Dim objCust As New BL.clsCustomer_Payee
    Dim obj As New frmImportCust
    Dim arr As New ArrayList
    Dim bolName As Boolean = False
    Dim strImportType As String
    Public dttemp As New DataTable

    ''' <summary>
    ''' Becomes True only after btnOK_Click passes every check and finishes copying; btnClose_Click
    ''' sets it back to False.
    ''' </summary>
    Public FlagOK As Boolean = False
    Dim checkName As Boolean
    Dim myFont As Font = New System.Drawing.Font(New FontFamily("Tahoma"), 9, FontStyle.Bold)
    ''' <summary>
    ''' Must run before the form is shown, since FrmMapColumns_Load reads dtDB and dttemp. The
    ''' tables are held by reference, not copied, and any exception is swallowed.
    ''' </summary>
    Public Sub GetData(ByVal mdt As DataTable, ByVal mdtCust As DataTable, ByVal strType As String)
        Try
            dttemp.Clear()
            dtExcel.Clear()

            dtExcel = mdt
            dttemp = mdt

            dtDB.Clear()
            dtDB = mdtCust
            strImportType = strType
        Catch ex As Exception
        End Try

    End Sub

    Private Sub FrmMapColumns_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            gvMapColumns.Columns.Clear()
            gvMapColumns.Rows.Clear()

            dtDBcolumn.Columns.Add("DatabaseColumn")
            dtExcelcolumn.Columns.Add("ExcelColumn")

            ' Type and ID are left out of the choices, so they can never be targets. Example:
            ' database columns ID, Name, Phone and Type give the choices Name and Phone.
            For i As Integer = 0 To dtDB.Columns.Count - 1
                dr = dtDBcolumn.NewRow
                dr(0) = dtDB.Columns(i).ColumnName
                If dr(0).ToString <> "Type" And dr(0).ToString <> "ID" Then
                    dtDBcolumn.Rows.Add(dr)
                End If
            Next

            For i As Integer = 0 To dttemp.Columns.Count - 1
                dr = dtExcelcolumn.NewRow
                dr(0) = dttemp.Columns(i).ColumnName
                dtExcelcolumn.Rows.Add(dr)
            Next

            excelcolumn.DataSource = dtExcelcolumn
            excelcolumn.DisplayMember = "ExcelColumn"
            dbcolumn.DataSource = dtDBcolumn
            dbcolumn.DisplayMember = "DatabaseColumn"
            gvMapColumns.Columns.Add(excelcolumn)
            gvMapColumns.Columns.Add(dbcolumn)

            gvMapColumns.Rows.AddNew()
            ' Row 0 is always the Name mapping. Its spreadsheet side is filled by a column
            ' named "Name" in any letter case.
            gvMapColumns.CurrentRow.Cells(1).Value = "Name"
            gvMapColumns.Columns(1).DisableHTMLRendering = False
            ' The Or skips a pair only when both names are empty. A spreadsheet column named name
            ' in any case fills only row 0 and never gets a row of its own. Exit For stops at the
            ' first spreadsheet match, so each database column gets at most one row. Example:
            ' choices Name and Phone with spreadsheet columns NAME, phone and Extra give row 0
            ' NAME→Name and row 1 phone→Phone, and Extra is left for the user.
            For i As Integer = 0 To dtDBcolumn.Rows.Count - 1
                For j As Integer = 0 To dtExcelcolumn.Rows.Count - 1
                    If (dtDBcolumn.Rows(i)(0).ToString <> "" Or dtExcelcolumn.Rows(j)(0).ToString <> "") Then
                        If dtExcelcolumn.Rows(j)(0).ToString.ToLower = "name" Then
                            gvMapColumns.Rows(0).Cells(0).Value = dtExcelcolumn.Rows(j)(0).ToString
                        End If
                        If (dtDBcolumn.Rows(i)(0).ToString.ToLower = dtExcelcolumn.Rows(j)(0).ToString.ToLower) And dtExcelcolumn.Rows(j)(0).ToString.ToLower <> "name" Then

                            gvMapColumns.Rows.AddNew()
                            gvMapColumns.CurrentRow.Cells(0).Value = dtExcelcolumn.Rows(j)(0).ToString
                            gvMapColumns.CurrentRow.Cells(1).Value = dtDBcolumn.Rows(i)(0).ToString
                            Exit For
                        End If

                    End If
                Next
            Next

            ' Applies the bold red read-only style to row 0's database cell, so the Name target
            ' cannot be changed.
            StyleCell(gvMapColumns.Rows(0).Cells(1))
            ChangeLanguage(App_Language)
            Me.Icon = New Icon(System.Windows.Forms.Application.StartupPath + "\" + iconPath)
        Catch ex As Exception
            ' Any failure while building the grid shows the message and closes the form with
            ' FlagOK still False.
            MessageBox.Show("Can't Import File." & ex.Message)
            Me.Close()
        End Try
        
    End Sub

    ''' <summary>
    ''' Reapplies the localized resources for lang to the form, to each top-level control, and to
    ''' the direct children of Panel and RadPanel containers; controls nested deeper are not
    ''' visited.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)

        Language = lang
        Dim culture As CultureInfo = New CultureInfo(lang)
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(Me.GetType())


        resources.ApplyResources(Me, "$this", culture)
        For Each ctl As Control In Me.Controls

            If TypeOf ctl Is Panel Or TypeOf ctl Is Telerik.WinControls.UI.RadPanel Then

                For Each cl As Control In ctl.Controls
                    resources.ApplyResources(cl, cl.Name, culture)
                Next
            End If

            resources.ApplyResources(ctl, ctl.Name, culture)

        Next

    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Try

            ' Rebuilt from the grid on every click, so a click that fails a check leaves nothing
            ' behind for the next try.
            dtColumnMapping.Clear()
            dtColumnMapping.Columns.Clear()
            dtColumnMapping.Columns.Add("Excel")
            dtColumnMapping.Columns.Add("Database")

            For i As Integer = 0 To gvMapColumns.Rows.Count - 1
                dr = dtColumnMapping.NewRow
                dr(0) = gvMapColumns.Rows(i).Cells(0).Value
                dr(1) = gvMapColumns.Rows(i).Cells(1).Value
                dtColumnMapping.Rows.Add(dr)
            Next

            ' The mapping is rejected if any database column is chosen twice. ArrayList.Contains
            ' compares with Equals, so string values are compared with case.
            arr.Clear()
            For i As Integer = 0 To dtColumnMapping.Rows.Count - 1
                If Not arr.Contains(dtColumnMapping.Rows(i)(1)) Then
                    arr.Add(dtColumnMapping.Rows(i)(1))
                Else
                    MessageBox.Show("Database column cannot be duplicated.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next

            ' Both checks run before any data changes, so a rejected click leaves dtExcel
            ' untouched.
            For i As Integer = 0 To dtColumnMapping.Rows.Count - 1
                If dtColumnMapping.Rows(i)(0).ToString = "" Or dtColumnMapping.Rows(i)(1).ToString = "" Then
                    MessageBox.Show("Colum mapping cannot be empty.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next

            For i As Integer = 0 To dtColumnMapping.Rows.Count - 1
                ' Empty rows were already rejected above, before any copying.
                If dtColumnMapping.Rows(i)(0).ToString = "" Or dtColumnMapping.Rows(i)(1).ToString = "" Then
                    MessageBox.Show("Colum mapping cannot be empty.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    ' A pair whose names match ignoring case needs no copy, because DataTable
                    ' column lookup also ignores case when the exact-case name is not found and
                    ' the name is unique.
                    If dtColumnMapping.Rows(i)(0).ToString.ToLower <> dtColumnMapping.Rows(i)(1).ToString.ToLower Then
                        ' An error in one pair is swallowed, and the loop goes on to the next
                        ' pair.
                        Try
                            ' If the target column already exists, it is reused and its values
                            ' are replaced.
                            If Not dtExcel.Columns.Contains(dtColumnMapping.Rows(i)(1).ToString) Then
                                dtExcel.Columns.Add(dtColumnMapping.Rows(i)(1))
                            End If
                            ' Copies one row at a time. The source cell is then blanked unless
                            ' SourceStillNeeded keeps it. Blanking tries an empty string first and
                            ' falls back to DBNull when the column will not take a string.
                            For j As Integer = 0 To dtExcel.Rows.Count - 1
                                dtExcel.Rows(j)(dtColumnMapping.Rows(i)(1).ToString) = dtExcel.Rows(j)(dtColumnMapping.Rows(i)(0).ToString)
                                If Not SourceStillNeeded(i) Then
                                    Try
                                        dtExcel.Rows(j)(dtColumnMapping.Rows(i)(0).ToString) = ""
                                    Catch ex As Exception
                                        dtExcel.Rows(j)(dtColumnMapping.Rows(i)(0).ToString) = DBNull.Value
                                    End Try
                                End If

                            Next
                        Catch ex As Exception
                        End Try
                    End If

                End If
            Next

            FlagOK = True
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        FlagOK = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' True when another pair k reads the same source ignoring case and either k comes later, so it
    ''' still has to copy, or k maps the source onto itself, so the column stays. Example: with
    ''' pairs 0 Phone→Mobile and 1 Phone→Work, i = 0 gives True because pair 1 is later. For i = 1,
    ''' pair 0 is earlier and targets Mobile, so the result is False and Phone is blanked.
    ''' </summary>
    Private Function SourceStillNeeded(ByVal i As Integer) As Boolean
        Dim src As String = dtColumnMapping.Rows(i)(0).ToString.ToLower
        For k As Integer = 0 To dtColumnMapping.Rows.Count - 1
            If k <> i AndAlso dtColumnMapping.Rows(k)(0).ToString.ToLower = src AndAlso (k > i OrElse dtColumnMapping.Rows(k)(1).ToString.ToLower = src) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Besides styling, it sets the value to Name and makes the cell read-only, so row 0 always
    ''' targets Name.
    ''' </summary>
    Private Sub StyleCell(ByVal cell As GridViewCellInfo)
        cell.Style.Font = myFont
        cell.Style.CustomizeFill = True
        cell.Style.GradientStyle = GradientStyles.Solid
        cell.Style.BackColor = Color.Red
        cell.Value = "Name"
        cell.ReadOnly = True
    End Sub

End Class
End Namespace
