' Holds the controls of a cheque-printing voucher form and, on load, prepares it in a fixed order:
' language, today's date, payee and cheque book lists, account data, the alignment rows for
' BankCode, the voucher grid and a temporary store. It then makes sure a cheque withdrawal type
' exists, keeps its ID in WithdwlTypeID, lays out the cheque and records the layout width. If no
' alignment has been saved, it offers the alignment dialog and reloads the rows and the layout
' afterwards. An exception in any step stops the rest of the load and is shown in an error box.
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI
Imports System.Runtime.InteropServices
Imports BL
Imports System.Drawing.Drawing2D
Namespace GUI
Partial Public Class ChequePrinting_Voucher
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSavePrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents pVoucher As Telerik.WinControls.UI.RadPanel
    Friend WithEvents gvVoucher As Telerik.WinControls.UI.RadGridView
    Friend WithEvents pVou As Telerik.WinControls.UI.RadPanel
    Friend WithEvents UCVoucherNo As NumericControl
    Friend WithEvents dtpDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCChequeNo As NumericControl
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents rdoDatabase As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoNew As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents ddlPayee As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPayee As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents pPrintingPreference As Telerik.WinControls.UI.RadGroupBox
    ''' <summary>
    ''' Its width, read after setup_cheque has run, is stored in ChequeWidth.
    ''' </summary>
    Friend WithEvents pLayout As System.Windows.Forms.Panel
    Friend WithEvents lblLine As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAuthorizedPerson As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblACPay As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblAmountWord2 As System.Windows.Forms.Label
    Friend WithEvents lblAmountWord1 As System.Windows.Forms.Label
    Friend WithEvents lblY1 As System.Windows.Forms.Label
    Friend WithEvents lblY2 As System.Windows.Forms.Label
    Friend WithEvents lblD2 As System.Windows.Forms.Label
    Friend WithEvents lblM1 As System.Windows.Forms.Label
    Friend WithEvents lblM2 As System.Windows.Forms.Label
    Friend WithEvents lblD1 As System.Windows.Forms.Label
    Friend WithEvents lblRecipient As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoBearer As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoCross As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents chkAuthPerson As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkCompany As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnPrintNew As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSaveNew As Telerik.WinControls.UI.RadButton
    Friend WithEvents ddlChequeBook As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lblShowItem As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkLine As Telerik.WinControls.UI.RadCheckBox

#Region "Control Panel Resize"
    Private Sub ChequePrinting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
       
        Try
            ' The string is converted to a date using the current culture, and the result is the
            ' marker that UpdateDate is compared with further down.
            Dim DefaultDate As Date = "01/01/2011"
            ChangeLanguage(App_Language)
            dtpDate.Value = Today.Date
            add_payee()

            'check n fill chequebook name
            Add_ChqBook()
            get_accountinfo()

            'For Cheque Alignment
            dtAlignmentDetail.Clear()
            ' The alignment rows are fetched before setup_cheque runs, and they are fetched again
            ' after the alignment dialog closes.
            dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(BankCode)

            setup_voucher()
            oVouDetail.FormatTable()

            create_Temp()

            'check whether withdrwal type is already in the withdwltype table.
            dtWithdwlType.Clear()
            dtWithdwlType = oBLWithdwlType.SelectAll
            ' The filter uses upper-case CHEQUE while the insert writes "Cheque", so a match
            ' depends on the DataTable comparing text without regard to case, which is its
            ' default.
            rowWithdwl = dtWithdwlType.Select("WithdrawalName='CHEQUE'")
            If rowWithdwl.Length = 0 Then
                oWithdwlType.WithdrawTypeName = "Cheque"
                oBLWithdwlType.DBInsert(oWithdwlType)
            End If

            ' The table is read again so that a row inserted just above is included before its ID
            ' is taken.
            dtWithdwlType.Clear()
            dtWithdwlType = oBLWithdwlType.SelectAll
            rowWithdwl = dtWithdwlType.Select("WithdrawalName='CHEQUE'")
            ' The ID is the first column of the first matching row; if no row matches, the index
            ' throws and the catch below reports it.
            WithdwlTypeID = CInt(rowWithdwl(0)(0))
            setup_cheque()
            ChequeWidth = pLayout.Width
            ' When UpdateDate still equals the marker date, no alignment is taken to exist for
            ' this bank; answering No keeps the current layout.
            If DefaultDate = UpdateDate Then
                If MessageBox.Show("Cheque Alignment has not been created for this Cheque. You want to create alignment for this Cheque?", "ValmeRex", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    ChequeForm.From_Cheque_Printing(BankCode)
                    ' The dialog is modal, so the reload below waits until the alignment form is
                    ' closed.
                    ChequeForm.ShowDialog()
                    dtAlignmentDetail.Clear()
                    dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(BankCode)
                    setup_cheque()
                End If

            End If
            add_tooltip()

        Catch ex As Exception
            ' Only the exception message is shown, and the load steps after the failing one are
            ' skipped.
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

  
End Class
End Namespace
