Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWithdrawalDetail
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlAccount = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlPayee = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlWithdrawalType = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.dtpDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.txtVoucherNo = New Telerik.WinControls.UI.RadTextBox()
        Me.gvVoucher = New Telerik.WinControls.UI.RadGridView()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.txtTotalAmount = New Telerik.WinControls.UI.RadTextBox()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader1.Location = New System.Drawing.Point(20, 15)
        Me.lblHeader1.Text = "Add Withdrawal Details"
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(20, 57)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Text = "Bank Account"
        '
        'ddlAccount
        '
        Me.ddlAccount.Location = New System.Drawing.Point(150, 55)
        Me.ddlAccount.Name = "ddlAccount"
        Me.ddlAccount.Size = New System.Drawing.Size(250, 20)
        Me.ddlAccount.TabIndex = 0
        Me.ddlAccount.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(20, 87)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Text = "Payee"
        '
        'ddlPayee
        '
        Me.ddlPayee.Location = New System.Drawing.Point(150, 85)
        Me.ddlPayee.Name = "ddlPayee"
        Me.ddlPayee.Size = New System.Drawing.Size(250, 20)
        Me.ddlPayee.TabIndex = 1
        Me.ddlPayee.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(20, 117)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Text = "Withdrawal Type"
        '
        'ddlWithdrawalType
        '
        Me.ddlWithdrawalType.Location = New System.Drawing.Point(150, 115)
        Me.ddlWithdrawalType.Name = "ddlWithdrawalType"
        Me.ddlWithdrawalType.Size = New System.Drawing.Size(250, 20)
        Me.ddlWithdrawalType.TabIndex = 2
        Me.ddlWithdrawalType.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(20, 147)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Text = "Date"
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(150, 145)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(250, 20)
        Me.dtpDate.TabIndex = 3
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(20, 177)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Text = "Voucher No."
        '
        'txtVoucherNo
        '
        Me.txtVoucherNo.Location = New System.Drawing.Point(150, 175)
        Me.txtVoucherNo.Name = "txtVoucherNo"
        Me.txtVoucherNo.Size = New System.Drawing.Size(250, 20)
        Me.txtVoucherNo.TabIndex = 4
        Me.txtVoucherNo.ReadOnly = True
        '
        'gvVoucher
        '
        Me.gvVoucher.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvVoucher.Name = "gvVoucher"
        Me.gvVoucher.Location = New System.Drawing.Point(20, 210)
        Me.gvVoucher.Size = New System.Drawing.Size(760, 230)
        Me.gvVoucher.TabIndex = 5
        '
        'RadLabel6
        '
        Me.RadLabel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Location = New System.Drawing.Point(20, 452)
        Me.RadLabel6.Text = "Total Amount"
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Location = New System.Drawing.Point(150, 450)
        Me.txtTotalAmount.Size = New System.Drawing.Size(120, 20)
        Me.txtTotalAmount.ReadOnly = True
        Me.txtTotalAmount.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Location = New System.Drawing.Point(20, 485)
        Me.btnSave.Size = New System.Drawing.Size(95, 24)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "&Save"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Location = New System.Drawing.Point(125, 485)
        Me.btnClose.Size = New System.Drawing.Size(95, 24)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        '
        'frmWithdrawalDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtTotalAmount)
        Me.Controls.Add(Me.RadLabel6)
        Me.Controls.Add(Me.gvVoucher)
        Me.Controls.Add(Me.txtVoucherNo)
        Me.Controls.Add(Me.RadLabel5)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.ddlWithdrawalType)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.ddlPayee)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.ddlAccount)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.lblHeader1)
        Me.Name = "frmWithdrawalDetail"
        Me.Size = New System.Drawing.Size(800, 520)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlAccount As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlPayee As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlWithdrawalType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtpDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtVoucherNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents gvVoucher As Telerik.WinControls.UI.RadGridView
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtTotalAmount As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton

End Class
End Namespace
