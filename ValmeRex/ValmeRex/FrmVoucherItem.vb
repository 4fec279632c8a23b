Namespace ValmeRex
''' <summary>
''' Picks voucher lines for the cheque-with-voucher screen: the company's saved items (Voucher_Items)
''' are listed to tick, and the user may type more (ticked as typed); OK hands the ticked lines that
''' have an item back in dtItem, one row per line, in the column order item, A/C category, A/C code,
''' amount. getParentForm names the screen that asked ("PrintVoucher", "Main").
''' </summary>
Public Class FrmVoucherItem
    Public dtItem As New DataTable
    Dim ParentName As String
    Dim oBLACCat As New BL.clsACCategory
    Dim oBLACCode As New BL.clsACCode
    Dim oBLItem As New BL.clsVoucher_Item

    Public Sub getParentForm(ByVal name As String)
        ParentName = name
    End Sub

    Private Sub FrmVoucherItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtItem = New DataTable
            dtItem.Columns.Add("Item", GetType(String))
            dtItem.Columns.Add("ACCat", GetType(Integer))
            dtItem.Columns.Add("ACCode", GetType(Integer))
            dtItem.Columns.Add("Amount", GetType(Double))
            dtItem.Columns.Add("Pick", GetType(Boolean)).DefaultValue = True
            For Each row As DataRow In oBLItem.SelectByCompID(SubMain.CompID).Rows
                dtItem.Rows.Add(row("Item"), row("ACCat"), row("ACCode"), row("Amount"), False)
            Next
            colACCat.DataSource = oBLACCat.SelectAll()
            colACCat.DisplayMember = "CatName"
            colACCat.ValueMember = "CatID"
            colACCode.DataSource = oBLACCode.SelectAll()
            colACCode.DisplayMember = "AcctCode"
            colACCode.ValueMember = "CodeID"
            gvItem.DataSource = dtItem
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        gvItem.EndEdit()
        Me.BindingContext(dtItem).EndCurrentEdit()
        dtItem = New DataView(dtItem, "Pick = True AND Trim(IsNull(Item, '')) <> ''", "", DataViewRowState.CurrentRows).ToTable(False, "Item", "ACCat", "ACCode", "Amount")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
