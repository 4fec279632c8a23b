' Manages withdrawal types in a Telerik grid, backed by the business-layer object and a cached
' DataTable from SelectAll. On load, column 1 of each cached row is copied into the grid, which
' stays read-only until a cell is double-clicked. A finished edit finds the record by its pre-edit
' name to get its id and calls DBUpdate, a user-added row calls DBInsert, and the cache is
' reloaded after each write. Export copies the grid into a separate table and writes it to an
' Excel file through Office interop.
Imports BL
Imports Modal
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.WinControls.Themes
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports Microsoft
Imports System.Data.SqlClient
Namespace GUI
Public Class frmWithdrawalType
    Dim oBL As New BL.clsWithdrawalType
    ''' <summary>
    ''' One model instance is shared by update and insert, so its fields are overwritten on each
    ''' write; only the update path sets WithdrawalTypeID.
    ''' </summary>
    Dim objWithdrawal As New Modal.clsWithdrawalType
    ''' <summary>
    ''' Cache of the last SelectAll, used to map a grid name back to its record id, so it must be
    ''' reloaded after every write.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Holds the cell value captured when editing starts; reset to Nothing after a successful
    ''' update or any failure.
    ''' </summary>
    Dim oldValue As String = Nothing
    Dim dtExport As New DataTable
    Dim dr As DataRow
    Dim filename As String

    Private Sub btnClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Detaches this form from the main form's split panel instead of closing it.
        frmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    Private Sub frmWithdrawalType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dt.Clear()
            ' Item 1 of each row is shown as the name, while item 0 is read as the id when
            ' updating.
            dt = oBL.SelectAll
            For i = 0 To dt.Rows.Count - 1
                ' AddNew makes the new row current, so the next line fills that row.
                gvWithdwlType.Rows.AddNew()
                gvWithdwlType.CurrentRow.Cells(0).Value = dt.Rows(i).Item(1).ToString
            Next
            gvWithdwlType.AllowEditRow = False
            Call ChangeLanguage(App_Language)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub


    Private Sub ChangeLanguage(ByVal lang As String)
        'Change to current Language
        Language = lang
        Dim c As New Globalization.CultureInfo(lang)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(Me.GetType())
        ' The "$this" key applies resources to the form's own properties before its child
        ' controls.
        resources.ApplyResources(Me, "$this", c)
        'Change language for all controls
        For Each ctrl As Control In Me.Controls
            ' Only one level beneath a Panel or RadPanel is localized; deeper controls are not
            ' visited.
            If TypeOf ctrl Is Panel Or TypeOf ctrl Is RadPanel Then
                For Each ctrl1 As Control In ctrl.Controls
                    resources.ApplyResources(ctrl1, ctrl1.Name, c)
                Next
            End If
            resources.ApplyResources(ctrl, ctrl.Name, c)
        Next

        For Each ctrl1 As Control In Me.lblHeader.Controls
            resources.ApplyResources(ctrl1, ctrl1.Name, c)
        Next
        'RadGridClass
        If SubMain.App_Language = "zh-CHS" Then
            Me.gvWithdwlType.Columns.Item("colWithdwlType").HeaderText = My.Resources.rsChinese.colWithdwlType
        ElseIf SubMain.App_Language = "fr-FR" Then
            Me.gvWithdwlType.Columns.Item("colWithdwlType").HeaderText = My.Resources.rsFrench.colWithdwlType
        ElseIf SubMain.App_Language = "en-US" Then
            Me.gvWithdwlType.Columns.Item("colWithdwlType").HeaderText = My.Resources.rsEnglish.colWithdwlType
        End If
    End Sub

    Private Sub gvWithdwlType_CellBeginEdit(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellCancelEventArgs) Handles gvWithdwlType.CellBeginEdit
        Try
            ' Keeps the pre-edit text so CellEndEdit can find the record under its old name.
            oldValue = gvWithdwlType.CurrentCell.Value

        Catch ex As Exception

        End Try
    End Sub

    Private Sub gvWithdwlType_CellDoubleClick(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvWithdwlType.CellDoubleClick
        gvWithdwlType.AllowEditRow = True
    End Sub
    Private Sub gvWithdwlType_CellEndEdit(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvWithdwlType.CellEndEdit
        Try
            ' VB compares a Nothing string as empty, so an empty captured value also skips the
            ' update.
            If oldValue <> Nothing Then
                ' Single quotes are doubled for the DataTable.Select expression, e.g. O'Neil
                ' becomes 'O''Neil'; if nothing matches, row(0) throws and the error box is shown.
                Dim row() As DataRow = dt.Select("WithdrawalName='" & Replace(oldValue, "'", "''") & "' ")
                objWithdrawal.WithdrawalTypeID = row(0)(0).ToString
                objWithdrawal.WithdrawTypeName = gvWithdwlType.CurrentCell.Value
                objWithdrawal.Description = ""
                oBL.DBUpdate(objWithdrawal)
                MessageBox.Show("Withdrawal type is updated successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                oldValue = Nothing
            End If

            ' Clears the selection and current row and turns editing off again, so another
            ' double-click is needed for the next edit.
            gvWithdwlType.ClearSelection()
            gvWithdwlType.CurrentRow = Nothing
            gvWithdwlType.AllowEditRow = False
            dt.Clear()
            dt = oBL.SelectAll
        Catch ex As Exception
            oldValue = Nothing
            gvWithdwlType.AllowEditRow = False
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub gvWithdwlType_UserAddedRow(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewRowEventArgs) Handles gvWithdwlType.UserAddedRow
        Try
            Dim row() As DataRow = dt.Select("WithdrawalName='" & Replace(CStr(gvWithdwlType.CurrentCell.Value), "'", "''") & "' ")
            ' The new row's typed text becomes the name, and the description is left blank as in
            ' updates.
            objWithdrawal.WithdrawTypeName = gvWithdwlType.CurrentCell.Value
            objWithdrawal.Description = ""
            oBL.DBInsert(objWithdrawal)
            MessageBox.Show("Withdrawal type is saved successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
            dt.Clear()
            ' Reloads the cache so the new row can later be found by name when edited.
            dt = oBL.SelectAll
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            ' Columns are rebuilt on every export so header names follow the current language.
            dtExport.Rows.Clear()
            dtExport.Columns.Clear()
            For j = 0 To Me.gvWithdwlType.Columns.Count - 1
                dtExport.Columns.Add(Me.gvWithdwlType.Columns.Item(j).HeaderText)
            Next
            For k = 0 To Me.gvWithdwlType.Rows.Count - 1
                dr = dtExport.NewRow()
                ' Only the first cell of each grid row is copied into the export table.
                dr(0) = Me.gvWithdwlType.Rows(k).Cells(0).Value
                dtExport.Rows.Add(dr)
            Next
            With SaveFileDialog1
                .Filter = ("Excel files (*.xls)|*.xls|All files (*.*)|*.*")
                .FilterIndex = 1
                .Title = "Import Excel File"
            End With
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                filename = SaveFileDialog1.FileName
                ' The empty check runs only after a file name has been chosen.
                If dtExport.Rows.Count = 0 Then
                    MessageBox.Show("There is no data to Export.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    ExportToExcel(dtExport, filename)
                    MessageBox.Show("The file is exported successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub ExportToExcel(ByVal dtTemp As DataTable, ByVal filename As String)
        ' Starts an Excel instance; the Finally block closes the workbook and quits Excel whether
        ' or not the export succeeds.
        Dim app As New Microsoft.Office.Interop.Excel.Application
        Dim wb As Microsoft.Office.Interop.Excel.Workbook = app.Workbooks.Add
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = wb.ActiveSheet
        Try
        Dim xRw As Integer = 0
        Dim xCl As Integer
        With dtTemp
            'Вывод названий заголовков.
            xCl = 0
            For Each column As DataColumn In .Columns
                xCl += 1
                ' Excel cells are 1-based, so headers go in row 1 and data starts in row 2; the
                ' first data row has xRw = 1 and is written to row 2.
                app.Cells(1, xCl) = column.ColumnName
            Next
            'Вывод ячеек.
            For Each row As DataRow In .Rows
                xRw += 1 'переходим на следующую строку
                xCl = 0 'в первый столбец

                For Each column As DataColumn In .Columns
                    xCl += 1
                    app.Cells(xRw + 1, xCl) = row(column.ColumnName)
                Next
            Next

        End With
        ws.Columns.AutoFit()
        ' Deletes any existing file at the path before SaveAs writes the new workbook.
        If System.IO.File.Exists(filename) = True Then
            System.IO.File.Delete(filename)
        End If
        wb.SaveAs(filename)
        Finally
        ' Close(False) closes the workbook without saving changes, since SaveAs has already
        ' written it when no error occurred.
        wb.Close(False)
        app.Quit()
        End Try

    End Sub

End Class
End Namespace
