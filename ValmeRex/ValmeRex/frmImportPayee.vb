Namespace ValmeRex
''' <summary>
''' Import Payee tab of the main window: reads Sheet1 of an Excel file (DL.clsImport), lets the
''' user map its columns to the Customer_Payee columns (FrmMapColumns) and adds each row with a
''' name not yet used as a payee of the logged-in company. frmImportCust is the same screen for
''' customers.
''' </summary>
Public Class frmImportPayee
    Protected strType As String = "Payee"
    Dim oBL As New BL.clsCustomer_Payee
    Dim oImport As New Modal.clsImport
    Dim oCust_Payee As Modal.clsCustomer_Payee

    Private Sub frmImportPayee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblHeader1.Text = "IMPORT " & strType.ToUpper
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Using dlg As New OpenFileDialog
            dlg.Filter = "Excel Files (*.xls;*.xlsx)|*.xls;*.xlsx"
            If dlg.ShowDialog() = DialogResult.OK Then txtFile.Text = dlg.FileName
        End Using
    End Sub

    Private Function SelectByCompID() As DataTable
        If strType = "Customer" Then Return oBL.Cust_SelectByCompID(SubMain.CompID)
        Return oBL.Payee_SelectByCompID(SubMain.CompID)
    End Function

    Private Function SelectByNameComp(ByVal strName As String) As DataTable
        If strType = "Customer" Then Return oBL.Cust_SelectByNameComp(strName, SubMain.CompID)
        Return oBL.Payee_SelectByNameComp(strName, SubMain.CompID)
    End Function

    ' The sheet's value under a Customer_Payee column name, or "" where the sheet has no such column.
    Private Function Cell(ByVal row As DataRow, ByVal strColumn As String) As String
        If Not row.Table.Columns.Contains(strColumn) Then Return ""
        Return row(strColumn).ToString.Trim
    End Function

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try
            If txtFile.Text.Trim = "" Then
                MessageBox.Show("Please select the Excel file to import.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtFile.Focus()
                Exit Sub
            End If
            oImport.filename = txtFile.Text.Trim
            Dim dtExcel As DataTable = New DL.clsImport().LoadImportFile(oImport)
            If dtExcel Is Nothing OrElse dtExcel.Rows.Count = 0 Then
                MessageBox.Show("Can't Import File. Sheet1 of the file has no rows to read.", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The mapping dialog renames the mapped sheet columns to Customer_Payee columns in place.
            Dim frmMap As New FrmMapColumns
            frmMap.GetData(dtExcel, oBL.Payee_SelectAll, strType)
            frmMap.ShowDialog()
            If Not frmMap.FlagOK Then Exit Sub

            Dim intAdded As Integer = 0
            Dim intSkipped As Integer = 0
            For Each row As DataRow In dtExcel.Rows
                Dim strName As String = Cell(row, "Name")
                ' Rows without a name and names already on file (or earlier in the sheet) are skipped.
                If strName = "" OrElse SelectByNameComp(strName).Rows.Count > 0 Then
                    intSkipped += 1
                    Continue For
                End If
                oCust_Payee = New Modal.clsCustomer_Payee
                oCust_Payee.Name = strName
                oCust_Payee.Type = strType
                oCust_Payee.CompID = SubMain.CompID
                oCust_Payee.Address1 = Cell(row, "Address1")
                oCust_Payee.Address2 = Cell(row, "Address2")
                oCust_Payee.PhoneNumber = Cell(row, "PhoneNumber")
                oCust_Payee.FaxNumber = Cell(row, "FaxNumber")
                oCust_Payee.Email = Cell(row, "Email")
                oCust_Payee.Country = Cell(row, "Country")
                oCust_Payee.PostalCode = Cell(row, "PostalCode")
                oBL.DBInsert(oCust_Payee)
                intAdded += 1
            Next
            gvImport.DataSource = SelectByCompID()
            MessageBox.Show(intAdded & " " & strType.ToLower & "(s) imported, " & intSkipped & " row(s) skipped (no name, or the name already exists).", SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Can't Import File." & ex.Message, SubMain.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
