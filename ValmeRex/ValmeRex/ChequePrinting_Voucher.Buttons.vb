' These are the button and grid handlers of a cheque and payment-voucher screen. Print and save
' actions first validate with check_null, enforce the trial-version amount cap, and persist the
' cheque through save_cheque. The print paths then set up PrintDocument1 from the shared page
' fields and send it to a chosen or configured printer. They open PrintPaymentVoucher for the
' issued record and either reset the form for another cheque or remove the form's page. Voucher
' line items come back from FrmVoucherItem into gvVoucher, and the CellFormatting handler
' normalises the fourth column to a fixed number of decimals.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Namespace ValmeRex
Partial Public Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Page width used for printing, in the paper size's hundredths of an inch; it is filled from
    ''' PaperSize before each Print call, with width and height swapped for landscape.
    ''' </summary>
    Dim pwidth As Integer
    ''' <summary>
    ''' Page height, set together with pwidth from the same PaperSize.
    ''' </summary>
    Dim pheight As Integer
    ''' <summary>
    ''' Only "L" selects landscape in the print handlers; any other value, including Nothing, prints
    ''' portrait.
    ''' </summary>
    Dim PageOrientation As String
    ''' <summary>
    ''' Disposed when the screen is closed; if it was never assigned, the exception is swallowed
    ''' there.
    ''' </summary>
    Dim setupimg As Image

    Private Sub btnPrintNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Print Keep old Cheque values
        Try
            ' Nothing is saved or printed unless check_null returns True.
            If check_null() = True Then
                'trial version cheque print limit
                If producttype = "Trial" Then
                    ' In the trial edition, any amount above 999 stops here before anything is
                    ' saved, so 999 passes and 999.01 is refused.
                    If Amount > 999 Then
                        MessageBox.Show("Trial Version can print upto 999.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If

                ' The cheque is stored as PRINTED before any printing starts, so cancelling the
                ' printer dialog below still leaves a saved record.
                If save_cheque("PRINTED") = True Then
                    set_Printer()
                    ' Clearing the background image and forcing a repaint means the layout panel
                    ' is redrawn without it before CaptureScreen is called.
                    pLayout.BackgroundImage = Nothing
                    pLayout.Refresh()
                    pLayout.Invalidate()
                    CaptureScreen()

                    ' Zero margins let the page start at the paper edge.
                    PrintDocument1.DefaultPageSettings.Margins = New Drawing.Printing.Margins(0, 0, 0, 0)
                    If PageOrientation = "L" Then
                        PrintDocument1.DefaultPageSettings.Landscape = True
                        ' For landscape the dimensions are swapped; a portrait PaperSize of 850 x
                        ' 1100 gives pwidth 1100 and pheight 850.
                        pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
                        pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width
                    Else
                        PrintDocument1.DefaultPageSettings.Landscape = False
                        pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
                        pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height
                    End If
                    ' "Prompt for Printer" is a sentinel setting that asks the user each time;
                    ' cancelling the dialog skips printing but keeps the save.
                    If PrinterName = "Prompt for Printer" Then
                        If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                            PrintDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                            PrintDocument1.Print()
                        End If
                    Else
                        PrintDocument1.PrinterSettings.PrinterName = PrinterName
                        PrintDocument1.Print()
                    End If

                    Dim dtAll As New DataTable
                    dtAll = oBLIssuedCheque.SelectAll()
                    ' Picks the row with the largest IssuedID, taken as the cheque just saved; an
                    ' empty table makes result(0) throw, which the Catch below reports.
                    Dim result As DataRow() = dtAll.Select("IssuedID=Max(IssuedID)")

                    'Cheque Preview Form
                    PrintPaymentVoucher.RptIssuedID = result(0)(0).ToString()
                    PrintPaymentVoucher.Show()
                    'SET NEW CHEQUE

                    clear_data()
                    ' Resets the form for the next cheque: the account data is reloaded, the next
                    ' cheque number is fetched, the layout is redrawn and the buttons are
                    ' disabled.
                    get_accountinfo()
                    get_ChqNumber()
                    setup_cheque()
                    btn_Disable()
                End If
            End If
        Catch ex As Exception
            ' Any failure in saving, printing or preview is shown to the user rather than
            ' swallowed.
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' If setupimg is Nothing the Dispose call throws; the empty Catch ignores it, so the
        ' control is still removed below.
        Try
            pLayout.BackgroundImage = Nothing
            setupimg.Dispose()
        Catch ex As Exception

        End Try
        ' Removing the control from SplitPanel2 is what closes the screen, and it runs outside the
        ' Try so it happens even if disposal failed.
        FrmMainForm.SplitPanel2.Controls.Remove(Me)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Saves with status SAVE and without printing, so no trial-amount or check_null test
            ' is made here.
            If save_cheque("SAVE") = True Then
                ' Yes resets the form for another cheque and refreshes the last voucher number; No
                ' removes the "Cheque Printing Voucher" page from the main form.
                If MessageBox.Show("Issued Cheque has been saved successfully. You want to issue another cheque?", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    clear_data()
                    get_accountinfo()
                    get_ChqNumber()
                    setup_cheque()
                    LastVoucherNo()
                    btn_Disable()
                Else
                    For Each item In FrmMainForm.radMainForm.Pages
                        If item.Text = "Cheque Printing Voucher" Then
                            FrmMainForm.radMainForm.Pages.Remove(item)
                        End If
                    Next
                End If

                ' The cheque-book list is reloaded for AccountID whichever answer was given, so a
                ' book used up by this save can drop out of the list.
                dtChqBook.Clear()
                dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
                ddlChequeBook.DataSource = dtChqBook
                ddlChequeBook.DisplayMember = "BookName"
                ddlChequeBook.ValueMember = "CheqBookID"
                ' The side panel is rebuilt only when the account has exactly one cheque book,
                ' because ddlChequeBook.SelectedValue then identifies that book.
                If dtChqBook.Rows.Count = 1 Then
                    Dim objBICheque As New BICheque
                    objBICheque.get_accountinfo(AccountID, ddlChequeBook.SelectedValue)
                    ' Loops backward so that removing a control does not shift the indexes still
                    ' to be visited.
                    For idx As Integer = FrmMainForm.SplitPanel3.Controls.Count - 1 To 0 Step -1
                        Dim obj As Control = FrmMainForm.SplitPanel3.Controls(idx)
                        If obj.Name = "BICheque" Then
                            FrmMainForm.SplitPanel3.Controls.Remove(obj)
                            obj.Dispose()
                        End If
                    Next
                    ' btnStatistic is added again docked to the top, and the new panel fills the
                    ' space that remains.
                    FrmMainForm.btnStatistic.Dock = DockStyle.Top
                    FrmMainForm.SplitPanel3.Controls.Add(FrmMainForm.btnStatistic)
                    objBICheque.Dock = DockStyle.Fill
                    FrmMainForm.SplitPanel3.Controls.Add(objBICheque)
                    FrmMainForm.change_SplitPanel3()

                    ' SendToBack moves the new panel to the back of the z-order, which WinForms
                    ' uses for docking order.
                    objBICheque.SendToBack()
                End If

                add_payee()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSavePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePrint.Click
        Try
            Dim objBICheque As BICheque
            Dim strMsg As String
            If check_null() = True Then
                'trial version cheque print limt
                If producttype = "Trial" Then
                    If Amount > 999 Then
                        MessageBox.Show("30 days Trial Expire. Maximum Amount that can be print limited to 999.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
                ' Same flow as saving, but the status is PRINTED, and check_null and the trial
                ' limit are applied first.
                If save_cheque("PRINTED") = True Then
                    set_Printer()
                    pLayout.Refresh()
                    pLayout.Invalidate()
                    CaptureScreen()
                    If PageOrientation = "L" Then
                        PrintDocument1.DefaultPageSettings.Landscape = True
                        pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
                        pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width
                    Else
                        PrintDocument1.DefaultPageSettings.Landscape = False
                        pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
                        pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height
                    End If
                    ' The cheque is sent to the printer only while prepayment_menuitem is checked;
                    ' otherwise only the voucher preview follows and the prompt talks of a
                    ' voucher.
                    If FrmMainForm.prepayment_menuitem.Checked Then
                        If PrinterName = "Prompt for Printer" Then
                            If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                                PrintDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                                PrintDocument1.Print()
                            End If
                        Else
                            PrintDocument1.PrinterSettings.PrinterName = PrinterName
                            PrintDocument1.Print()
                        End If
                        strMsg = "Issued Cheque has been printed successfully. You want to issue another cheque?"
                    Else
                        strMsg = "Issued Voucher has been printed successfully. You want to issue another Voucher?"
                    End If

                    'Cheque Preview Form

                    PrintPaymentVoucher.RptIssuedID = _issuedID
                    ' The preview is keyed by _issuedID here, not by the largest IssuedID in the
                    ' table.
                    PrintPaymentVoucher.Show()
                    ' Yes resets the form as after a plain save; No removes the screen's page from
                    ' the main form.
                    If MessageBox.Show(strMsg, appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        clear_data()
                        get_accountinfo()
                        get_ChqNumber()
                        setup_cheque()
                        LastVoucherNo()
                        btn_Disable()
                    Else
                        For Each item In FrmMainForm.radMainForm.Pages
                            If item.Text = "Cheque Printing Voucher" Then
                                FrmMainForm.radMainForm.Pages.Remove(item)
                            End If
                        Next
                    End If


                    ' Refreshes the cheque-book list and the side panel the same way btnSave_Click
                    ' does.
                    dtChqBook.Clear()
                    dtChqBook = oBLChqBook.SelectByAccountID(AccountID)
                    ddlChequeBook.DataSource = dtChqBook
                    ddlChequeBook.DisplayMember = "BookName"
                    ddlChequeBook.ValueMember = "CheqBookID"
                    If dtChqBook.Rows.Count = 1 Then
                        Dim objBIChq As New BICheque
                        objBIChq.get_accountinfo(AccountID, ddlChequeBook.SelectedValue)

                        For idx As Integer = FrmMainForm.SplitPanel3.Controls.Count - 1 To 0 Step -1
                            Dim obj As Control = FrmMainForm.SplitPanel3.Controls(idx)
                            If obj.Name = "BICheque" Then
                                FrmMainForm.SplitPanel3.Controls.Remove(obj)
                                obj.Dispose()
                            End If
                        Next
                        FrmMainForm.btnStatistic.Dock = DockStyle.Top
                        FrmMainForm.SplitPanel3.Controls.Add(FrmMainForm.btnStatistic)
                        objBIChq.Dock = DockStyle.Fill
                        FrmMainForm.SplitPanel3.Controls.Add(objBIChq)
                        FrmMainForm.change_SplitPanel3()

                        objBIChq.SendToBack()
                    End If
                    add_payee()
                End If
            End If
            objBICheque = New BICheque
        Catch ex As Exception
            ' Errors here are reported to the user, unlike in btnSave_Click.
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnVoucherItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim objItem As DataTable
            Try
                objItem = New DataTable
                ' Tells FrmVoucherItem which screen opened it before showing it as a modal dialog.
                FrmVoucherItem.getParentForm("PrintVoucher")
                If FrmVoucherItem.ShowDialog = Windows.Forms.DialogResult.OK Then
                    objItem = FrmVoucherItem.dtItem
                    ' AddNew makes the new row current, so each CurrentRow assignment fills the
                    ' row just added, copying columns 0 to 3 by position.
                    For i = 0 To objItem.Rows.Count - 1
                        gvVoucher.Rows.AddNew()
                        gvVoucher.CurrentRow.Cells(0).Value = objItem.Rows(i)(0)
                        Try
                            ' A failure on column 1 or 2 is ignored for that cell only, so the row
                            ' is still added and the amount is still set.
                            gvVoucher.CurrentRow.Cells(1).Value = objItem.Rows(i)(1)
                        Catch ex As Exception
                        End Try
                        Try
                            gvVoucher.CurrentRow.Cells(2).Value = objItem.Rows(i)(2)
                        Catch ex As Exception
                        End Try

                        ' A blank amount is stored as 0; DBNull also yields "" from ToString, so a
                        ' null amount becomes 0 too.
                        If objItem.Rows(i)(3).ToString = "" Then
                            gvVoucher.CurrentRow.Cells(3).Value = 0
                        Else
                            gvVoucher.CurrentRow.Cells(3).Value = objItem.Rows(i)(3)
                        End If

                    Next

                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnVItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVItem.Click
        Try
            Dim objItem As DataTable
            objItem = New DataTable
            FrmVoucherItem.getParentForm("PrintVoucher")
            ' Items are appended only when the dialog returns OK, after any rows already in the
            ' grid.
            If FrmVoucherItem.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                objItem = FrmVoucherItem.dtItem
                For i = 0 To objItem.Rows.Count - 1
                    gvVoucher.Rows.AddNew()
                    gvVoucher.CurrentRow.Cells(0).Value = objItem.Rows(i)(0)
                    Try
                        gvVoucher.CurrentRow.Cells(1).Value = objItem.Rows(i)(1)
                    Catch ex As Exception
                    End Try
                    Try
                        gvVoucher.CurrentRow.Cells(2).Value = objItem.Rows(i)(2)
                    Catch ex As Exception
                    End Try

                    ' Blank or null amounts become 0, as in btnVoucherItem_Click.
                    If objItem.Rows(i)(3).ToString = "" Then
                        gvVoucher.CurrentRow.Cells(3).Value = 0
                    Else
                        gvVoucher.CurrentRow.Cells(3).Value = objItem.Rows(i)(3)
                    End If
                Next

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub gvVoucher_CellFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles gvVoucher.CellFormatting
        Try
            ' This runs for every cell being formatted and rewrites the fourth cell of the row
            ' that the cell in e belongs to.
            Dim row As GridViewRowInfo = e.CellElement.RowInfo
            ' The fourth cell is formatted only when a row exists and the cell holds a value.
            If row IsNot Nothing AndAlso Not row.Cells(3).Value Is Nothing Then
                ' A non-numeric amount such as "abc" is blanked.
                If Not IsNumeric(row.Cells(3).Value) Then
                    row.Cells(3).Value = ""
                Else
                    Dim reg As New Regex("$[^\w\.\,!""%^&*\(\)-_+=::@']")
                    Dim newstr As String = reg.Replace(row.Cells(3).Value.ToString(), " ")
                    ' If a "$" is left after the replacement, the amount is blanked instead of
                    ' converted.
                    If newstr.Contains("$") Then
                        row.Cells(3).Value = ""
                    Else
                        ' Noofdigit = 3 formats "12.5" as "12.500"; any other value gives "12.50".
                        ' The "0" before the point keeps 0.5 as "0.50".
                        If Noofdigit = 3 Then
                            row.Cells(3).Value = Convert.ToDecimal(newstr).ToString("##0.000")
                        Else
                            row.Cells(3).Value = Convert.ToDecimal(newstr).ToString("##0.00")
                        End If
                    End If
                End If
            End If

            ' Only cells of the column named "Amount" are right-aligned; the cast assumes the cell
            ' element is a LightVisualElement, and a failed cast is swallowed.
            If e.CellElement.ColumnInfo.Name = "Amount" Then
                DirectCast(e.CellElement, LightVisualElement).TextAlignment = ContentAlignment.MiddleRight
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
End Namespace
