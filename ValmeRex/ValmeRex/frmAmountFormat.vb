' Lists the stored amount formats in a Telerik grid, ticks the one assigned to the current
' company, and lets the user switch that assignment, add or edit formats in a modal detail dialog,
' or delete them. load_data rebuilds the grid from two DataTables. Every action that can change
' stored data reopens the dialog or calls the business layer, then refreshes through load_data.
' The Load handler also runs on each Enter event, so its setup must tolerate repeated calls.
Namespace ValmeRex
Public Class frmAmountFormat
    Dim oBLAmountFormat As New BL.clsAmountFormat
    Dim oBLCompany As New BL.clsCompany
    ''' <summary>
    ''' Reused as the argument to UpdateAmountFormat; only CompID and AmountFormatID are filled
    ''' before each call.
    ''' </summary>
    Dim oCompany As New Modal.clsCompany
    Dim dtAmountFormat As New DataTable
    Dim dtCompany As New DataTable
    ''' <summary>
    ''' Runs on first load and again on every Enter, reloading the grid and reapplying the language
    ''' each time; any exception here is silently ignored.
    ''' </summary>
    Public Sub frmAmountFormat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            btnAdd.Enabled = True
            load_data()
            Me.ChangeLanguage(App_Language)
            ' Removing before adding keeps exactly one subscription per button event across
            ' repeated calls; without it each re-entry would stack another handler. Removing a
            ' handler that is not attached does nothing.
            RemoveHandler btnAdd.MouseMove, AddressOf Label_Over
            RemoveHandler btnAdd.MouseLeave, AddressOf Label_Leave
            RemoveHandler btnClose.MouseMove, AddressOf Label_Over
            RemoveHandler btnClose.MouseLeave, AddressOf Label_Leave
            AddHandler btnAdd.MouseMove, AddressOf Label_Over
            AddHandler btnAdd.MouseLeave, AddressOf Label_Leave
            AddHandler btnClose.MouseMove, AddressOf Label_Over
            AddHandler btnClose.MouseLeave, AddressOf Label_Leave

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Stores the language in the shared Language value, then applies localized resources to the
    ''' form, its direct child controls and the children of pButton.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang

        Dim culture As New System.Globalization.CultureInfo(lang)
        Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType)
        resources.ApplyResources(Me, "$this", culture)

        For Each ctl As Control In Me.Controls
            resources.ApplyResources(ctl, ctl.Name, culture)
        Next

        For Each ctl As Control In Me.pButton.Controls
            resources.ApplyResources(ctl, ctl.Name, culture)
        Next
        ' Grid column headers are set separately from per-language resource classes; any language
        ' other than these three leaves the headers unchanged.
        If App_Language = "zh-CHS" Then
            Me.gvAmountFormat.Columns("colAmtFormat").HeaderText = My.Resources.rsChinese.colAmtFormat
            Me.gvAmountFormat.Columns("colCreateBy").HeaderText = My.Resources.rsChinese.colCreateBy
        ElseIf App_Language = "fr-FR" Then
            Me.gvAmountFormat.Columns("colAmtFormat").HeaderText = My.Resources.rsFrench.colAmtFormat
            Me.gvAmountFormat.Columns("colCreateBy").HeaderText = My.Resources.rsFrench.colCreateBy
        ElseIf App_Language = "en-US" Then
            Me.gvAmountFormat.Columns("colAmtFormat").HeaderText = My.Resources.rsEnglish.colAmtFormat
            Me.gvAmountFormat.Columns("colCreateBy").HeaderText = My.Resources.rsEnglish.colCreateBy
        End If
    End Sub
    ''' <summary>
    ''' Cell 0 gets the format's first column (its ID), cell 1 is the assigned-format checkbox, and
    ''' cells 2 to 5 take columns 1 to 4. If the company lookup returns no rows, Rows(0) raises, the
    ''' message box reports it, and the grid stays partly filled.
    ''' </summary>
    Private Sub load_data()
        Try
            dtAmountFormat.Clear()
            dtAmountFormat = oBLAmountFormat.SelectAllFormat
            dtCompany.Clear()
            dtCompany = oBLCompany.SelectByID(CompID)
            Me.gvAmountFormat.Rows.Clear()
            For i = 0 To dtAmountFormat.Rows.Count - 1
                ' The following writes go through CurrentRow, so they rely on AddNew leaving the
                ' new row current.
                Me.gvAmountFormat.Rows.AddNew()
                Me.gvAmountFormat.CurrentRow.Cells(0).Value = dtAmountFormat.Rows(i)(0)
                ' Example: with the company's AmountFormatID equal to 3, only the row whose ID is
                ' 3 is ticked; every other checkbox is left unset.
                If dtCompany.Rows(0)("AmountFormatID") = dtAmountFormat.Rows(i)(0) Then
                    Me.gvAmountFormat.CurrentRow.Cells(1).Value = True
                End If
                Me.gvAmountFormat.CurrentRow.Cells(2).Value = dtAmountFormat.Rows(i)(1)
                Me.gvAmountFormat.CurrentRow.Cells(3).Value = dtAmountFormat.Rows(i)(2)
                Me.gvAmountFormat.CurrentRow.Cells(4).Value = dtAmountFormat.Rows(i)(3)
                Me.gvAmountFormat.CurrentRow.Cells(5).Value = dtAmountFormat.Rows(i)(4)

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnSaveLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FrmAmountFormatDetail.ShowDialog()
            load_data()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rows named "Default Format" open the dialog with ID -1 and fixed values, and the grid is not
    ''' reloaded afterwards. Other rows pass their ID, name and cells 4 and 5, then refresh.
    ''' </summary>
    Private Sub gvAmountFormat_CellDoubleClick(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvAmountFormat.CellDoubleClick
        Try
            If e.Row.Cells(2).Value <> "Default Format" Then
                Dim str As String
                ' An empty name becomes "" so ToString is never called on Nothing.
                If Me.gvAmountFormat.CurrentRow.Cells(2).Value = Nothing Then
                    str = ""
                Else
                    ' Single quotes are doubled before the name is passed on, so "It's" becomes
                    ' "It''s".
                    str = Me.gvAmountFormat.CurrentRow.Cells(2).Value.ToString.Replace("'", "''")
                End If
                ' CInt raises on a non-numeric cell; the exception is swallowed and no dialog
                ' opens.
                FrmAmountFormatDetail.get_formatid(CInt(Me.gvAmountFormat.CurrentRow.Cells(0).Value), str, CInt(Me.gvAmountFormat.CurrentRow.Cells(4).Value), CInt(Me.gvAmountFormat.CurrentRow.Cells(5).Value))
                FrmAmountFormatDetail.ShowDialog()
                load_data()
            Else
                FrmAmountFormatDetail.get_formatid(-1, "Default Format", 0, 2)
                FrmAmountFormatDetail.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the checkbox column reacts. Ticking a box clears every row, re-ticks the current one,
    ''' and saves that format ID for the company. Unticking only keeps the new value and saves
    ''' nothing. On any error the grid is reloaded, which restores the stored choice.
    ''' </summary>
    Private Sub gvAmountFormat_CellEndEdit(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvAmountFormat.CellEndEdit
        Try
            Dim formatChosen As Boolean = False
            If e.ColumnIndex = 1 Then
                If e.Value = True Then
                    For i = 0 To Me.gvAmountFormat.Rows.Count - 1
                        Me.gvAmountFormat.Rows(i).Cells(1).Value = False
                    Next
                    Me.gvAmountFormat.CurrentRow.Cells(1).Value = True
                    With oCompany
                        .CompID = CompID
                        .AmountFormatID = Me.gvAmountFormat.CurrentRow.Cells(0).Value
                    End With
                    oBLCompany.UpdateAmountFormat(oCompany)
                    MessageBox.Show("Amount Format has been updated successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.gvAmountFormat.CurrentRow.Cells(1).Value = e.Value
                End If

                ' After a tick this scan always finds the current row, so the warning can only
                ' follow an untick that leaves no row chosen.
                For i = 0 To Me.gvAmountFormat.Rows.Count - 1
                    If Me.gvAmountFormat.Rows(i).Cells(1).Value = True Then
                        formatChosen = True
                        Exit For
                    End If
                Next
                If formatChosen = False Then
                    MessageBox.Show("You must choose Amount Words Format.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            load_data()
        End Try
    End Sub
    ''' <summary>
    ''' Shared hover effect for btnAdd and btnClose, identified through sender; Label_Leave undoes
    ''' the cursor and image.
    ''' </summary>
    Private Sub Label_Over(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim Buttons As Control
            Buttons = CType(sender, Control)
            Me.Cursor = Cursors.Hand
            Buttons.BackgroundImage = SubMain.ToolbarHoverImage()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Label_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim Buttons As Control
            Buttons = CType(sender, Control)
            Me.Cursor = Cursors.Default
            Buttons.BackgroundImage = Nothing
            Buttons.BackColor = Color.Transparent
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The form is detached from the main form's panel rather than closed.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    ''' <summary>
    ''' The grid is reloaded after the modal dialog returns so a newly added format appears.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' A new format: ID 0, grouped in threes with two digits, whatever was edited last.
            FrmAmountFormatDetail.get_formatid(0, "", 0, 2)
            FrmAmountFormatDetail.ShowDialog()
            load_data()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmAmountFormat_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        frmAmountFormat_Load(sender, e)
    End Sub

    Private Sub gvAmountFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gvAmountFormat.Click

    End Sub

    Private Sub gvAmountFormat_UserDeletingRow(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvAmountFormat.UserDeletingRow
        Dim b As Boolean
        ' The format with ID 1 and any row named "Default Format" are both protected; either match
        ' cancels the removal.
        If Me.gvAmountFormat.CurrentRow.Cells(0).Value = 1 Or Me.gvAmountFormat.CurrentRow.Cells(2).Value = "Default Format" Then
            MessageBox.Show("Can not delete Default Format.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            e.Cancel = True
        Else
            If MessageBox.Show("Are you sure you want to delete?", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The grid removes the row only when deleteFormat reports success; a False result
                ' or a No answer sets Cancel, so the grid keeps matching the stored list.
                b = oBLAmountFormat.deleteFormat(Me.gvAmountFormat.CurrentRow.Cells(0).Value)
                If b Then
                    MessageBox.Show("Format Deleted", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Can not delete current Format", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If
        End If
    End Sub
End Class
End Namespace
