Imports Telerik.WinControls.UI

Namespace ValmeRex
''' <summary>
''' Voucher Items tab of the main window: the company's list of predefined voucher lines (item, A/C
''' category, A/C code, amount) in Voucher_Items. Lines are typed into the grid; Save adds the new
''' ones and rewrites the others, Delete removes the current one.
''' </summary>
Public Class frmVoucherItems
    Dim oBLItem As New BL.clsVoucher_Item
    Dim oBLACCat As New BL.clsACCategory
    Dim oBLACCode As New BL.clsACCode
    ''' <summary>
    ''' objItem is one object shared by every row in btnSave_Click, so each of its fields is set
    ''' again before each insert or update.
    ''' </summary>
    Dim objItem As New Modal.clsVoucher_Item
    Dim dtItem As New DataTable
    ''' <summary>
    ''' Cells are read by index elsewhere, in the order these columns are added in the load handler:
    ''' 0 Item, 1 A/C Cat, 2 A/C Code, 3 Amount, 4 ItemID.
    ''' </summary>
    Dim colItem As New GridViewTextBoxColumn("Item")
    Dim colACCat As New GridViewComboBoxColumn("A/C Cat")
    Dim colACCode As New GridViewComboBoxColumn("A/C Code")
    Dim colAmount As New GridViewTextBoxColumn("Amount")
    Dim colItemID As New GridViewTextBoxColumn("ItemID")

    Private Sub frmVoucherItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            colItem.Width = 250 : colACCat.Width = 130 : colACCode.Width = 130 : colAmount.Width = 100
            ' A/C Cat cells store a CatID and show its CatName, so the ACCat values written by
            ' load_Items must match a CatID here or no name is shown; A/C Code works the same way
            ' with CodeID and AcctCode.
            colACCat.DataSource = oBLACCat.SelectAll()
            colACCat.DisplayMember = "CatName"
            colACCat.ValueMember = "CatID"
            colACCode.DataSource = oBLACCode.SelectAll()
            colACCode.DisplayMember = "AcctCode"
            colACCode.ValueMember = "CodeID"
            ' The hidden ItemID column holds the stored key of each line; it is empty for lines
            ' typed into the grid, which btnSave_Click treats as new.
            colItemID.IsVisible = False
            gvItems.Columns.Add(colItem)
            gvItems.Columns.Add(colACCat)
            gvItems.Columns.Add(colACCode)
            gvItems.Columns.Add(colAmount)
            gvItems.Columns.Add(colItemID)
            ' The new-row line is how new items are typed in; those rows have no ItemID until
            ' saved.
            gvItems.MasterTemplate.AllowAddNewRow = True
            ' load_Items writes cells by index, so it runs only after all five columns have been
            ' added.
            load_Items()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub load_Items()
        ' Clearing first lets load_Items be called again after Save or Delete without doubling the
        ' rows.
        gvItems.Rows.Clear()
        dtItem = oBLItem.SelectByCompID(SubMain.CompID)
        For i As Integer = 0 To dtItem.Rows.Count - 1
            Dim row As GridViewRowInfo = gvItems.Rows.AddNew()
            row.Cells(0).Value = dtItem.Rows(i)("Item").ToString
            row.Cells(1).Value = dtItem.Rows(i)("ACCat")
            row.Cells(2).Value = dtItem.Rows(i)("ACCode")
            ' Amounts are shown as text with two decimals and no group separator, for example 12.5
            ' becomes "12.50".
            row.Cells(3).Value = CDbl(dtItem.Rows(i)("Amount")).ToString("##0.00")
            row.Cells(4).Value = dtItem.Rows(i)("ItemID")
        Next
    End Sub

    ''' <summary>
    ''' Any non-numeric value, such as an empty cell, gives 0, and a numeric one is rounded to a
    ''' whole number by CInt, for example "42" gives 42 and "" gives 0.
    ''' </summary>
    Private Function Num(ByVal x As Object) As Integer
        If IsNumeric(x) Then Return CInt(x)
        Return 0
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If gvItems.Rows.Count = 0 Then
                MessageBox.Show("There is no data to save.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Every line is checked before any is written.
            For Each row As GridViewRowInfo In gvItems.Rows
                If row.Cells(0).Value Is Nothing OrElse row.Cells(0).Value.ToString.Trim = "" Then
                    MessageBox.Show("Item cannot be empty.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' The amount must be numeric because the save loop converts it with CDbl.
                If Not IsNumeric(row.Cells(3).Value) Then
                    MessageBox.Show("Amount of " & row.Cells(0).Value.ToString & " is not a number.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next
            For Each row As GridViewRowInfo In gvItems.Rows
                ' An ItemID of 0 selects DBInsert and any other value selects DBUpdate of that
                ' item.
                objItem.ItemID = Num(row.Cells(4).Value)
                objItem.ItemCompID = SubMain.CompID
                objItem.Item = row.Cells(0).Value.ToString.Trim
                ' A category or code left empty is saved as 0.
                objItem.ACCat = Num(row.Cells(1).Value)
                objItem.ACCode = Num(row.Cells(2).Value)
                objItem.Amount = CDbl(row.Cells(3).Value)
                If objItem.ItemID = 0 Then
                    oBLItem.DBInsert(objItem)
                Else
                    oBLItem.DBUpdate(objItem)
                End If
            Next
            MessageBox.Show("Voucher items have been saved successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloading replaces the grid with the rows read back for the company, each with its
            ' stored ItemID.
            load_Items()
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' A current row whose index is below 0 is not one of the grid's data rows, so there is
            ' nothing to delete.
            If gvItems.CurrentRow Is Nothing OrElse gvItems.CurrentRow.Index < 0 Then
                MessageBox.Show("Please select an item first.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If MessageBox.Show("Delete this item?", SubMain.appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' A line that was never saved has no ItemID, so Num gives 0 and it is dropped only
                ' by the reload, with no database call.
                If Num(gvItems.CurrentRow.Cells(4).Value) > 0 Then oBLItem.DBDelete(Num(gvItems.CurrentRow.Cells(4).Value))
                load_Items()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing removes this control from the main form's second split panel.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
