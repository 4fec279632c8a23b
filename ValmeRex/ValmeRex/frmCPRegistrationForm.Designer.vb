Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCPRegistrationForm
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
        Me.pAfter = New System.Windows.Forms.GroupBox()
        Me.btnUpgrade = New Telerik.WinControls.UI.RadButton()
        Me.lblRegTo = New System.Windows.Forms.Label()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gReg = New System.Windows.Forms.GroupBox()
        Me.lblConnectServer = New Telerik.WinControls.UI.RadLabel()
        Me.btnRegister = New Telerik.WinControls.UI.RadButton()
        Me.txtRegCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.pAfter.SuspendLayout()
        Me.gReg.SuspendLayout()
        Me.SuspendLayout()
        '
        'pAfter
        '
        Me.pAfter.Controls.Add(Me.btnUpgrade)
        Me.pAfter.Controls.Add(Me.lblRegTo)
        Me.pAfter.Controls.Add(Me.lblProductType)
        Me.pAfter.Controls.Add(Me.Label3)
        Me.pAfter.Controls.Add(Me.Label2)
        Me.pAfter.Location = New System.Drawing.Point(12, 12)
        Me.pAfter.Name = "pAfter"
        Me.pAfter.Size = New System.Drawing.Size(415, 100)
        Me.pAfter.TabIndex = 0
        Me.pAfter.TabStop = False
        Me.pAfter.Text = "Product Information"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Product Type :"
        '
        'lblProductType
        '
        Me.lblProductType.AutoSize = True
        Me.lblProductType.Location = New System.Drawing.Point(137, 25)
        Me.lblProductType.Name = "lblProductType"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Registered To :"
        '
        'lblRegTo
        '
        Me.lblRegTo.AutoSize = True
        Me.lblRegTo.Location = New System.Drawing.Point(137, 48)
        Me.lblRegTo.Name = "lblRegTo"
        '
        'btnUpgrade
        '
        Me.btnUpgrade.Location = New System.Drawing.Point(137, 70)
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Size = New System.Drawing.Size(102, 24)
        Me.btnUpgrade.TabIndex = 1
        Me.btnUpgrade.Text = "Upgrade"
        '
        'gReg
        '
        Me.gReg.Controls.Add(Me.lblConnectServer)
        Me.gReg.Controls.Add(Me.btnRegister)
        Me.gReg.Controls.Add(Me.txtRegCode)
        Me.gReg.Controls.Add(Me.RadLabel1)
        Me.gReg.Location = New System.Drawing.Point(12, 120)
        Me.gReg.Name = "gReg"
        Me.gReg.Size = New System.Drawing.Size(415, 105)
        Me.gReg.TabIndex = 2
        Me.gReg.TabStop = False
        Me.gReg.Text = "Registration"
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(15, 27)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Text = "Registration Code :"
        '
        'txtRegCode
        '
        Me.txtRegCode.Location = New System.Drawing.Point(137, 25)
        Me.txtRegCode.Name = "txtRegCode"
        Me.txtRegCode.Size = New System.Drawing.Size(260, 20)
        Me.txtRegCode.TabIndex = 0
        '
        'btnRegister
        '
        Me.btnRegister.Location = New System.Drawing.Point(137, 52)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(102, 24)
        Me.btnRegister.TabIndex = 1
        Me.btnRegister.Text = "Register"
        '
        'lblConnectServer
        '
        Me.lblConnectServer.Location = New System.Drawing.Point(137, 80)
        Me.lblConnectServer.Name = "lblConnectServer"
        '
        'frmCPRegistrationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 237)
        Me.Controls.Add(Me.gReg)
        Me.Controls.Add(Me.pAfter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmCPRegistrationForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registration"
        Me.pAfter.ResumeLayout(False)
        Me.pAfter.PerformLayout()
        Me.gReg.ResumeLayout(False)
        Me.gReg.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pAfter As System.Windows.Forms.GroupBox
    Friend WithEvents btnUpgrade As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblRegTo As System.Windows.Forms.Label
    Friend WithEvents lblProductType As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gReg As System.Windows.Forms.GroupBox
    Friend WithEvents lblConnectServer As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnRegister As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtRegCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
End Class
End Namespace
