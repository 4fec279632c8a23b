' Lets the user view, add and edit chart of account codes one category at a time in a Telerik
' grid, and export the listed codes to Excel. On load the form localizes itself, binds the
' category drop-down, and fills the grid through the category change handler, which also caches
' that category's codes in dtCode. Edits take two steps: CellBeginEdit snapshots the row's code
' and description, and CellValueChanged uses the old code to find the stored row in dtCode and
' update it through clsACCode. New rows are inserted in UserAddingRow, and after every save dtCode
' is reloaded so later duplicate checks see the change.
Imports BL
Imports Modal
Imports System.IO
Imports Telerik.WinControls.UI

Namespace GUI
Public Class frmACCode
    ' -----------------------------------------------------
    ' Encapsulation for Form Submit Chart of Account Code.
    ' -----------------------------------------------------
    Dim oBLACategory As New clsACCategory
    ''' <summary>
    ''' Business object used for every code read, insert and update. objACode is a single instance
    ''' reused for every insert and update, so each save overwrites the fields it sets.
    ''' </summary>
    Dim oBLACode As New clsACCode
    Dim objACode As New clsAcct_Code
    Dim dtCat As New DataTable
    ''' <summary>
    ''' Cache of the selected category's codes. Its rows are read by position: column 0 gives the
    ''' CodeID, columns 2 and 3 fill the grid, and the lookup filters search the AcctCode column.
    ''' </summary>
    Dim dtCode As New DataTable
    Dim colACCode As New GridViewTextBoxColumn("A/C Codes")
    Dim colDescription As New GridViewTextBoxColumn("Description")
    ''' <summary>
    ''' Snapshot taken in CellBeginEdit. Nothing means no edit is pending, which makes
    ''' CellValueChanged skip the save and only reload dtCode.
    ''' </summary>
    Dim oldAcctCode As String
    Dim oldDescription As String
    ''' <summary>
    ''' Read by Load and written by the save-layout handler, so a saved column arrangement is
    ''' restored the next time the form opens.
    ''' </summary>
    Dim layoutFile As String = Application.StartupPath + "\GridLayout\ACCode.xml"
    Dim tmp As String
    ''' <summary>
    ''' dtExport, dr and filename are scratch state for the export and are rebuilt on each export.
    ''' </summary>
    Dim dtExport As New DataTable
    Dim dr As DataRow
    Dim filename As String

    Private Sub frmACCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ChangeLanguage(App_Language)
            ' Reparenting the header labels onto the picture makes their coordinates relative to
            ' it, so (100,15) and (100,33) place the two lines over the banner.
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1
            lblHeader1.Left = 100
            lblHeader1.Top = 15
            lblHearder2.Left = 100
            lblHearder2.Top = 33
            dtCat.Clear()
            dtCode.Clear()
            dtCat = oBLACategory.SelectAll
            dtCode = oBLACode.SelectAll
            ' Each column takes half the grid width; a saved layout loaded below can replace these
            ' widths.
            colDescription.Width = gvACCodes.Width / 2
            ddlACCat.DataSource = dtCat
            ddlACCat.DisplayMember = "CatName"
            ddlACCat.ValueMember = "CatID"
            colACCode.Width = gvACCodes.Width / 2
            gvACCodes.Columns.Add(colACCode)
            gvACCodes.Columns.Add(colDescription)
            ' The category list was bound before the grid had its columns, so the first
            ' category's codes are listed now.
            ddlACCat_SelectedIndexChanged(ddlACCat, Nothing)
            gvACCodes.AllowEditRow = False
            ' Applied last, after the columns and rows exist, so a failure here is reported by the
            ' catch while the grid stays filled.
            gvACCodes.LoadLayout(layoutFile)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the localized resources for the given culture to the form, to each top-level control
    ''' and to the direct children of panels and picture boxes; controls nested deeper are not
    ''' reached. Column headers are then set from the resource class matching App_Language, and any
    ''' other language keeps the constructor texts.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim cultureInfo As New System.Globalization.CultureInfo(lang)
        resources = New System.ComponentModel.ComponentResourceManager(Me.GetType())
        resources.ApplyResources(Me, "$this", cultureInfo)

        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Windows.Forms.Panel Or TypeOf ctl Is Telerik.WinControls.UI.RadPanel Or TypeOf ctl Is Windows.Forms.PictureBox Then
                For Each mi As Control In ctl.Controls
                    resources.ApplyResources(mi, mi.Name, cultureInfo)
                Next
            End If

            resources.ApplyResources(ctl, ctl.Name, cultureInfo)
        Next

        If App_Language = "zh-CHS" Then
            colACCode.HeaderText = My.Resources.rsChinese.colACCode
            colDescription.HeaderText = My.Resources.rsChinese.colDescription

        ElseIf App_Language = "fr-FR" Then
            colACCode.HeaderText = My.Resources.rsFrench.colACCode
            colDescription.HeaderText = My.Resources.rsFrench.colDescription
        ElseIf App_Language = "en-US" Then
            colACCode.HeaderText = My.Resources.rsEnglish.colACCode
            colDescription.HeaderText = My.Resources.rsEnglish.colDescription
        End If
    End Sub

    ''' <summary>
    ''' Clears the grid and refills it from the business layer for the selected CatID, also
    ''' replacing the dtCode cache. AddNew makes each new row the current row, which is why the
    ''' cells are filled through CurrentRow. Any failure, such as no category being selected yet, is
    ''' silently ignored.
    ''' </summary>
    Private Sub ddlACCat_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlACCat.SelectedIndexChanged
        Try
            gvACCodes.Rows.Clear()
            dtCode.Clear()
            dtCode = oBLACode.SelectbyACCatID(ddlACCat.SelectedValue.ToString)
            For x As Integer = 0 To dtCode.Rows.Count - 1
                gvACCodes.Rows.AddNew()
                gvACCodes.CurrentRow.Cells(0).Value = dtCode.Rows(x).Item(2).ToString
                gvACCodes.CurrentRow.Cells(1).Value = dtCode.Rows(x).Item(3).ToString
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs before any cell edit. The old code is the key CellValueChanged later uses to find the
    ''' stored row, because by then the cell already holds the new value.
    ''' </summary>
    Private Sub gvACCodes_CellBeginEdit(sender As System.Object, e As Telerik.WinControls.UI.GridViewCellCancelEventArgs) Handles gvACCodes.CellBeginEdit
        Try
            oldAcctCode = gvACCodes.CurrentRow.Cells(0).Value
            oldDescription = gvACCodes.CurrentRow.Cells(1).Value
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The grid is read-only after load and after every save, so each edit must start with a
    ''' double-click.
    ''' </summary>
    Private Sub gvACCodes_CellDoubleClick(sender As System.Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvACCodes.CellDoubleClick
        gvACCodes.AllowEditRow = True
    End Sub

    Private Sub gvACCodes_CellEndEdit(sender As Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvACCodes.CellEndEdit

    End Sub

    ''' <summary>
    ''' Saves an edited cell. A description edit (column 1) updates the stored row found by the old
    ''' code. A code edit first rejects a new code that is already in dtCode. Codes longer than 249
    ''' characters are refused before saving.
    ''' </summary>
    Private Sub gvACCodes_CellValueChanged(sender As System.Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvACCodes.CellValueChanged
        Try
            If oldAcctCode = Nothing Then
            Else
                Dim finalrow() As DataRow
                ' Single quotes are doubled for the DataTable filter syntax, so an old code A'1
                ' becomes AcctCode='A''1'.
                finalrow = dtCode.Select("AcctCode='" + Replace(oldAcctCode, "'", "''") + "'")
                ' A row typed into the new row is not stored yet: UserAddingRow inserts it.
                If finalrow.Length = 0 Then Exit Sub
                If e.ColumnIndex = 1 Then
                    objACode.CodeID = finalrow(0)(0).ToString
                    tmp = gvACCodes.CurrentRow.Cells(0).Value.ToString
                    ' This early exit keeps oldAcctCode set and leaves editing enabled, so the
                    ' user can shorten the code and try again.
                    If tmp.Length > 249 Then
                        MessageBox.Show("Account Code is too big to save in Database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    objACode.AcctCode = gvACCodes.CurrentRow.Cells(0).Value
                    objACode.CatID = ddlACCat.SelectedValue
                    objACode.Description = gvACCodes.CurrentRow.Cells(1).Value
                    oBLACode.DBUpdate(objACode)
                    MessageBox.Show("Account code is updated successfully saved in database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oldAcctCode = Nothing
                    oldDescription = Nothing
                Else
                    Dim dr() As DataRow

                    dr = dtCode.Select("AcctCode='" & Replace(CStr(gvACCodes.CurrentRow.Cells(0).Value), "'", "''") & "'")
                    If dr.Length > 0 Then
                        MessageBox.Show("Updated A/C code is already used.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' The snapshot is cleared before the old code is written back. If that
                        ' write raises this handler again, it sees no pending edit and only
                        ' reloads dtCode.
                        Dim restoreCode As String = oldAcctCode
                        oldAcctCode = Nothing
                        oldDescription = Nothing
                        gvACCodes.CurrentRow.Cells(0).Value = restoreCode
                    Else
                        tmp = gvACCodes.CurrentRow.Cells(0).Value.ToString
                        If tmp.Length > 249 Then
                            MessageBox.Show("Account Code is too big to save in Database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        objACode.CodeID = finalrow(0)(0).ToString
                        objACode.AcctCode = gvACCodes.CurrentRow.Cells(0).Value
                        objACode.CatID = ddlACCat.SelectedValue
                        objACode.Description = gvACCodes.CurrentRow.Cells(1).Value
                        oBLACode.DBUpdate(objACode)

                        MessageBox.Show("Account code is updated successfully saved in database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        oldAcctCode = Nothing
                        oldDescription = Nothing
                    End If

                End If
            End If
            ' Only the cache is refreshed here; the grid already shows the edited value.
            gvACCodes.AllowEditRow = False
            Dim i As Integer
            dtCode.Clear()
            ' SelectedValue is the CatID. It is converted to Integer before the reload.
            i = ddlACCat.SelectedValue
            dtCode = oBLACode.SelectbyACCatID(i.ToString)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the user commits the new row. A code already in dtCode blanks the cell and cancels
    ''' the add. Otherwise the row is inserted under the selected category and dtCode is reloaded.
    ''' Cancelling on any exception keeps the grid from showing a row the database did not take.
    ''' </summary>
    Private Sub gvACCodes_UserAddingRow(sender As System.Object, e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvACCodes.UserAddingRow
        Try
            Dim finalrow() As DataRow
            finalrow = dtCode.Select("AcctCode='" & Replace(CStr(gvACCodes.CurrentRow.Cells(0).Value), "'", "''") & "'")
            If finalrow.Length > 0 Then
                MessageBox.Show("Account code already added.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gvACCodes.CurrentRow.Cells(0).Value = ""
                e.Cancel = True
                Exit Sub
            End If
            objACode.CatID = ddlACCat.SelectedValue
            objACode.AcctCode = gvACCodes.CurrentRow.Cells(0).Value
            objACode.Description = gvACCodes.CurrentRow.Cells(1).Value
            oBLACode.DBInsert(objACode)
            dtCode = oBLACode.SelectbyACCatID(ddlACCat.SelectedValue.ToString)
            MessageBox.Show("Account code is saved successfully saved in database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' The form is shown as a child control of the main form's second split panel, so removing
        ' it closes the view.
        frmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    ''' <summary>
    ''' Writes the current grid layout to the same file Load reads; errors are ignored.
    ''' </summary>
    Private Sub btnSaveLayout_Click(sender As System.Object, e As System.EventArgs)
        Try
            gvACCodes.SaveLayout(layoutFile)
            MessageBox.Show("Grid Layout has been saved successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the grid into dtExport, using the visible header texts as column names so the sheet
    ''' headers follow the current language, then asks for a target path and exports. Failures are
    ''' swallowed without a message.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            If gvACCodes.Rows.Count > 0 Then
                dtExport.Rows.Clear()
                dtExport.Columns.Clear()
                For x As Integer = 0 To gvACCodes.Columns.Count - 1
                    dtExport.Columns.Add(gvACCodes.Columns.Item(x).HeaderText)
                Next
                For x As Integer = 0 To gvACCodes.Rows.Count - 1
                    dr = dtExport.NewRow
                    dr(0) = gvACCodes.Rows(x).Cells(0).Value
                    dr(1) = gvACCodes.Rows(x).Cells(1).Value
                    dtExport.Rows.Add(dr)
                Next
                With SaveFileDialog1
                    .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                    .FilterIndex = 1
                    .Title = "Import Excel File"
                End With

                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    filename = SaveFileDialog1.FileName
                    If dtExport.Rows.Count = 0 Then
                        MessageBox.Show("There is no data to Export.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ExportToExcel(dtExport, filename)

                    MessageBox.Show("The file is exported successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Drives Excel through COM. Headers go in row 1 and data starts in row 2, so three rows fill
    ''' rows 2 to 4. Cells are written through the application's Cells, which address the active
    ''' sheet of the new workbook.
    ''' </summary>
    Private Sub ExportToExcel(ByVal dtTemp As DataTable, ByVal filename As String)
        Dim oXL As Microsoft.Office.Interop.Excel.Application
        Dim oWB As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim Col As Integer
        Dim Row As Integer
        oXL = New Microsoft.Office.Interop.Excel.ApplicationClass
        oWB = oXL.Workbooks.Add                           'Workbook
        oSheet = oWB.ActiveSheet
        Col = 0
        Row = 0
        For Each column As DataColumn In dtTemp.Columns
            Col = Col + 1
            oXL.Cells(1, Col) = column.ColumnName
        Next
        For Each dr As DataRow In dtTemp.Rows
            Row = Row + 1
            Col = 0
            For Each column As DataColumn In dtTemp.Columns
                Col = Col + 1
                oXL.Cells(Row + 1, Col) = dr(column.ColumnName)
            Next
        Next
        oSheet.Columns.AutoFit()
        ' An existing file is deleted first, so SaveAs creates the file anew instead of meeting
        ' one already at that path.
        If IO.File.Exists(filename) Then
            IO.File.Delete(filename)
        End If
        oWB.SaveAs(filename)
        oWB.Close()
        oXL.Quit()
    End Sub
End Class
End Namespace
