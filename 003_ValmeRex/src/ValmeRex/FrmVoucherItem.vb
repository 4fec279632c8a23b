Namespace ValmeRex
''' <summary>
''' Picks voucher lines for the cheque-with-voucher screen: the user enters items (description,
''' A/C category, A/C code, amount) and OK hands them back in dtItem, one row per line, in that
''' column order. getParentForm names the screen that asked ("PrintVoucher", "Main").
''' </summary>
Public Class FrmVoucherItem
    Public dtItem As New DataTable
    Dim ParentName As String
    Dim oBLACCat As New BL.clsACCategory
    Dim oBLACCode As New BL.clsACCode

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
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
