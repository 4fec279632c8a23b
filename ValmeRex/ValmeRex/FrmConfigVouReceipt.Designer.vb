Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfigVouReceipt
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
        Me.chkVouRpt = New Telerik.WinControls.UI.RadCheckBox()
        Me.lblStartNo = New Telerik.WinControls.UI.RadLabel()
        Me.txtStartNo = New Telerik.WinControls.UI.RadTextBox()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'chkVouRpt
        '
        Me.chkVouRpt.Location = New System.Drawing.Point(20, 20)
        Me.chkVouRpt.Name = "chkVouRpt"
        Me.chkVouRpt.Size = New System.Drawing.Size(300, 18)
        Me.chkVouRpt.TabIndex = 0
        Me.chkVouRpt.Text = "Renew Voucher Receipt Number End of Year"
        '
        'lblStartNo
        '
        Me.lblStartNo.Location = New System.Drawing.Point(20, 55)
        Me.lblStartNo.Name = "lblStartNo"
        Me.lblStartNo.Text = "Start Voucher Number"
        '
        'txtStartNo
        '
        Me.txtStartNo.Location = New System.Drawing.Point(180, 53)
        Me.txtStartNo.Name = "txtStartNo"
        Me.txtStartNo.Size = New System.Drawing.Size(100, 20)
        Me.txtStartNo.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(20, 95)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(95, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(125, 95)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(95, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        '
        'FrmConfigVouReceipt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Voucher Receipt"
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtStartNo)
        Me.Controls.Add(Me.lblStartNo)
        Me.Controls.Add(Me.chkVouRpt)
        Me.Name = "FrmConfigVouReceipt"
        Me.ClientSize = New System.Drawing.Size(340, 135)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkVouRpt As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents lblStartNo As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtStartNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton

End Class
End Namespace
