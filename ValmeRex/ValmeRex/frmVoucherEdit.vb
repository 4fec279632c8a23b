' Designer-managed part of a voucher editing user control. It declares the filter inputs: a
' from/to date range, a payee drop-down and a from/to cheque-number range. It declares a voucher
' grid with a second grid for voucher details, plus text boxes for total and tax amounts. Buttons
' cover searching, editing, cancelling, printing a range and saving the grid layout. Form-level
' fields hold state such as amount and tax totals between event handlers.
Imports BL
Imports DL
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI.Localization
Imports System.Drawing.Printing
Imports Telerik.WinControls
Imports Microsoft.Office.Interop
Imports System.Web.Services
Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVoucherEdit
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and only if the designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base control is still torn down even when releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents p1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtpTo As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents dtpFrom As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlPayee As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents p3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents gvVoucher As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnEditVoucher As Telerik.WinControls.UI.RadButton
    Friend WithEvents p2 As System.Windows.Forms.Panel
    Friend WithEvents btnPrintRange As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancelVoucher As Telerik.WinControls.UI.RadButton
    Friend WithEvents gvVoucherDetail As Telerik.WinControls.UI.RadGridView
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtTaxAmount As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
    Friend WithEvents txtTotalAmount As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnSaveLayout As Telerik.WinControls.UI.RadButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCFromChq As ValmeRex.NumericControl
    Friend WithEvents UCToChq As ValmeRex.NumericControl
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadThemeManager1 As Telerik.WinControls.RadThemeManager

    ''' <summary>
    ''' Dim at class level makes these fields Private to the control, and their values persist
    ''' between handler calls. They start as Nothing, zero or an empty reference until assigned.
    ''' </summary>
    Dim dr As DataRow
    Dim count As Integer
    Dim strSQL As String
    Dim oldV As String
    Dim vno As Integer
    Dim vcount As Integer
    ''' <summary>
    ''' A Telerik summary row item is a collection of summary items that can be attached to a grid's
    ''' top or bottom summary rows.
    ''' </summary>
    Dim summaryRowItem As GridViewSummaryRowItem
    ''' <summary>
    ''' Amount and tax values are held as Double, so sums of currency values are subject to binary
    ''' floating-point rounding.
    ''' </summary>
    Dim TotalAmount As Double
    Dim TotalTaxAmout As Double
    Dim TotalTax As Double
    Dim DetailTax1 As Double
    Dim DetailTax2 As Double
    Dim DetailTax3 As Double
    Dim filename As String
End Class
End Namespace
