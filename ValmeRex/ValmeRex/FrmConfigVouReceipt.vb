Namespace ValmeRex
''' <summary>
''' Voucher receipt settings of the current company (the voucher twin of FrmConfigDepositReceipt):
''' whether voucher receipt numbers start again each year, and the number vouchers start at.
''' </summary>
Public Class FrmConfigVouReceipt
    ''' <summary>
    ''' Carries the values to save; only CompID and the two voucher settings are filled before
    ''' UpdateVoucherReceipt.
    ''' </summary>
    Dim oCompany As New Modal.clsCompany
    Dim oBLCompany As New BL.clsCompany
    Dim dtCompany As New DataTable

    Private Sub FrmConfigVouReceipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtCompany.Clear()
            dtCompany = oBLCompany.SelectByID(CompID)
            ' Only the first row is read. A missing company row or a DBNull value throws here, and
            ' the Catch disables OK so a half-loaded form cannot be saved.
            chkVouRpt.Checked = CBool(dtCompany.Rows(0)("RenewVoucherRpt"))
            txtStartNo.Text = dtCompany.Rows(0)("StartVoucherNo").ToString
        Catch ex As Exception
            btnOK.Enabled = False
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' IsNumeric accepts decimals, so "0.6" passes: Val gives 0.6 and CInt rounds it to 1.
            ' "0" and "-5" are rejected.
            If Not IsNumeric(txtStartNo.Text) OrElse CInt(Val(txtStartNo.Text)) < 1 Then
                MessageBox.Show("Please enter a start voucher number of 1 or more.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtStartNo.Focus()
                Exit Sub
            End If
            oCompany.CompID = CompID
            oCompany.RenewVoucherRpt = chkVouRpt.Checked
            oCompany.StartVoucherNo = CInt(txtStartNo.Text)
            ' A failed update goes to the Catch before the success message, so the form stays open
            ' for another try.
            oBLCompany.UpdateVoucherReceipt(oCompany)
            MessageBox.Show("Data has been updated successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without writing anything back.
        Me.Close()
    End Sub
End Class
End Namespace
