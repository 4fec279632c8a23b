' Lets the user view and change the current company's RenewDepositRpt flag through a checkbox. On
' load the form reads the company row by CompID, sets the checkbox from it, and then localizes its
' controls. The OK button writes the checkbox state back through the business layer, using the
' oCompany and oBLCompany instances held by the form.
Imports System.Globalization

Namespace ValmeRex
Public Class frmConfigDepositReceipts

    Dim oCompany As New Modal.clsCompany
    Dim oBLCompany As New BL.clsCompany
    Dim dtCompany As New DataTable

    ''' <summary>
    ''' Stores the language in SubMain.Language, then applies that culture's resources to the form
    ''' itself. Only the form's direct controls and the direct children of Panel or RadPanel
    ''' controls get resources; anything nested deeper is skipped.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        SubMain.Language = lang

        Dim ci As CultureInfo = New CultureInfo(lang)
        Dim resources As New ComponentModel.ComponentResourceManager(Me.GetType)

        resources.ApplyResources(Me, "$this", ci)
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Panel Or TypeOf ctl Is Telerik.WinControls.UI.RadPanel Then
                For Each ctlinPanel As Control In ctl.Controls
                    resources.ApplyResources(ctlinPanel, ctlinPanel.Name, ci)
                Next
            End If
            resources.ApplyResources(ctl, ctl.Name, ci)
        Next
    End Sub

    Private Sub frmConfigDepositReceipts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtCompany.Clear()
            dtCompany = oBLCompany.SelectByID(CompID)

            ' If SelectByID returns no rows, this throws; the error is reported and OK is
            ' disabled, so an unchecked box cannot overwrite the stored flag.
            If dtCompany.Rows(0)("RenewDepositRpt") = True Then
                chkDeptRpt.Checked = True
            Else
                chkDeptRpt.Checked = False
            End If
        Catch ex As Exception
            btnOK.Enabled = False
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Localization errors are swallowed, so the form still opens untranslated.
        Try
            ChangeLanguage(App_Language)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Only CompID and the flag are set on oCompany before the update.
            oCompany.CompID = CompID
            oCompany.RenewDepositRpt = chkDeptRpt.Checked

            oBLCompany.UpdateDepositReceipt(oCompany)
            ' Shown only if the update did not throw; a failed save shows the error instead.
            MessageBox.Show("Data has been updated successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
End Namespace
