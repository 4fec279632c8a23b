Imports System.Drawing.Printing
Namespace ValmeRex
''' <summary>
''' Setup Printer tab: the printer cheques and the printer vouchers go to (DefaultPrinter row,
''' read by every print path). "Prompt for Printer" makes those paths ask each time.
''' </summary>
Public Class frmDefaultPrinter
    Dim oBLPrinter As New BL.clsDefaultPrinter
    ''' <summary>
    ''' This label is stored in the DefaultPrinter row like a real printer name, which is how the
    ''' print paths know to ask.
    ''' </summary>
    Const PromptPrinter As String = "Prompt for Printer"

    Private Sub frmDefaultPrinter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' DropDownList limits the choice to listed entries, so no free-typed printer name can
            ' be saved.
            ddlChqPrinter.DropDownStyle = ComboBoxStyle.DropDownList
            ddlVouPrinter.DropDownStyle = ComboBoxStyle.DropDownList
            ddlChqPrinter.Items.Clear()
            ddlVouPrinter.Items.Clear()
            ' The prompt entry is added first so that index 0, the default when nothing is stored,
            ' means "ask each time".
            ddlChqPrinter.Items.Add(PromptPrinter)
            ddlVouPrinter.Items.Add(PromptPrinter)
            For Each strPrinter As String In PrinterSettings.InstalledPrinters
                ddlChqPrinter.Items.Add(strPrinter)
                ddlVouPrinter.Items.Add(strPrinter)
            Next
            ddlChqPrinter.SelectedIndex = 0
            ddlVouPrinter.SelectedIndex = 0
            ' Only the first DefaultPrinter row is used.
            Dim dt As DataTable = oBLPrinter.SelectAll()
            If dt.Rows.Count > 0 Then
                select_Printer(ddlChqPrinter, dt.Rows(0)("ChqPrinter").ToString)
                select_Printer(ddlVouPrinter, dt.Rows(0)("VouPrinter").ToString)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selects the stored printer; one no longer installed is kept in the list so it is not lost.
    ''' </summary>
    Private Sub select_Printer(ByVal ddl As Telerik.WinControls.UI.RadDropDownList, ByVal strPrinter As String)
        ' An empty stored value leaves the prompt entry selected.
        If strPrinter = "" Then Exit Sub
        ' For example, a stored "Office Laser" that is no longer installed is appended to the end
        ' of the list and then selected.
        If ddl.FindStringExact(strPrinter) < 0 Then ddl.Items.Add(strPrinter)
        ddl.SelectedIndex = ddl.FindStringExact(strPrinter)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' This guards against a drop-down with no selection; the prompt entry itself counts as
            ' a valid choice.
            If ddlChqPrinter.Text = "" Or ddlVouPrinter.Text = "" Then
                MessageBox.Show("Please select Printer.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The displayed names are saved as they are, so choosing the prompt stores the literal
            ' "Prompt for Printer" text.
            oBLPrinter.DBUpdate(ddlChqPrinter.Text, ddlVouPrinter.Text)
            MessageBox.Show("Printer setting has been saved successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing removes this form from the main window's right-hand panel.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub
End Class
End Namespace
