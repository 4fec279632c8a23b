' Lists the stored amount formats in a Telerik grid and lets the user choose which one the current
' company uses, or open a detail dialog to add or edit a format. load_data fills the grid from the
' business-layer tables: column 0 holds the format ID, column 1 a checkbox marking the company's
' chosen format, and columns 2 and 3 the next two fields. Ticking a checkbox unticks every other
' row and saves the new ID to the company. After any dialog closes, the grid is rebuilt so it
' shows the saved state.
Imports System.Globalization
Imports System.ComponentModel
Namespace GUI
Public Class frmAmountFormat
    Private oBLAmountFormat As New BL.clsAmountFormat
    Private oBLCompany As New BL.clsCompany
    Private oCompany As New Modal.clsCompany
    Private dtAmountFormat As New DataTable
    Private dtCompany As New DataTable
    Private Sub frmAmountFormat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Whether the user may add formats comes from the AddAmtFormat flag.
            Me.btnSaveLayout.Enabled = AddAmtFormat
            load_data()
            ChangeLanguage(App_Language)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub ChangeLanguage(ByVal lang As String)
        ' Sets the shared Language value before resources are applied, so other code that reads it
        ' sees the new culture.
        Language = lang
        Dim ci As New CultureInfo(lang)
        Dim resources As New ComponentModel.ComponentResourceManager(Me.GetType())
        resources.ApplyResources(Me, "$this", ci)

        For Each ctl As Control In Me.Controls
            resources.ApplyResources(ctl, ctl.Name, ci)
        Next
        ' The loop above only covers top-level controls, so the buttons inside pButton need their
        ' own pass.
        For Each ctl As Control In pButton.Controls
            resources.ApplyResources(ctl, ctl.Name, ci)
        Next

        ' Tests App_Language, not the lang argument, and any other culture keeps the header text
        ' from the resources.
        If App_Language = "zh-CHS" Then
            gvAmountFormat.Columns("colAmtFormat").HeaderText = My.Resources.rsChinese.colAmtFormat
            gvAmountFormat.Columns("colCreateBy").HeaderText = My.Resources.rsChinese.colCreateBy
        ElseIf App_Language = "fr-FR" Then
            gvAmountFormat.Columns("colAmtFormat").HeaderText = My.Resources.rsFrench.colAmtFormat
            gvAmountFormat.Columns("colCreateBy").HeaderText = My.Resources.rsFrench.colCreateBy
        ElseIf App_Language = "en-US" Then
            gvAmountFormat.Columns("colAmtFormat").HeaderText = My.Resources.rsEnglish.colAmtFormat
            gvAmountFormat.Columns("colCreateBy").HeaderText = My.Resources.rsEnglish.colCreateBy
        End If
    End Sub
    Private Sub load_data()
        dtAmountFormat.Clear()
        ' Clear empties the old table; the variable is then pointed at the new table the business
        ' layer returns.
        dtAmountFormat = oBLAmountFormat.SelectAllFormat
        dtCompany.Clear()
        dtCompany = oBLCompany.SelectByID(CompID)
        gvAmountFormat.Rows.Clear()
        For i = 0 To dtAmountFormat.Rows.Count - 1
            ' AddNew makes the new row current, so the CurrentRow writes below fill that row.
            gvAmountFormat.Rows.AddNew()
            gvAmountFormat.CurrentRow.Cells(0).Value = dtAmountFormat.Rows(i).Item(0)
            ' Reads the first company row; if the lookup returns no rows this throws, and the
            ' caller's handler shows the message.
            If dtCompany.Rows(0).Item("AmountFormatID") = dtAmountFormat.Rows(i).Item(0) Then
                gvAmountFormat.CurrentRow.Cells(1).Value = True
            End If
            gvAmountFormat.CurrentRow.Cells(2).Value = dtAmountFormat.Rows(i).Item(1)
            gvAmountFormat.CurrentRow.Cells(3).Value = dtAmountFormat.Rows(i).Item(2)
        Next
    End Sub

    Private Sub btnSaveLayout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveLayout.Click
        Try
            ' Opened with no format ID set, and the grid is reloaded afterwards to pick up any new
            ' format.
            FrmAmountFormatDetail.ShowDialog()
            load_data()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub gvAmountFormat_CellDoubleClick(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvAmountFormat.CellDoubleClick
        Try
            ' The built-in format is recognised only by its name text in column 2.
            If e.Row.Cells(2).Value <> "Default Format" Then
                ' The ID and name must be passed before ShowDialog so the dialog opens on that
                ' record.
                FrmAmountFormatDetail.get_formatid(CInt(gvAmountFormat.CurrentRow.Cells(0).Value), CStr(gvAmountFormat.CurrentRow.Cells(2).Value))
                FrmAmountFormatDetail.ShowDialog()
                load_data()
            Else
                MessageBox.Show("You cannot edit Default Format.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
       
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The form is hosted inside the main form's panel, so closing means removing it from that
        ' panel.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    Private Sub gvAmountFormat_CellEndEdit(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvAmountFormat.CellEndEdit
        Try
            Dim formatChosen As Boolean = False
            If e.ColumnIndex = 1 Then
                If e.Value = True Then
                    ' Unticking every row and then ticking the current one leaves exactly one
                    ' chosen format before it is saved.
                    For i = 0 To gvAmountFormat.Rows.Count - 1
                        gvAmountFormat.Rows(i).Cells(1).Value = False
                    Next

                    gvAmountFormat.CurrentRow.Cells(1).Value = True

                    oCompany.CompID = CompID
                    oCompany.AmountFormatID = gvAmountFormat.CurrentRow.Cells(0).Value
                    oBLCompany.UpdateAmountFormat(oCompany)
                    MessageBox.Show("Amount Format has been updated successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' Unticking saves nothing, so the company keeps its previous format while the
                    ' grid shows none chosen.
                    gvAmountFormat.CurrentRow.Cells(1).Value = e.Value
                End If
                
                ' Warns when no row is ticked, which only happens after an untick.
                For i = 0 To gvAmountFormat.Rows.Count - 1
                    If gvAmountFormat.Rows(i).Cells(1).Value = True Then
                        formatChosen = True
                        Exit For
                    End If
                Next
                If formatChosen = False Then
                    MessageBox.Show("You must choose Amount Words Format.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        
    End Sub

End Class
End Namespace
