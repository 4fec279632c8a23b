' Lets the user map the columns of a sheet, held as a DataTable, onto four fixed target names
' (DATE, AMOUNT, PAYEE, DESCRIPTION) and then rewrites that table in place. A caller passes the
' table through GetData before showing the form. Load fills a grid whose combo column lists the
' sheet's column names and pre-selects exact matches. OK copies each mapped column under its
' target name and drops rows with a blank AMOUNT. The caller then reads FlagOK and the rewritten
' dtExcelData.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Namespace ValmeRex
Public Class frmMapBatchPrinting    
    ''' <summary>
    ''' The table being mapped; on OK it gains the target-named columns and loses rows with a blank
    ''' amount.
    ''' </summary>
    Public dtExcelData As New DataTable
    Dim dtExcelcolumn As New DataTable
    Dim dtColumnMapping As New DataTable
    Dim dbcolumn As GridViewTextBoxColumn = New GridViewTextBoxColumn("Database Column")
    Dim excelcolumn As GridViewComboBoxColumn = New GridViewComboBoxColumn("Import Excel Column")
    Dim dr As DataRow
    ''' <summary>
    ''' Set to True only when OK finishes without error; Close leaves it False.
    ''' </summary>
    Public FlagOK As Boolean = False
    Dim invalidAmount As Boolean
    Dim myFont As Font = New Font(New FontFamily("Tahoma"), 9, FontStyle.Bold)

    ''' <summary>
    ''' Any exception in these steps is caught without a message, so the form still opens with
    ''' whatever was built before the failure.
    ''' </summary>
    Private Sub frmMapBatchPrinting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtExcelcolumn.Clear()
            gvMapColumns.Columns.Add(excelcolumn)
            gvMapColumns.Columns.Add(dbcolumn)
            dtExcelcolumn.Columns.Add("ExcelColumn")
            ' Names are upper-cased, so a sheet column "Date" appears as "DATE" and matches the
            ' target below.
            For i As Integer = 0 To dtExcelData.Columns.Count - 1
                dr = dtExcelcolumn.NewRow
                dr(0) = dtExcelData.Columns(i).ColumnName.ToUpper
                dtExcelcolumn.Rows.Add(dr)
            Next
            excelcolumn.DataSource = dtExcelcolumn
            excelcolumn.DisplayMember = "ExcelColumn"
            ' AddNew makes the new row current, so each following CurrentRow line sets that row's
            ' target name.
            gvMapColumns.Rows.AddNew()
            gvMapColumns.CurrentRow.Cells(1).Value = "DATE"
            gvMapColumns.Columns(1).DisableHTMLRendering = False
            gvMapColumns.Rows.AddNew()
            gvMapColumns.CurrentRow.Cells(1).Value = "AMOUNT"
            gvMapColumns.Columns(1).DisableHTMLRendering = False
            gvMapColumns.Rows.AddNew()
            gvMapColumns.CurrentRow.Cells(1).Value = "PAYEE"
            gvMapColumns.Columns(1).DisableHTMLRendering = False
            gvMapColumns.Rows.AddNew()
            gvMapColumns.CurrentRow.Cells(1).Value = "DESCRIPTION"
            gvMapColumns.CurrentRow.Cells(1).ReadOnly = True
            ' DATE, AMOUNT and PAYEE are marked as required, in red bold, and their target cell is
            ' locked; DESCRIPTION is only locked.
            StyleRequiredCell(gvMapColumns.Rows(0).Cells(1))
            StyleRequiredCell(gvMapColumns.Rows(1).Cells(1))
            StyleRequiredCell(gvMapColumns.Rows(2).Cells(1))


            ' Pre-selects a sheet column whose upper-cased name equals a target name, such as
            ' "AMOUNT" for row 1; the user picks any other row by hand.
            For i As Integer = 0 To dtExcelcolumn.Rows.Count - 1
                If dtExcelcolumn.Rows(i).Item(0).ToString = gvMapColumns.Rows(0).Cells(1).Value Then
                    gvMapColumns.Rows(0).Cells(0).Value = dtExcelcolumn.Rows(i).Item(0).ToString
                End If
                If dtExcelcolumn.Rows(i).Item(0).ToString = gvMapColumns.Rows(1).Cells(1).Value Then
                    gvMapColumns.Rows(1).Cells(0).Value = dtExcelcolumn.Rows(i).Item(0).ToString
                End If
                If dtExcelcolumn.Rows(i).Item(0).ToString = gvMapColumns.Rows(2).Cells(1).Value Then
                    gvMapColumns.Rows(2).Cells(0).Value = dtExcelcolumn.Rows(i).Item(0).ToString
                End If
                If dtExcelcolumn.Rows(i).Item(0).ToString = gvMapColumns.Rows(3).Cells(1).Value Then
                    gvMapColumns.Rows(3).Cells(0).Value = dtExcelcolumn.Rows(i).Item(0).ToString
                End If
            Next

            ChangeLanguage(App_Language)
            Me.Icon = New Icon(Application.StartupPath & "\" & iconPath)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resources are applied to the form, its direct controls and the children of Panel or RadPanel
    ''' controls one level down; deeper controls are not reached.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim culture As New System.Globalization.CultureInfo(lang)
        Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType())
        resources.ApplyResources(Me, "$this", culture)
        For Each ctrl As Control In Me.Controls
            If ((TypeOf ctrl Is Panel) Or (TypeOf ctrl Is RadPanel)) Then
                For Each ctrlSub As Control In ctrl.Controls
                    resources.ApplyResources(ctrlSub, ctrlSub.Name, culture)
                Next
            End If
            resources.ApplyResources(ctrl, ctrl.Name, culture)
        Next
    End Sub

    ''' <summary>
    ''' Must be called before the form loads, since Load builds its column list from this table.
    ''' </summary>
    Sub GetData(ByVal mdtExcel As DataTable)
        Try
            dtExcelcolumn.Clear()
            dtExcelData = mdtExcel

        Catch ex As Exception

        End Try
    End Sub

    Private Sub StyleRequiredCell(ByVal cell As GridViewCellInfo)
        cell.Style.Font = myFont
        cell.Style.CustomizeFill = True
        cell.Style.GradientStyle = GradientStyles.Solid
        cell.Style.BackColor = Color.Red
        cell.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Rebuilds the mapping table from the grid on each click, so repeated clicks after a
    ''' validation message start fresh.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Try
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

            ' Rows 0 to 2 follow the order set in Load, so they hold DATE, AMOUNT and PAYEE.
            If dtColumnMapping.Rows(0).Item(0).ToString = "" Then
                MessageBox.Show("Date cannot be empty.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If dtColumnMapping.Rows(1).Item(0).ToString = "" Then
                MessageBox.Show("Amout cannot be empty.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If dtColumnMapping.Rows(2).Item(0).ToString = "" Then
                MessageBox.Show("Payee cannot be empty.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            For i As Integer = 0 To dtColumnMapping.Rows.Count - 1

                If dtColumnMapping.Rows(i).Item(0).ToString <> "" Then
                    ' Skips a row when the chosen sheet column already has the target name, e.g.
                    ' Excel "DATE" mapped to "DATE", leaving that column as it is.
                    If dtColumnMapping.Rows(i).Item(0).ToString <> dtColumnMapping.Rows(i).Item(1).ToString Then
                        ' A sheet column that already carries the target name is replaced by the
                        ' mapped one.
                        If dtExcelData.Columns.Contains(dtColumnMapping.Rows(i).Item(1).ToString) Then
                            dtExcelData.Columns.Remove(dtColumnMapping.Rows(i).Item(1).ToString)
                        End If
                        ' Example: with AMOUNT mapped from "VALUE", a new AMOUNT column is added
                        ' and each row's VALUE is copied into it as a string; the source column
                        ' stays.
                        dtExcelData.Columns.Add(dtColumnMapping.Rows(i).Item(1).ToString)
                        For d As Integer = 0 To dtExcelData.Rows.Count - 1
                            dtExcelData.Rows(d).Item(dtColumnMapping.Rows(i).Item(1).ToString) = dtExcelData.Rows(d).Item(dtColumnMapping.Rows(i).Item(0).ToString).ToString
                        Next
                    End If
                End If
            Next
            Try
                ' Walks backward so RemoveAt does not shift rows that are still to be checked.
                For d As Integer = dtExcelData.Rows.Count - 1 To 0 Step -1
                    If dtExcelData.Rows(d)("AMOUNT").ToString.Trim = "" Then
                        dtExcelData.Rows.RemoveAt(d)
                    Else
                        Continue For
                    End If
                Next
            Catch EX As Exception

            End Try
            ' The caller is expected to test FlagOK after the form closes before using
            ' dtExcelData.
            FlagOK = True
            Me.Close()
        Catch ex As Exception
            ' On failure the form closes with FlagOK not set to True, though earlier column
            ' changes to dtExcelData may remain.
            MessageBox.Show("Can't Import File. " & ex.Message)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Clears FlagOK so the caller treats the mapping as cancelled.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        FlagOK = False
        Me.Close()
    End Sub
End Class
End Namespace
