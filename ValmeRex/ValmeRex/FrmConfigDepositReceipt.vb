' A settings dialog for the current company's RenewDepositRpt flag. Load reads the company row for
' CompID and mirrors the flag into chkDeptRpt, then localizes the controls and sets the icon. OK
' copies CompID and the checkbox state into a Modal.clsCompany, passes it to BL's
' UpdateDepositReceipt and closes on success. CompID, appName, App_Language and iconPath are
' shared values defined outside this form.
Imports Modal
Imports BL

Namespace ValmeRex
Public Class FrmConfigDepositReceipt
    Dim oCompany As New Modal.clsCompany
    Dim oBLCompany As New BL.clsCompany
    ''' <summary>
    ''' Filled by Load. OK builds its update from the checkbox and never rereads this table.
    ''' </summary>
    Dim dtCompany As New DataTable
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Try
            ' This is the same CompID used in Load, so the update targets the record that was
            ' displayed.
            oCompany.CompID = CompID
            oCompany.RenewDepositRpt = chkDeptRpt.Checked
            oBLCompany.UpdateDepositReceipt(oCompany)
            ' The message and Close run only if the update did not throw. Any failure leaves the
            ' form open and reports the error.
            MessageBox.Show("Data has been updated successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FrmConfigDepositReceipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            dtCompany.Clear()
            dtCompany = oBLCompany.SelectByID(CompID)
            ' Rows(0) needs SelectByID to return at least one row. On an empty result it throws,
            ' the error is reported and OK is disabled; the language and icon steps still run.
            If dtCompany.Rows(0)("RenewDepositRpt") = True Then
                chkDeptRpt.Checked = True
            Else
                chkDeptRpt.Checked = False
            End If
        Catch ex As Exception
            btnOK.Enabled = False
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' This has its own Try, so a missing icon file or an unknown culture is ignored silently
        ' and never disables OK.
        Try
            ChangeLanguage(App_Language)
            Me.Icon = New Icon(Application.StartupPath + "\" + iconPath)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ChangeLanguage(ByVal lang As String)
        ' Stores the culture name in the shared Language value as well as applying it to this
        ' form.
        Language = lang
        Dim info As New Globalization.CultureInfo(lang)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(Me.GetType())

        resources.ApplyResources(Me, "$this", info)
        For Each ctl As Control In Me.Controls

            ' Only direct children of a Panel or RadPanel get their resources applied. Controls
            ' nested deeper keep their current values.
            If TypeOf ctl Is Panel Or TypeOf ctl Is Telerik.WinControls.UI.RadPanel Then
                For Each subCtl As Control In ctl.Controls
                    resources.ApplyResources(subCtl, subCtl.Name, info)
                Next
            End If
            resources.ApplyResources(ctl, ctl.Name, info)
        Next
    End Sub

    Private Sub RadPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles RadPanel1.Paint

    End Sub

    Private Sub RadPanel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles RadPanel2.Paint

    End Sub

    ''' <summary>
    ''' Toggling the box stores nothing. The new state is saved only when OK is pressed.
    ''' </summary>
    Private Sub chkDeptRpt_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkDeptRpt.ToggleStateChanged

    End Sub
End Class
End Namespace
