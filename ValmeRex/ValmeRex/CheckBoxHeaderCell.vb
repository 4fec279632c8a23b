Namespace ValmeRex
''' <summary>
''' The header cell FrmDepositPrintRange's Select column asks for: a check box in place of the
''' header text. A click on it ticks every row of the column, a second click clears them all.
''' </summary>
Public Class CheckBoxHeaderCell
    Inherits DataGridViewColumnHeaderCell

    Private isChecked As Boolean = False
    Private grid As DataGridView

    Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal dataGridViewElementState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, dataGridViewElementState, value, "", errorText, cellStyle, advancedBorderStyle, paintParts)
        ' A 13 px box in the middle of the cell.
        Dim box As New Rectangle(cellBounds.X + (cellBounds.Width - 13) \ 2, cellBounds.Y + (cellBounds.Height - 13) \ 2, 13, 13)
        ControlPaint.DrawCheckBox(graphics, box, If(isChecked, ButtonState.Checked Or ButtonState.Flat, ButtonState.Normal Or ButtonState.Flat))
    End Sub

    ''' <summary>
    ''' The grid's header click is used rather than the cell's own mouse click, which Mono's grid
    ''' does not pass to a header cell.
    ''' </summary>
    Protected Overrides Sub OnDataGridViewChanged()
        MyBase.OnDataGridViewChanged()
        If grid IsNot Nothing Then RemoveHandler grid.ColumnHeaderMouseClick, AddressOf Grid_ColumnHeaderMouseClick
        grid = DataGridView
        If grid IsNot Nothing Then AddHandler grid.ColumnHeaderMouseClick, AddressOf Grid_ColumnHeaderMouseClick
    End Sub

    Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        If e.ColumnIndex <> ColumnIndex Then Exit Sub
        isChecked = Not isChecked
        grid.EndEdit()
        For Each row As DataGridViewRow In grid.Rows
            If Not row.IsNewRow Then
                row.Cells(ColumnIndex).Value = isChecked
            End If
        Next
        grid.InvalidateColumn(ColumnIndex)
    End Sub
End Class
End Namespace
