' Prepares the voucher editing control when it loads: it builds the voucher and voucher detail
' grids, restores any saved grid layouts, applies tax and language settings, and binds the account
' category and code lookup columns. The data tables, business-layer objects and grid column
' objects are fields shared with the setup routines called here. The grids are set up before their
' saved layouts are loaded, so the layouts apply to columns that already exist.
Imports ValmeRex.SubMain
Imports Telerik.WinControls.UI

Namespace ValmeRex
Partial Public Class frmVoucherEdit
    Inherits System.Windows.Forms.UserControl

    Dim oBLPayee As New BL.clsCustomer_Payee
    Dim oBLIssuedVoucher As New BL.clsIssuedChq_Voucher
    Dim oBLAccount As New BL.clsAccount
    Dim oBLVoucherSetup As New BL.clsVoucherSetup
    Dim oBLWithdwlType As New BL.clsWithdrawalType
    Dim oBLCompany As New BL.clsCompany
    Dim objIssuedVoucher As New Modal.clsIssuedChq_Vou
    Dim objVoucherDetail As New Modal.clsVoucherDetial
    Dim dtPayee As New DataTable
    Dim dtAccount As New DataTable
    Dim dtWithdwlType As New DataTable
    Dim dtIssuedVoucher As New DataTable
    Dim dtTempAcct As New DataTable
    Dim dtEditVoucher As New DataTable
    Dim dtVoucherSetup As New DataTable
    Dim dtVoucherDetail As New DataTable
    Dim dtPrintRange As New DataTable
    Dim dt As New DataTable
    Dim dtCompany As New DataTable
    ''' <summary>
    ''' Layout files sit in a GridLayout folder under the startup path and are read only when they
    ''' exist.
    ''' </summary>
    Private sVou As String = Application.StartupPath & "\GridLayout\EditVoucher.xml"
    Private sVouDetail As String = Application.StartupPath & "\GridLayout\EditVoucherDetail.xml"
    ''' <summary>
    ''' Column objects are fields so the setup routines and this load handler can configure them;
    ''' colACCat and colACCode get their data sources at the end of loading.
    ''' </summary>
    Dim colSelect As New GridViewCheckBoxColumn(" ")
    Dim colChkNO As New GridViewTextBoxColumn("Cheque Number")
    Dim colVoucherNo As New GridViewTextBoxColumn("Voucher No.")
    Dim colPayee As New GridViewComboBoxColumn("Payee")
    Dim colAccount As New GridViewComboBoxColumn("Account No.")
    Dim colWithdwlType As New GridViewComboBoxColumn("Withdwal Type")
    Dim colIssuedDate As New GridViewDateTimeColumn("Issued Date")
    Dim colAmount As New GridViewTextBoxColumn("Amount")
    Dim colStatus As New GridViewTextBoxColumn("Status")
    Dim colIssuedID As New GridViewTextBoxColumn("IssuedID")
    Dim colDescription As New GridViewTextBoxColumn("Description")
    Dim colACCat As New GridViewComboBoxColumn("A/C Cat")
    Dim colACCode As New GridViewComboBoxColumn("A/C Code")
    Dim colDetailAmount As New GridViewTextBoxColumn("Amount")
    Dim colTax1 As New GridViewCheckBoxColumn("Tax1")
    Dim colTax2 As New GridViewCheckBoxColumn("Tax2")
    Dim colTax3 As New GridViewCheckBoxColumn("Tax3")
    Dim colTaxRate1 As New GridViewTextBoxColumn("TaxRate1")
    Dim colTaxRate2 As New GridViewTextBoxColumn("TaxRate2")
    Dim colTaxRate3 As New GridViewTextBoxColumn("TaxRate3")
    Dim colAmountTax As New GridViewTextBoxColumn("Include Tax Amount")

    Dim summaryAmount As New GridViewSummaryItem()
    Dim summaryTaxAmount As New GridViewSummaryItem()
    Dim oBLACCat As New BL.clsACCategory
    Dim oBLACCode As New BL.clsACCode
    Dim dtACCat As New DataTable
    Dim dtACCode As New DataTable
    Dim dtACCodeTmp As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Functions & Subrountine"
    ''' <summary>
    ''' Clearing both the columns and the rows means repeated calls always leave an empty table with
    ''' just AccountNumber and AccountID, both typed as String by default.
    ''' </summary>
    Private Sub create_TempAcct()
        dtTempAcct.Columns.Clear()
        dtTempAcct.Clear()
        dtTempAcct.Columns.Add("AccountNumber")
        dtTempAcct.Columns.Add("AccountID")
    End Sub
#End Region
    Dim objExport As New Export
    Public Sub frmVoucherEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            colVoucherNo.ReadOnly = True
            setup_PrintRange()
            create_TempAcct()
            Setup_VoucherGrid()
            add_Combo()
            Setup_VoucherDetailGrid()
            ' A missing layout file leaves the grid with the layout just built by its setup
            ' routine.
            If System.IO.File.Exists(sVou) Then gvVoucher.LoadLayout(sVou)
            If System.IO.File.Exists(sVouDetail) Then gvVoucherDetail.LoadLayout(sVouDetail)
            Setup_SalesTax()
            ChangeLanguage(App_Language)

            ' Re-parenting the labels makes their Left and Top relative to PictureBox1, placing
            ' them at (100,15) and (100,33) over the picture.
            lblHeader1.Parent = PictureBox1
            lblHearder2.Parent = PictureBox1
            lblHeader1.Left = 100
            lblHeader1.Top = 15
            lblHearder2.Left = 100
            lblHearder2.Top = 33

            dtpFrom.Value = Today.Date
            dtpTo.Value = Today.Date

            gvVoucher.Cursor = Cursors.Default

            dtACCat.Clear()
            ' The table returned by SelectAll replaces the cleared one, so the earlier Clear only
            ' affects the discarded table.
            dtACCat = oBLACCat.SelectAll()
            ' The combo column displays CatName but stores CatID in the cell.
            colACCat.DataSource = dtACCat
            colACCat.DisplayMember = "CatName"
            colACCat.ValueMember = "CatID"

            dtACCode.Clear()
            dtACCode = oBLACCode.SelectAll()
            colACCode.DataSource = dtACCode
            colACCode.DisplayMember = "AcctCode"
            colACCode.ValueMember = "CodeID"
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

End Class
End Namespace
