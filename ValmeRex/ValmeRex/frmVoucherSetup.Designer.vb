Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoucherSetup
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
        Me.chkVoucherActive = New Telerik.WinControls.UI.RadCheckBox()
        Me.lblSaleText = New Telerik.WinControls.UI.RadLabel()
        Me.lblRate = New Telerik.WinControls.UI.RadLabel()
        Me.lblActive = New Telerik.WinControls.UI.RadLabel()
        Me.txtSaleText1 = New Telerik.WinControls.UI.RadTextBox()
        Me.txtRate1 = New Telerik.WinControls.UI.RadTextBox()
        Me.chkActive1 = New Telerik.WinControls.UI.RadCheckBox()
        Me.txtSaleText2 = New Telerik.WinControls.UI.RadTextBox()
        Me.txtRate2 = New Telerik.WinControls.UI.RadTextBox()
        Me.chkActive2 = New Telerik.WinControls.UI.RadCheckBox()
        Me.txtSaleText3 = New Telerik.WinControls.UI.RadTextBox()
        Me.txtRate3 = New Telerik.WinControls.UI.RadTextBox()
        Me.chkActive3 = New Telerik.WinControls.UI.RadCheckBox()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader1.Location = New System.Drawing.Point(20, 20)
        Me.lblHeader1.Text = "Voucher Setup"
        '
        'chkVoucherActive
        '
        Me.chkVoucherActive.Location = New System.Drawing.Point(20, 60)
        Me.chkVoucherActive.Name = "chkVoucherActive"
        Me.chkVoucherActive.Size = New System.Drawing.Size(300, 18)
        Me.chkVoucherActive.TabIndex = 0
        Me.chkVoucherActive.Text = "Activate Payment Voucher"
        '
        'lblSaleText
        '
        Me.lblSaleText.Location = New System.Drawing.Point(20, 95)
        Me.lblSaleText.Name = "lblSaleText"
        Me.lblSaleText.Text = "Sales Tax"
        '
        'lblRate
        '
        Me.lblRate.Location = New System.Drawing.Point(230, 95)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Text = "Rate (%)"
        '
        'lblActive
        '
        Me.lblActive.Location = New System.Drawing.Point(330, 95)
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Text = "Active"
        '
        'txtSaleText1
        '
        Me.txtSaleText1.Location = New System.Drawing.Point(20, 125)
        Me.txtSaleText1.Name = "txtSaleText1"
        Me.txtSaleText1.Size = New System.Drawing.Size(200, 20)
        Me.txtSaleText1.TabIndex = 1
        '
        'txtRate1
        '
        Me.txtRate1.Location = New System.Drawing.Point(230, 125)
        Me.txtRate1.Name = "txtRate1"
        Me.txtRate1.Size = New System.Drawing.Size(90, 20)
        Me.txtRate1.TabIndex = 2
        '
        'chkActive1
        '
        Me.chkActive1.Location = New System.Drawing.Point(330, 127)
        Me.chkActive1.Name = "chkActive1"
        Me.chkActive1.Size = New System.Drawing.Size(18, 18)
        Me.chkActive1.TabIndex = 3
        '
        'txtSaleText2
        '
        Me.txtSaleText2.Location = New System.Drawing.Point(20, 155)
        Me.txtSaleText2.Name = "txtSaleText2"
        Me.txtSaleText2.Size = New System.Drawing.Size(200, 20)
        Me.txtSaleText2.TabIndex = 4
        '
        'txtRate2
        '
        Me.txtRate2.Location = New System.Drawing.Point(230, 155)
        Me.txtRate2.Name = "txtRate2"
        Me.txtRate2.Size = New System.Drawing.Size(90, 20)
        Me.txtRate2.TabIndex = 5
        '
        'chkActive2
        '
        Me.chkActive2.Location = New System.Drawing.Point(330, 157)
        Me.chkActive2.Name = "chkActive2"
        Me.chkActive2.Size = New System.Drawing.Size(18, 18)
        Me.chkActive2.TabIndex = 6
        '
        'txtSaleText3
        '
        Me.txtSaleText3.Location = New System.Drawing.Point(20, 185)
        Me.txtSaleText3.Name = "txtSaleText3"
        Me.txtSaleText3.Size = New System.Drawing.Size(200, 20)
        Me.txtSaleText3.TabIndex = 7
        '
        'txtRate3
        '
        Me.txtRate3.Location = New System.Drawing.Point(230, 185)
        Me.txtRate3.Name = "txtRate3"
        Me.txtRate3.Size = New System.Drawing.Size(90, 20)
        Me.txtRate3.TabIndex = 8
        '
        'chkActive3
        '
        Me.chkActive3.Location = New System.Drawing.Point(330, 187)
        Me.chkActive3.Name = "chkActive3"
        Me.chkActive3.Size = New System.Drawing.Size(18, 18)
        Me.chkActive3.TabIndex = 9
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(20, 230)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 24)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "&Save"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(125, 230)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 24)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "Close"
        '
        'frmVoucherSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.chkVoucherActive)
        Me.Controls.Add(Me.lblSaleText)
        Me.Controls.Add(Me.lblRate)
        Me.Controls.Add(Me.lblActive)
        Me.Controls.Add(Me.txtSaleText1)
        Me.Controls.Add(Me.txtRate1)
        Me.Controls.Add(Me.chkActive1)
        Me.Controls.Add(Me.txtSaleText2)
        Me.Controls.Add(Me.txtRate2)
        Me.Controls.Add(Me.chkActive2)
        Me.Controls.Add(Me.txtSaleText3)
        Me.Controls.Add(Me.txtRate3)
        Me.Controls.Add(Me.chkActive3)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmVoucherSetup"
        Me.Size = New System.Drawing.Size(500, 280)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents chkVoucherActive As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents lblSaleText As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblRate As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblActive As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSaleText1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtRate1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkActive1 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtSaleText2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtRate2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkActive2 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtSaleText3 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtRate3 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkActive3 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton

End Class
End Namespace
