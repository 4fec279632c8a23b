' A Windows Forms screen that lists deposit type names in a Telerik grid, loaded from
' oBL.SelectAll, and writes edits and new rows back through oBL.DBUpdate and oBL.DBInsert. The
' form-level table dt holds the last loaded rows and is reloaded after each save, so a lookup by
' the old name sees current data. Editing is gated: a double-click turns row editing on,
' CellBeginEdit records the old value, and CellEndEdit looks up the ID by that value, saves, and
' turns editing off again. The export button copies the grid's first column into dtExport and
' passes it to Export.ExportToExcel with the chosen file name.
Imports Telerik.WinControls.UI

Namespace GUI
Public Class frmDepositType
    Dim oBL As New BL.clsDepositType
    Dim objDeposit As New Modal.clsDepositType
    Dim dt As New DataTable
    ''' <summary>
    ''' Holds the cell value captured when an edit starts; CellEndEdit resets it to Nothing after an
    ''' update, so Nothing means no edit is pending.
    ''' </summary>
    Dim oldValue As String = Nothing
    Dim layoutFile As String = Application.StartupPath & "\GridLayout\" & "DepositType.xml"
    Dim dtExport As New DataTable
    Dim dr As DataRow
    Dim filename As String
    Dim objExport As New Export

    Private Sub btnClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing only detaches this form from FrmMainForm.SplitPanel2.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    Private Sub frmDepositType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim ex As Exception
        Try
            ' Runs before the grid is filled so the column header text is already localized.
            Call ChangeLanguage(App_Language)
            dt.Clear()
            ' Item(1) of each row is the name shown in the grid, and Item(0) is the ID that
            ' CellEndEdit reads.
            dt = oBL.SelectAll

            For i = 0 To dt.Rows.Count - 1
                ' AddNew makes the new row current, so the next line writes into it; with three
                ' rows loaded, the loop adds and fills three grid rows.
                gvDepositType.Rows.AddNew()
                gvDepositType.CurrentRow.Cells(0).Value = dt.Rows(i).Item(1).ToString
            Next
            ' The grid stays read-only until a double-click.
            gvDepositType.AllowEditRow = False
        Catch ex
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim cul As New Globalization.CultureInfo(lang)
        Dim res As New ComponentModel.ComponentResourceManager(Me.GetType)
        res.ApplyResources(Me, "$this", cul)
        Dim ctl As Control
        Dim ctlMain As Control
        ' Resources reach top-level controls and the direct children of panels and picture boxes
        ' only; more deeply nested controls are not updated.
        For Each ctlMain In Me.Controls
            If TypeOf ctlMain Is Panel Or TypeOf ctlMain Is RadPanel Or TypeOf ctlMain Is PictureBox Then
                For Each ctl In ctlMain.Controls
                    res.ApplyResources(ctl, ctl.Name, cul)
                Next
            End If
            res.ApplyResources(ctlMain, ctlMain.Name, cul)
        Next
        ' The header is chosen from App_Language, not the lang argument; for any other culture it
        ' keeps the text applied from the form resources.
        If App_Language = "zh-CHS" Then
            'Chinese
            gvDepositType.Columns("colDepositType").HeaderText = My.Resources.rsChinese.colDepositType

        ElseIf App_Language = "fr-FR" Then
            'French
            gvDepositType.Columns("colDepositType").HeaderText = My.Resources.rsFrench.colDepositType

        ElseIf App_Language = "en-US" Then
            'English
            gvDepositType.Columns("colDepositType").HeaderText = My.Resources.rsEnglish.colDepositType

        End If

    End Sub

    Private Sub gvDepositType_CellBeginEdit(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellCancelEventArgs) Handles gvDepositType.CellBeginEdit
        Try
            ' If reading the cell fails, the error is ignored and oldValue keeps its previous
            ' content.
            oldValue = gvDepositType.CurrentCell.Value
        Catch ex As Exception
        End Try
    End Sub

    Private Sub gvDepositType_CellDoubleClick(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvDepositType.CellDoubleClick
        gvDepositType.AllowEditRow = True
    End Sub

    Private Sub gvDepositType_CellEndEdit(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvDepositType.CellEndEdit
        Dim oldrow As DataRow() = Nothing
        Try
            ' In Visual Basic, comparing a string with Nothing treats Nothing as an empty string,
            ' so an empty old value also skips the update.
            If oldValue <> Nothing Then
                ' Single quotes are doubled for the Select filter, so O'Neil becomes 'O''Neil'. If
                ' no row matches, oldrow(0) throws and the Catch block reports the error.
                oldrow = dt.Select("DepositName='" & oldValue.Replace("'", "''") & "' ")
                objDeposit.DepositTypeID = oldrow(0).Item(0).ToString
                objDeposit.DepositTypeName = gvDepositType.CurrentCell.Value
                objDeposit.Description = ""
                oBL.DBUpdate(objDeposit)
                MessageBox.Show("Deposit type is updated successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                oldValue = Nothing
            End If
            ' Clears the selection and locks editing again, so the next change needs another
            ' double-click.
            gvDepositType.ClearSelection()
            Me.gvDepositType.CurrentRow = Nothing
            gvDepositType.AllowEditRow = False
            dt.Clear()
            ' The reload lets the next edit find the renamed row under its new name.
            dt = oBL.SelectAll

        Catch ex As Exception
            gvDepositType.AllowEditRow = False
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub gvDepositType_UserAddedRow(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewRowEventArgs) Handles gvDepositType.UserAddedRow
        Try
            objDeposit.DepositTypeName = gvDepositType.CurrentCell.Value
            objDeposit.Description = ""
            oBL.DBInsert(objDeposit)

            MessageBox.Show("Deposit type is saved successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
            dt.Clear()
            dt = oBL.SelectAll
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        Dim i As Integer
        Dim ex As Exception
        Try
            ' Both rows and columns are cleared, so a repeated export does not try to add a second
            ' DepositType column.
            dtExport.Rows.Clear()
            dtExport.Columns.Clear()
            If gvDepositType.Rows.Count > 0 Then
                dtExport.Columns.Add("DepositType")
                For i = 0 To gvDepositType.Rows.Count - 1
                    dr = dtExport.NewRow
                    dr(0) = gvDepositType.Rows(i).Cells(0).Value
                    dtExport.Rows.Add(dr)
                Next


                With SaveFileDialog1
                    ' Initialize the SaveFileDialog to specify the .xls file extension. 
                    .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                    .FilterIndex = 1
                    .Title = "Import Excel File"
                End With

                ' Determine whether the user selected a file name from the SaveFileDialog. 
                If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                    filename = SaveFileDialog1.FileName
                    If dtExport.Rows.Count = 0 Then
                        MessageBox.Show("There is no data to Export.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' The table holds one row per grid row, in grid order, under the single
                        ' column DepositType.
                        objExport.ExportToExcel(dtExport, filename)
                        MessageBox.Show("The file is exported successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If

        Catch ex
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
End Namespace
