' Lists account categories in a Telerik grid, lets the user rename them in place or add new ones,
' and exports the list to an Excel file. The DataTable dt caches the rows returned by
' clsACCategory.SelectAll and is reloaded after a successful insert or update. It serves both as
' the lookup for duplicate names and as the way to find the ID of a renamed category. Editing is
' switched on by a double-click and off again after each value change, and CellBeginEdit must
' capture the old value before CellValueChanged can locate the record.
Imports BL
Imports Modal
Imports System.Resources
Imports System.Globalization
Imports Microsoft.Office.Interop

Namespace GUI
Public Class frmACCategory
    Dim oBL As New clsACCategory
    ''' <summary>
    ''' One instance is reused for every insert and update; its fields are overwritten before each
    ''' call.
    ''' </summary>
    Dim objACCategory As New clsAcct_Category
    ''' <summary>
    ''' Cached rows; column 0 is read as the category ID and column 1, named CatName, as the name.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Cell value captured when an edit begins; Nothing means no edit is pending, so
    ''' CellValueChanged does nothing.
    ''' </summary>
    Dim oldValue As String
    Dim isNewRecord As Boolean = False
    Dim layoutFile As String = Application.StartupPath + "\GridLayout\ACCategory.xml"
    Dim tmp As String
    Dim dtExport As New DataTable
    Dim dr As DataRow
    Private filename As String
    Private objExport As New Export

    Private Sub frmACCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ChangeLanguage(App_Language)
            ' Reparenting makes the labels draw over the picture box, with Left and Top measured
            ' from its corner.
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1

            lblHeader1.Left = 100
            lblHeader1.Top = 15
            lblHearder2.Left = 100
            lblHearder2.Top = 33

            Call Load_Data()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resources are applied to the form, each top-level control and one level of children inside
    ''' Panel, RadPanel or PictureBox containers. Controls nested deeper are not reached. The grid
    ''' header is then set from fixed strings for three languages; any other language keeps the
    ''' resource value.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        Language = lang
        Dim new_culture As New System.Globalization.CultureInfo(lang)
        Dim res As New System.ComponentModel.ComponentResourceManager(Me.GetType)
        res.ApplyResources(Me, "$this", new_culture)
        Dim ctlc As Windows.Forms.Control
        For Each ctlc In Controls
            If TypeOf ctlc Is Panel Or TypeOf ctlc Is Telerik.WinControls.UI.RadPanel Or TypeOf ctlc Is PictureBox Then
                Dim ct As Windows.Forms.Control
                For Each ct In ctlc.Controls
                    res.ApplyResources(ct, ct.Name, new_culture)
                Next
            End If
            res.ApplyResources(ctlc, ctlc.Name, new_culture)
        Next
        If App_Language = "zh-CHS" Then
            gvACCategory.Columns!colACCat.HeaderText = "账户分类"
        ElseIf App_Language = "fr-FR" Then
            gvACCategory.Columns!colACCat.HeaderText = "Catégories compte"
        ElseIf App_Language = "en-US" Then
            gvACCategory.Columns!colACCat.HeaderText = "A/C Categories"
        End If
    End Sub
    ''' <summary>
    ''' Each cached record adds a grid row and writes its name into the first cell. This relies on
    ''' AddNew making the new row current. Existing grid rows are not cleared first.
    ''' </summary>
    Sub Load_Data()
        Try
            dt.Clear()
            dt = oBL.SelectAll()

            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    gvACCategory.Rows.AddNew()
                    gvACCategory.CurrentRow.Cells(0).Value = dt.Rows(i)(1).ToString()
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub gvACCategory_CellBeginEdit(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellCancelEventArgs) Handles gvACCategory.CellBeginEdit
        Try
            ' Saved so CellValueChanged can find the original record by its name after the cell
            ' holds the new text.
            oldValue = gvACCategory.CurrentCell.Value
        Catch ex As Exception

        End Try
    End Sub
    
    Private Sub gvACCategory_CellDoubleClick(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvACCategory.CellDoubleClick
        gvACCategory.AllowEditRow = True
    End Sub

    Private Sub gvACCategory_CellValueChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvACCategory.CellValueChanged
        Try
            If Not oldValue = Nothing Then
                ' Single quotes are doubled for DataTable.Select filter syntax, so O'Neil is
                ' matched as 'O''Neil'.
                Dim drold() As DataRow = dt.Select("CatName='" & Replace(oldValue, "'", "''") & "' ")
                Dim drCATdup() As DataRow = dt.Select("CatName='" & Replace(CStr(gvACCategory.CurrentRow.Cells(0).Value), "'", "''") & "' ")
                ' A new name that matches any cached row is rejected. oldValue is cleared before
                ' the cell is reset, so the change event raised by that reset skips the update
                ' block.
                If drCATdup.Length > 0 Then
                    MessageBox.Show("Updated A/C categories name is already used.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    tmp = oldValue
                    oldValue = Nothing
                    Me.gvACCategory.CurrentRow.Cells(0).Value = tmp
                Else
                    ' The ID comes from column 0 of the row matched by the old name.
                    objACCategory.CatID = drold(0)(0).ToString
                    tmp = gvACCategory.CurrentCell.Value
                    ' A length of 250 or more is refused and the cell is reverted, so a
                    ' 249-character name is the longest saved.
                    If tmp.Length > 249 Then
                        MessageBox.Show("Category Name is too big to save in Database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        tmp = oldValue
                        oldValue = Nothing
                        Me.gvACCategory.CurrentRow.Cells(0).Value = tmp
                        Me.gvACCategory.AllowEditRow = False
                        Exit Sub
                    End If

                    objACCategory.CatName = gvACCategory.CurrentCell.Value
                    objACCategory.Description = ""

                    oBL.DBUpdate(objACCategory)
                    MessageBox.Show("A/C category is updated successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oldValue = Nothing
                End If
            End If
            ' Edit mode is switched off after every change, and dt is reloaded so later duplicate
            ' checks see the new name.
            Me.gvACCategory.AllowEditRow = False
            dt.Clear()
            dt = oBL.SelectAll()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The form is hosted in the main form's split panel, so it is closed by being removed from
        ' that panel.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps a rejected or failed row out of the grid, so the grid only gains rows
    ''' the database accepted.
    ''' </summary>
    Private Sub gvACCategory_UserAddingRow(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvACCategory.UserAddingRow
        Try
            Dim drtmp() As DataRow = dt.Select("CatName='" & Replace(CStr(gvACCategory.CurrentCell.Value), "'", "''") & "' ")
            If drtmp.Length > 0 Then
                MessageBox.Show("A/C category is already added. Pleas add another type.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                ' Clears the duplicate text so the new-row line is empty again.
                Me.gvACCategory.CurrentRow.Cells(0).Value = ""
                Exit Sub
            Else
                tmp = gvACCategory.CurrentCell.Value
                If tmp.Length > 249 Then
                    MessageBox.Show("Category Name is too big to save in Database.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                    Exit Sub
                End If
                objACCategory.CatName = gvACCategory.CurrentCell.Value
                objACCategory.Description = ""

                ' dt is reloaded only after a successful insert, so the added name counts as a
                ' duplicate from then on.
                oBL.DBInsert(objACCategory)
                MessageBox.Show("A/C category is saved successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)

                dt.Clear()
                dt = oBL.SelectAll()
            End If
        Catch ex As Exception
            e.Cancel = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid's current layout as XML to the path in layoutFile.
    ''' </summary>
    Private Sub btnSaveLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            gvACCategory.SaveLayout(layoutFile)
            MessageBox.Show("Grid Layout has been saved successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' dtExport is cleared of rows and columns first, so repeated exports don't accumulate data.
    ''' Column names come from the grid header texts, so the export follows the current language.
    ''' Only the first cell of each grid row is copied.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            dtExport.Rows.Clear()
            dtExport.Columns.Clear()
            If gvACCategory.Rows.Count > 0 Then
                For i As Integer = 0 To Me.gvACCategory.Columns.Count - 1
                    dtExport.Columns.Add(gvACCategory.Columns(i).HeaderText)
                Next
                For i As Integer = 0 To gvACCategory.Rows.Count - 1
                    dr = dtExport.NewRow

                    dr(0) = gvACCategory.Rows(i).Cells(0).Value

                    dtExport.Rows.Add(dr)
                Next

                With SaveFileDialog1
                    .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                    .FilterIndex = 1
                    .Title = "Import Excel File"
                End With
                If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    filename = SaveFileDialog1.FileName
                    If dtExport.Rows.Count = 0 Then
                        MessageBox.Show("There is no data to Export.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ' The Export helper writes dtExport to the chosen file path.
                    objExport.ExportToExcel(dtExport, filename)
                    MessageBox.Show("The file is exported successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("There is no data to export.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
End Namespace
