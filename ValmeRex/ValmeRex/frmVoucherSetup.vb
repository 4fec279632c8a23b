Namespace ValmeRex
''' <summary>
''' Voucher Setup tab of the main window: turns payment vouchers on or off for the logged-in company
''' and sets its three sales taxes (text, rate, active), the company's Voucher_Setup row. The active
''' flag decides between cheque and cheque-with-voucher printing and gates the withdrawal details.
''' </summary>
Public Class frmVoucherSetup
    Dim oBLVoucherSetup As New BL.clsVoucherSetup
    Dim objVoucherSetup As New Modal.clsVocherSetup
    ''' <summary>
    ''' Holds the company's setup rows; only the first row is read.
    ''' </summary>
    Dim dtVoucherSetup As New DataTable

    Private Sub frmVoucherSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtVoucherSetup.Clear()
            ' When the company has no setup row, every control keeps its designer value.
            dtVoucherSetup = oBLVoucherSetup.SelectAll(SubMain.CompID)
            If dtVoucherSetup.Rows.Count > 0 Then
                With dtVoucherSetup.Rows(0)
                    chkVoucherActive.Checked = CBool(.Item("VoucherActive"))
                    txtSaleText1.Text = .Item("SaleText1").ToString : txtRate1.Text = .Item("Rate1").ToString : chkActive1.Checked = CBool(.Item("Active1"))
                    txtSaleText2.Text = .Item("SaleText2").ToString : txtRate2.Text = .Item("Rate2").ToString : chkActive2.Checked = CBool(.Item("Active2"))
                    txtSaleText3.Text = .Item("SaleText3").ToString : txtRate3.Text = .Item("Rate3").ToString : chkActive3.Checked = CBool(.Item("Active3"))
                End With
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An active tax needs its text and a rate from 0 to 100; a rate left empty is 0.
    ''' </summary>
    Private Function Rate(ByVal txtText As Telerik.WinControls.UI.RadTextBox, ByVal txtRate As Telerik.WinControls.UI.RadTextBox, ByVal chkActive As Telerik.WinControls.UI.RadCheckBox) As Double
        ' An empty rate is written back into the box as "0", so the user sees the value that is
        ' saved.
        If txtRate.Text.Trim = "" Then txtRate.Text = "0"
        ' Both ends of the range are allowed: "7.5" returns 7.5, while "abc" or "150" throws. The
        ' rate of an inactive tax is checked too.
        If Not IsNumeric(txtRate.Text) OrElse CDbl(txtRate.Text) < 0 OrElse CDbl(txtRate.Text) > 100 Then
            ' Focus moves to the offending box before the throw, so after the message the user is
            ' placed on the field to correct.
            txtRate.Focus()
            Throw New ArgumentException("Please enter a rate from 0 to 100.")
        End If
        If chkActive.Checked And txtText.Text.Trim = "" Then
            txtText.Focus()
            Throw New ArgumentException("Please enter the text of an active sales tax.")
        End If
        Return CDbl(txtRate.Text)
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            objVoucherSetup.CompID = SubMain.CompID
            objVoucherSetup.VoucherActive = chkVoucherActive.Checked
            ' All three rates are checked before DBUpdate, so a bad tax stops the save with
            ' nothing written. They are checked in order 1 to 3, so the first bad one gets the
            ' focus.
            objVoucherSetup.Rate1 = Rate(txtSaleText1, txtRate1, chkActive1)
            objVoucherSetup.Rate2 = Rate(txtSaleText2, txtRate2, chkActive2)
            objVoucherSetup.Rate3 = Rate(txtSaleText3, txtRate3, chkActive3)
            objVoucherSetup.SaleText1 = txtSaleText1.Text.Trim : objVoucherSetup.Active1 = chkActive1.Checked
            objVoucherSetup.SaleText2 = txtSaleText2.Text.Trim : objVoucherSetup.Active2 = chkActive2.Checked
            objVoucherSetup.SaleText3 = txtSaleText3.Text.Trim : objVoucherSetup.Active3 = chkActive3.Checked
            ' The setup row is updated by CompID; this handler has no insert path.
            oBLVoucherSetup.DBUpdate(objVoucherSetup)
            MessageBox.Show("Voucher setup has been saved successfully.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As ArgumentException
            ' The validation messages thrown by Rate are shown here as they are.
            MessageBox.Show(ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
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
