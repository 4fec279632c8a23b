' Lists the cheque template files found in the application's Cheque\ChqTemplate folder in a grid,
' and opens one in a dialog on double-click. The load handler fills a two-column DataTable from
' the file names and numbers its rows. It then copies the rows into the grid only while the grid
' is empty. Entering the form reruns that load. The double-click handler passes the selected row's
' values, its index and the shared table to the dialog.
Imports System.IO
Imports System.Windows.Forms
Imports Telerik.WinControls

Namespace ValmeRex
Public Class frmChqTemplate

    Dim dtBankImport As New DataTable
    Dim filepath As String
    Dim dr As DataRow

    Private Sub frmChqTemplate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The grid's top padding keeps its header clear of the button bar; a grid that ignores
            ' padding (the stand-in) docks below the bar instead.
            pnlButtons.SendToBack()
            dtBankImport.Columns.Clear()
            dtBankImport.Rows.Clear()
            dtBankImport.Columns.Add("No")
            dtBankImport.Columns.Add("Cheque Template")
            filepath = Application.StartupPath & "\Cheque\ChqTemplate\"

            Dim GetDir As New DirectoryInfo(filepath)
            For Each fl As FileInfo In GetDir.GetFiles("Chq_*.xml")
                Dim fileName As String = fl.Name

                dr = dtBankImport.NewRow
                ' For a file named Chq_Bank1.xml, IndexOf(".") is 9, so Substring(4, 5) strips the
                ' four-character prefix and yields Bank1.
                dr(0) = fileName.Substring(4, fileName.IndexOf(".") - 4)
                dtBankImport.Rows.Add(dr)
            Next
            For i As Integer = 0 To dtBankImport.Rows.Count - 1
                ' Sequence numbers start at 1 and are written after all names are added, so they
                ' follow GetFiles order.
                dtBankImport.Rows.Item(i).Item(1) = i + 1
            Next

            ' The DataTable is cleared and rebuilt on every load, but this guard keeps repeated
            ' loads from Enter from adding the same grid rows again.
            If gvChqTemplate.Rows.Count = 0 Then
                For i As Integer = 0 To dtBankImport.Rows.Count - 1
                    gvChqTemplate.Rows.AddNew()
                    ' The writes go through CurrentRow, relying on AddNew leaving the added row
                    ' current.
                    gvChqTemplate.CurrentRow.Cells(0).Value = dtBankImport.Rows.Item(i).Item(1)
                    gvChqTemplate.CurrentRow.Cells(1).Value = dtBankImport.Rows.Item(i).Item(0)
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    Private Sub gvChqTemplate_CellDoubleClick(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvChqTemplate.CellDoubleClick
        Try
            Using frm As New FrmChequeTemplate
            ' Cell 0 holds the sequence number, so CInt applies to it; cell 1 holds the template
            ' name.
            frm.get_TmpName(CInt(gvChqTemplate.CurrentRow.Cells(0).Value), CStr(gvChqTemplate.CurrentRow.Cells(1).Value), gvChqTemplate.CurrentRow.Index, dtBankImport)
            frm.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub gvChqTemplate_CellFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles gvChqTemplate.CellFormatting
        Try
            e.CellElement.ToolTipText = "Double click to show Cheque Template."
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes this form from the main form's panel rather than disposing it.
    ''' </summary>
    Private Sub RadButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton1.Click
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    Private Sub frmChqTemplate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        ' Reruns the load on each entry, so the folder is rescanned.
        frmChqTemplate_Load(sender, e)
    End Sub

End Class
End Namespace
