' Keeps each voucher grid row's total in step with its amount and up to three tax check boxes. Tax
' rates come from the first row of dtVoucherSetup, and Noofdigit sets how many decimals are shown.
' The cell-change handler does the arithmetic: an amount edit rebuilds the total from scratch,
' while toggling one tax box adjusts the existing total by that tax alone. Totals and tax amounts
' are written back as formatted strings and read again with CDbl on the next change, so cell 7
' carries the running value between events. A separate Enter handler forwards to
' ChequePrinting_Load.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Configuration.ConfigurationManager

Imports System.Management
Imports Telerik.WinControls
Imports Telerik.WinControls.Enumerations
Imports System.Data
Imports Microsoft.Reporting.WinForms
Imports Microsoft.Office.Interop
Imports BL.ChequePrinting

Namespace ValmeRex
Partial Public Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each member is a distinct power of two, so values can be combined with Or into one flag set.
    ''' For example, PRF_CLIENT Or PRF_CHILDREN gives 20, and And with a member tests whether that
    ''' flag is set.
    ''' </summary>
    Private Enum EDrawingOptions As Integer
        PRF_CHECKVISIBLE = 1
        PRF_NONCLIENT = 2
        PRF_CLIENT = 4
        PRF_ERASEBKGND = 8
        PRF_CHILDREN = 16
        PRF_OWNED = 32
    End Enum

    ''' <summary>
    ''' Recomputes the current row when its amount (cell 3) or a tax box changes. Cells 4, 5 and 6
    ''' are the Tax1 to Tax3 boxes, cells 8, 9 and 10 hold their tax amounts, and cell 7 is the
    ''' total. Any exception ends the handler with a message, and cells already written keep their new
    ''' values.
    ''' </summary>
    Private Sub gvVoucher_CellValueChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvVoucher.CellValueChanged
        ' Reading dtVoucherSetup.Rows(0) throws when the setup table has no rows, and CDbl throws
        ' on an amount cell that does not convert; both cases land in the Catch below.
        Try
            Dim TaxAmt As Double = 0.0
            Dim Totalamt As Double
            ' Both branches do the same arithmetic. Noofdigit = 3 formats with three decimals
            ' ("##0.000") and any other value uses two ("##0.00"); the leading # groups only add
            ' thousands separators.
            If Noofdigit = 3 Then
                ' For an amount edit, cell 7 is first reset to the raw amount so earlier taxes are
                ' not counted twice, then each checked box adds its tax in the order Tax1, Tax2,
                ' Tax3. With amount 1000 and Rate1 5 and Rate2 2 both checked, Tax1 gives 50, so
                ' cell 7 becomes "1,050.000" and cell 8 "50.000". Tax2 then gives 20, and 1050
                ' plus 20 makes cell 7 "1,070.000" with cell 9 "20.000". Unchecked boxes leave
                ' their tax cells as they were.
                If e.ColumnIndex = 3 Then
                    gvVoucher.CurrentRow.Cells(7).Value = e.Value
                    If gvVoucher.CurrentRow.Cells(4).Value = True Then
                        ' Rates are percentages of the amount in cell 3, so each tax is amount /
                        ' 100 * rate; the rate is converted through its text with CDbl.
                        TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate1").ToString())
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.000"))
                        gvVoucher.CurrentRow.Cells(8).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.000")

                    End If
                    If gvVoucher.CurrentRow.Cells(5).Value = True Then
                        TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate2").ToString())
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.000"))
                        gvVoucher.CurrentRow.Cells(9).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.000")
                    End If
                    If gvVoucher.CurrentRow.Cells(6).Value = True Then
                        TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate3").ToString())
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.000"))
                        gvVoucher.CurrentRow.Cells(10).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.000")
                    End If
                End If
                ' Toggling one tax box changes the total by that tax only: checking adds it and
                ' fills its tax cell, and unchecking subtracts it and puts 0 in the tax cell. The
                ' tax is recomputed from the current amount and rate rather than read from cell 8.
                ' So with amount 1000 and Rate1 5, unchecking Tax1 turns a total of 1,070.000 into
                ' 1,020.000.
                If e.Column.Name = "Tax1" Then
                    TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate1").ToString())
                    If e.Value = True Then
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.000"))
                        gvVoucher.CurrentRow.Cells(8).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.000")
                    Else
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) - TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.000"))
                        ' The cleared tax cell gets the number 0 rather than a formatted string
                        ' such as "0.000", so cells 8 to 10 can hold either a number or text.
                        gvVoucher.CurrentRow.Cells(8).Value = 0
                    End If

                End If
                ' Tax2 follows the same steps as Tax1, using Rate2 and cell 9; Tax3 below uses
                ' Rate3 and cell 10.
                If e.Column.Name = "Tax2" Then
                    TaxAmt = 0.0
                    TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate2").ToString())
                    If e.Value = True Then
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.000"))
                        gvVoucher.CurrentRow.Cells(9).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.000")
                    Else
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) - TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.000"))
                        gvVoucher.CurrentRow.Cells(9).Value = 0
                    End If
                End If
                If e.Column.Name = "Tax3" Then
                    TaxAmt = 0.0
                    TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate3").ToString())
                    If e.Value = True Then
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.000"))
                        gvVoucher.CurrentRow.Cells(10).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.000")
                    Else
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) - TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.000"))
                        gvVoucher.CurrentRow.Cells(10).Value = 0
                    End If
                End If
            Else
                ' This two-decimal branch is taken for any Noofdigit other than 3 and mirrors the
                ' three-decimal branch step for step. The same 1000 amount example yields
                ' "1,050.00" and then "1,070.00" here.
                If e.ColumnIndex = 3 Then
                    gvVoucher.CurrentRow.Cells(7).Value = e.Value
                    If gvVoucher.CurrentRow.Cells(4).Value = True Then
                        TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate1").ToString())
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.00"))
                        gvVoucher.CurrentRow.Cells(8).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.00")

                    End If
                    If gvVoucher.CurrentRow.Cells(5).Value = True Then
                        TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate2").ToString())
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.00"))
                        gvVoucher.CurrentRow.Cells(9).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.00")
                    End If
                    If gvVoucher.CurrentRow.Cells(6).Value = True Then
                        TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate3").ToString())
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.00"))
                        gvVoucher.CurrentRow.Cells(10).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.00")
                    End If
                End If
                If e.Column.Name = "Tax1" Then
                    TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate1").ToString())
                    If e.Value = True Then
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.00"))
                        gvVoucher.CurrentRow.Cells(8).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.00")
                    Else
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) - TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.00"))
                        gvVoucher.CurrentRow.Cells(8).Value = 0
                    End If
                End If
                If e.Column.Name = "Tax2" Then
                    TaxAmt = 0.0
                    TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate2").ToString())
                    If e.Value = True Then
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.00"))
                        gvVoucher.CurrentRow.Cells(9).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.00")
                    Else
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) - TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.00"))
                        gvVoucher.CurrentRow.Cells(9).Value = 0
                    End If
                End If
                If e.Column.Name = "Tax3" Then
                    TaxAmt = 0.0
                    TaxAmt = (CDbl(gvVoucher.CurrentRow.Cells(3).Value) / 100) * CDbl(dtVoucherSetup.Rows(0).Item("Rate3").ToString())
                    If e.Value = True Then
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) + TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.00"))
                        gvVoucher.CurrentRow.Cells(10).Value = TaxAmt.ToString("###,###,###,###,###,###,##0.00")

                    Else
                        Totalamt = CDbl(gvVoucher.CurrentRow.Cells(7).Value) - TaxAmt
                        gvVoucher.CurrentRow.Cells(7).Value = (Totalamt.ToString("###,###,###,###,###,###,##0.00"))
                        gvVoucher.CurrentRow.Cells(10).Value = 0
                    End If
                End If
            End If

        Catch ex As Exception
            ' Errors are shown as a warning titled "Voucher" and are not rethrown, so the grid
            ' keeps the edited value.
            MessageBox.Show(ex.Message, "Voucher", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try


    End Sub

    ''' <summary>
    ''' Passes the Enter event's sender and arguments unchanged to ChequePrinting_Load, so entering
    ''' the control repeats the same loading steps.
    ''' </summary>
    Private Sub ChequePrinting_Voucher_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ChequePrinting_Load(sender, e)
    End Sub


    Private Sub pVou_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pVou.Paint

    End Sub

    Private Sub chk_printcheque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_printcheque.CheckedChanged

    End Sub

End Class
End Namespace
