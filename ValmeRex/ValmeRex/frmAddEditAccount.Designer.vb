Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEditAccount
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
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
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtBankCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtAcctNumber = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.txtAuthorizedPerson = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCurrencyCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.txtMainUnit = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.txtFractionUnit = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.txtOpeningBalance = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.txtStartChqNo = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        Me.txtEndChqNo = New Telerik.WinControls.UI.RadTextBox()
        Me.rdoActive = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDeactive = New Telerik.WinControls.UI.RadRadioButton()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.btnAdd = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(15, 20)
        Me.RadLabel1.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Text = "Bank Code"
        '
        'txtBankCode
        '
        Me.txtBankCode.Location = New System.Drawing.Point(145, 18)
        Me.txtBankCode.TabIndex = 0
        Me.txtBankCode.Size = New System.Drawing.Size(250, 20)
        Me.txtBankCode.Name = "txtBankCode"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(15, 50)
        Me.RadLabel2.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Text = "Account Number"
        '
        'txtAcctNumber
        '
        Me.txtAcctNumber.Location = New System.Drawing.Point(145, 48)
        Me.txtAcctNumber.TabIndex = 1
        Me.txtAcctNumber.Size = New System.Drawing.Size(250, 20)
        Me.txtAcctNumber.Name = "txtAcctNumber"
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(15, 80)
        Me.RadLabel3.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Text = "Authorized Person"
        '
        'txtAuthorizedPerson
        '
        Me.txtAuthorizedPerson.Location = New System.Drawing.Point(145, 78)
        Me.txtAuthorizedPerson.TabIndex = 2
        Me.txtAuthorizedPerson.Size = New System.Drawing.Size(250, 20)
        Me.txtAuthorizedPerson.Name = "txtAuthorizedPerson"
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(15, 110)
        Me.RadLabel4.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Text = "Currency Code"
        '
        'txtCurrencyCode
        '
        Me.txtCurrencyCode.Location = New System.Drawing.Point(145, 108)
        Me.txtCurrencyCode.TabIndex = 3
        Me.txtCurrencyCode.Size = New System.Drawing.Size(250, 20)
        Me.txtCurrencyCode.Name = "txtCurrencyCode"
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(15, 140)
        Me.RadLabel5.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Text = "Main Unit"
        '
        'txtMainUnit
        '
        Me.txtMainUnit.Location = New System.Drawing.Point(145, 138)
        Me.txtMainUnit.TabIndex = 4
        Me.txtMainUnit.Size = New System.Drawing.Size(250, 20)
        Me.txtMainUnit.Name = "txtMainUnit"
        '
        'RadLabel6
        '
        Me.RadLabel6.Location = New System.Drawing.Point(15, 170)
        Me.RadLabel6.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Text = "Fraction Unit"
        '
        'txtFractionUnit
        '
        Me.txtFractionUnit.Location = New System.Drawing.Point(145, 168)
        Me.txtFractionUnit.TabIndex = 5
        Me.txtFractionUnit.Size = New System.Drawing.Size(250, 20)
        Me.txtFractionUnit.Name = "txtFractionUnit"
        '
        'RadLabel7
        '
        Me.RadLabel7.Location = New System.Drawing.Point(15, 200)
        Me.RadLabel7.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel7.Name = "RadLabel7"
        Me.RadLabel7.Text = "Opening Balance"
        '
        'txtOpeningBalance
        '
        Me.txtOpeningBalance.Location = New System.Drawing.Point(145, 198)
        Me.txtOpeningBalance.TabIndex = 6
        Me.txtOpeningBalance.Size = New System.Drawing.Size(250, 20)
        Me.txtOpeningBalance.Name = "txtOpeningBalance"
        '
        'RadLabel8
        '
        Me.RadLabel8.Location = New System.Drawing.Point(15, 230)
        Me.RadLabel8.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.Text = "Cheque No. From"
        '
        'txtStartChqNo
        '
        Me.txtStartChqNo.Location = New System.Drawing.Point(145, 228)
        Me.txtStartChqNo.TabIndex = 7
        Me.txtStartChqNo.Size = New System.Drawing.Size(100, 20)
        Me.txtStartChqNo.Name = "txtStartChqNo"
        '
        'RadLabel9
        '
        Me.RadLabel9.Location = New System.Drawing.Point(255, 230)
        Me.RadLabel9.Size = New System.Drawing.Size(30, 18)
        Me.RadLabel9.Name = "RadLabel9"
        Me.RadLabel9.Text = "To"
        '
        'txtEndChqNo
        '
        Me.txtEndChqNo.Location = New System.Drawing.Point(295, 228)
        Me.txtEndChqNo.TabIndex = 8
        Me.txtEndChqNo.Size = New System.Drawing.Size(100, 20)
        Me.txtEndChqNo.Name = "txtEndChqNo"
        '
        'rdoActive
        '
        Me.rdoActive.Location = New System.Drawing.Point(145, 262)
        Me.rdoActive.TabIndex = 9
        Me.rdoActive.Size = New System.Drawing.Size(80, 20)
        Me.rdoActive.Name = "rdoActive"
        Me.rdoActive.Text = "Active"
        '
        'rdoDeactive
        '
        Me.rdoDeactive.Location = New System.Drawing.Point(235, 262)
        Me.rdoDeactive.TabIndex = 10
        Me.rdoDeactive.Size = New System.Drawing.Size(100, 20)
        Me.rdoDeactive.Name = "rdoDeactive"
        Me.rdoDeactive.Text = "Deactive"
        '
        'pButton
        '
        Me.pButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pButton.Size = New System.Drawing.Size(420, 42)
        Me.pButton.Name = "pButton"
        Me.pButton.TabIndex = 90
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(205, 8)
        Me.btnAdd.TabIndex = 11
        Me.btnAdd.Size = New System.Drawing.Size(90, 26)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "&Save"
        Me.pButton.Controls.Add(Me.btnAdd)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(305, 8)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Size = New System.Drawing.Size(90, 26)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "&Close"
        Me.pButton.Controls.Add(Me.btnClose)
        '
        'frmAddEditAccount
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 370)
        Me.Controls.Add(Me.pButton)
        Me.Controls.Add(Me.rdoDeactive)
        Me.Controls.Add(Me.rdoActive)
        Me.Controls.Add(Me.txtEndChqNo)
        Me.Controls.Add(Me.RadLabel9)
        Me.Controls.Add(Me.txtStartChqNo)
        Me.Controls.Add(Me.RadLabel8)
        Me.Controls.Add(Me.txtOpeningBalance)
        Me.Controls.Add(Me.RadLabel7)
        Me.Controls.Add(Me.txtFractionUnit)
        Me.Controls.Add(Me.RadLabel6)
        Me.Controls.Add(Me.txtMainUnit)
        Me.Controls.Add(Me.RadLabel5)
        Me.Controls.Add(Me.txtCurrencyCode)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.txtAuthorizedPerson)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.txtAcctNumber)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.txtBankCode)
        Me.Controls.Add(Me.RadLabel1)
        Me.Name = "frmAddEditAccount"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bank Account"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBankCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAcctNumber As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAuthorizedPerson As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCurrencyCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMainUnit As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFractionUnit As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtOpeningBalance As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtStartChqNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtEndChqNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents rdoActive As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDeactive As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnAdd As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
End Namespace
