Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigDepositReceipts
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
        Me.RadPanel1 = New Telerik.WinControls.UI.RadPanel()
        Me.chkDeptRpt = New Telerik.WinControls.UI.RadCheckBox()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel1.SuspendLayout()
        CType(Me.chkDeptRpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadPanel1
        '
        Me.RadPanel1.BackColor = System.Drawing.Color.Transparent
        Me.RadPanel1.Controls.Add(Me.chkDeptRpt)
        Me.RadPanel1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RadPanel1.Location = New System.Drawing.Point(21, 13)
        Me.RadPanel1.Name = "RadPanel1"
        '
        '
        '
        Me.RadPanel1.RootElement.AccessibleDescription = Nothing
        Me.RadPanel1.RootElement.AccessibleName = Nothing
        Me.RadPanel1.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadPanel1.RootElement.AngleTransform = 0.0!
        Me.RadPanel1.RootElement.FlipText = False
        Me.RadPanel1.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadPanel1.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadPanel1.RootElement.Text = Nothing
        Me.RadPanel1.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadPanel1.Size = New System.Drawing.Size(295, 49)
        Me.RadPanel1.TabIndex = 3
        '
        'chkDeptRpt
        '
        Me.chkDeptRpt.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkDeptRpt.Location = New System.Drawing.Point(15, 17)
        Me.chkDeptRpt.Name = "chkDeptRpt"
        '
        '
        '
        Me.chkDeptRpt.RootElement.AccessibleDescription = Nothing
        Me.chkDeptRpt.RootElement.AccessibleName = Nothing
        Me.chkDeptRpt.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkDeptRpt.RootElement.AngleTransform = 0.0!
        Me.chkDeptRpt.RootElement.FlipText = False
        Me.chkDeptRpt.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkDeptRpt.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkDeptRpt.RootElement.Text = Nothing
        Me.chkDeptRpt.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkDeptRpt.Size = New System.Drawing.Size(261, 18)
        Me.chkDeptRpt.TabIndex = 0
        Me.chkDeptRpt.Text = "Renew Deposit Receipt Number End of Year"
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnOK.Location = New System.Drawing.Point(22, 69)
        Me.btnOK.Name = "btnOK"
        '
        '
        '
        Me.btnOK.RootElement.AccessibleDescription = Nothing
        Me.btnOK.RootElement.AccessibleName = Nothing
        Me.btnOK.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnOK.RootElement.AngleTransform = 0.0!
        Me.btnOK.RootElement.FlipText = False
        Me.btnOK.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOK.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnOK.RootElement.Text = Nothing
        Me.btnOK.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnOK.Size = New System.Drawing.Size(95, 24)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&OK"
        '
        'frmConfigDepositReceipts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.qsfModuleTop2
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.RadPanel1)
        Me.Name = "frmConfigDepositReceipts"
        Me.Size = New System.Drawing.Size(335, 100)
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPanel1.ResumeLayout(False)
        Me.RadPanel1.PerformLayout()
        CType(Me.chkDeptRpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents chkDeptRpt As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
End Class
End Namespace
