' Windows form for creating or editing an amount format: a header (name, number format, digit
' count) and grid rows of name, size and sequence. The caller passes an existing format through
' get_formatid before showing the form, and Load uses FormatID to choose between filling the grid
' from stored detail rows and starting empty. The save button checks the header, copies the grid
' rows into the shared table dt built by create_tabel, and hands header and rows to the business
' layer's DBUpdate or DBInsert. New formats are refused when their name already exists.
Imports System.Windows.Forms
Imports System.Globalization
Namespace GUI
Public Class FrmAmountFormatDetail

#Region "ClassDeclaration"
    Private oBLAmountFormat As New BL.clsAmountFormat
    Private oAmountFormat As New Modal.clsAmountFormat
    Private oAmtFormatDetail As Modal.AmountFormatDetail
    Private dtSelectFormat As New DataTable
    Private dtFormat As New DataTable
    Private dtDefault As New DataTable
    ''' <summary>
    ''' Reused by both save paths; create_tabel defines its columns and each save clears its rows
    ''' first.
    ''' </summary>
    Private dt As New DataTable
    Private dr As DataRow
    ''' <summary>
    ''' FormatID stays zero (a new format) unless get_formatid sets it.
    ''' </summary>
    Private FormatID, DefaultID As Integer
    Private dtTemp As New DataTable
#End Region

    Private Sub FrmAmountFormatDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call ChangeLanguage(App_Language)
            oAmtFormatDetail = New Modal.AmountFormatDetail
            oAmtFormatDetail.FormatDetail()
            create_tabel()
            ' A positive FormatID means editing, so the stored detail rows are loaded into the
            ' grid.
            If FormatID > 0 Then
                dtTemp.Clear()
                gvAmountFormat.Rows.Clear()
                dtTemp = oBLAmountFormat.SelectFormatDetail(FormatID)
                add_Table()
            Else
                txtAmtFormatName.Text = ""
                dtTemp.Clear()
                gvAmountFormat.Rows.Clear()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each row of dtTemp into a new grid row, taking source columns 0, 2, 3 and 4 into grid
    ''' columns 0 to 3, so source column 1 is not shown.
    ''' </summary>
    Private Sub add_Table()
        Try
            Dim i As Integer
            For i = 0 To dtTemp.Rows.Count - 1
                gvAmountFormat.Rows.AddNew()
                ' Relies on AddNew making the added row current, so CurrentRow is the row just
                ' created.
                gvAmountFormat.CurrentRow.Cells(0).Value = dtTemp.Rows(i).Item(0)
                gvAmountFormat.CurrentRow.Cells(1).Value = dtTemp.Rows(i).Item(2)
                gvAmountFormat.CurrentRow.Cells(2).Value = dtTemp.Rows(i).Item(3)
                gvAmountFormat.CurrentRow.Cells(3).Value = dtTemp.Rows(i).Item(4)
            Next i
        Catch ex As Exception

        End Try
    End Sub
#Region "ChangeLanguage"
    ''' <summary>
    ''' Applies localized resources to the form, its top-level controls and the controls inside
    ''' pButton and pAmtFormat; controls nested deeper get no resources here. Then sets the headers
    ''' of grid columns 1 to 3, which follow App_Language rather than the lang argument; column 0 is
    ''' left alone, and any other language keeps the headers set by the resources.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim culture As CultureInfo = New CultureInfo(lang)
        resources = New System.ComponentModel.ComponentResourceManager(Me.GetType())
        resources.ApplyResources(Me, "$this", culture)
        For Each ctrl As Control In Me.Controls
            resources.ApplyResources(ctrl, ctrl.Name, culture)
        Next
        For Each ctrl As Control In pButton.Controls
            resources.ApplyResources(ctrl, ctrl.Name, culture)
        Next
        For Each ctrl As Control In pAmtFormat.Controls
            resources.ApplyResources(ctrl, ctrl.Name, culture)
        Next

        If App_Language = "zh-CHS" Then
            gvAmountFormat.Columns(1).HeaderText = My.Resources.rsChinese.colName
            gvAmountFormat.Columns(2).HeaderText = My.Resources.rsChinese.colSize
            gvAmountFormat.Columns(3).HeaderText = My.Resources.rsChinese.colSequence
        ElseIf App_Language = "fr-FR" Then
            gvAmountFormat.Columns(1).HeaderText = My.Resources.rsFrench.colName
            gvAmountFormat.Columns(2).HeaderText = My.Resources.rsFrench.colSize
            gvAmountFormat.Columns(3).HeaderText = My.Resources.rsFrench.colSequence
        ElseIf App_Language = "en-US" Then
            gvAmountFormat.Columns(1).HeaderText = "Name"
            gvAmountFormat.Columns(2).HeaderText = "Size"
            gvAmountFormat.Columns(3).HeaderText = "Sequence"
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Must be called before the form is shown, because Load reads FormatID to decide between
    ''' editing (greater than zero) and a new format (zero). The number format (0 to 3) and the
    ''' number of decimal digits are those stored with the format.
    ''' </summary>
    Sub get_formatid(ByVal pFormatID As Integer, ByVal formatname As String, ByVal pNumberFormat As Integer, ByVal pNoofDigit As Integer)
        FormatID = (pFormatID)
        txtAmtFormatName.Text = formatname
        ddlNumberFormat.SelectedIndex = pNumberFormat
        txtNoofDigit.Text = pNoofDigit.ToString
    End Sub

    ''' <summary>
    ''' Copies the number format and the digit count onto the header; False (after a message) when
    ''' the digit count is not a number from 0 to 4.
    ''' </summary>
    Private Function set_NumberFormat() As Boolean
        Dim digits As Integer
        ' For example "3" passes, while "5", "-1" and "abc" fail and keep the user on the field.
        If Not Integer.TryParse(txtNoofDigit.Text, digits) OrElse digits < 0 OrElse digits > 4 Then
            MessageBox.Show("Please enter No. of Digits from 0 to 4.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNoofDigit.Focus()
            Return False
        End If
        ' Math.Max turns SelectedIndex -1 (nothing selected) into 0.
        oAmountFormat.NumberFormat = Math.Max(ddlNumberFormat.SelectedIndex, 0)
        oAmountFormat.NoofDigit = digits
        Return True
    End Function

#Region "Button Function"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Columns are added without a type; column 0 is never filled when rows are built on save.
    ''' </summary>
    Private Sub create_tabel()
        dt.Columns.Clear()
        dt.Columns.Add("FormatDetailID")
        dt.Columns.Add("AmountName")
        dt.Columns.Add("Size")
        dt.Columns.Add("Sequence")
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click


        Try
            Dim c_row As DataRow()
            Dim i As Integer
            oAmtFormatDetail.FormatDetail()
            oAmtFormatDetail.AmountDetail.Clear()
            ' An empty grid is refused, with a message that depends on whether a format is being
            ' created or updated.
            If gvAmountFormat.Rows.Count = 0 Then
                If FormatID = 0 Then
                    MessageBox.Show("There is no row to save for Amount Format Detail.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("There is no row to update for Amount Format Detail.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Exit Sub
            ElseIf Not set_NumberFormat() Then
                Exit Sub
            ElseIf FormatID > 0 Then
                dt.Clear()
                oAmountFormat.FormatID = FormatID
                oAmountFormat.FormatName = txtAmtFormatName.Text
                oAmountFormat.Created_By = LoginName
                For i = 0 To gvAmountFormat.Rows.Count - 1
                    ' Only columns 1 to 3 are filled, so the detail rows sent for update carry no
                    ' FormatDetailID.
                    dr = dt.NewRow()
                    dr(1) = gvAmountFormat.Rows(i).Cells(1).Value
                    dr(2) = gvAmountFormat.Rows(i).Cells(2).Value
                    dr(3) = gvAmountFormat.Rows(i).Cells(3).Value
                    dt.Rows.Add(dr)
                Next
                oAmtFormatDetail.AmountDetail = dt
                oBLAmountFormat.DBUpdate(oAmountFormat, oAmtFormatDetail)

                MessageBox.Show("Amount Format has been updated successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                dt.Clear()
                dtFormat.Clear()
                dtFormat = oBLAmountFormat.SelectAllFormat()
                ' Doubling apostrophes keeps the DataTable.Select filter valid, so a name like
                ' It's becomes FormatName='It''s'.
                c_row = dtFormat.Select("FormatName='" & txtAmtFormatName.Text.Replace("'", "''") & "'")
                If c_row.Length > 0 Then
                    MessageBox.Show("Amount Format already exist.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    oAmountFormat.FormatName = txtAmtFormatName.Text
                    oAmountFormat.Created_By = LoginName
                    For i = 0 To gvAmountFormat.Rows.Count - 1
                        dr = dt.NewRow()
                        dr(1) = gvAmountFormat.Rows(i).Cells(1).Value
                        dr(2) = gvAmountFormat.Rows(i).Cells(2).Value
                        dr(3) = gvAmountFormat.Rows(i).Cells(3).Value
                        dt.Rows.Add(dr)
                    Next
                    oAmtFormatDetail.AmountDetail = dt
                    oBLAmountFormat.DBInsert(oAmountFormat, oAmtFormatDetail)

                    MessageBox.Show("Amount Format has been saved successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If
            ' The form closes only after a successful save; validation exits and exceptions leave
            ' it open so the user can correct the input.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
End Namespace
