Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangePassword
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
        Me.lblOldPassword = New Telerik.WinControls.UI.RadLabel()
        Me.txtOldPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.lblNewPassword = New Telerik.WinControls.UI.RadLabel()
        Me.txtNewPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.lblConfirmPassword = New Telerik.WinControls.UI.RadLabel()
        Me.txtConfirmPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.btnChange = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader1.Location = New System.Drawing.Point(20, 20)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Text = "Change Password"
        '
        'lblOldPassword
        '
        Me.lblOldPassword.Location = New System.Drawing.Point(20, 65)
        Me.lblOldPassword.Name = "lblOldPassword"
        Me.lblOldPassword.AutoSize = True
        Me.lblOldPassword.Text = "Old Password :"
        '
        'txtOldPassword
        '
        Me.txtOldPassword.Location = New System.Drawing.Point(160, 63)
        Me.txtOldPassword.Name = "txtOldPassword"
        Me.txtOldPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtOldPassword.TabIndex = 1
        Me.txtOldPassword.PasswordChar = "*"c
        '
        'lblNewPassword
        '
        Me.lblNewPassword.Location = New System.Drawing.Point(20, 95)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.AutoSize = True
        Me.lblNewPassword.Text = "New Password :"
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(160, 93)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtNewPassword.TabIndex = 3
        Me.txtNewPassword.PasswordChar = "*"c
        '
        'lblConfirmPassword
        '
        Me.lblConfirmPassword.Location = New System.Drawing.Point(20, 125)
        Me.lblConfirmPassword.Name = "lblConfirmPassword"
        Me.lblConfirmPassword.AutoSize = True
        Me.lblConfirmPassword.Text = "Confirm Password :"
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.Location = New System.Drawing.Point(160, 123)
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtConfirmPassword.TabIndex = 5
        Me.txtConfirmPassword.PasswordChar = "*"c
        '
        'btnChange
        '
        Me.btnChange.Location = New System.Drawing.Point(160, 160)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(95, 24)
        Me.btnChange.TabIndex = 6
        Me.btnChange.Text = "Change"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(265, 160)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 24)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        '
        'frmChangePassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.lblOldPassword)
        Me.Controls.Add(Me.txtOldPassword)
        Me.Controls.Add(Me.lblNewPassword)
        Me.Controls.Add(Me.txtNewPassword)
        Me.Controls.Add(Me.lblConfirmPassword)
        Me.Controls.Add(Me.txtConfirmPassword)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmChangePassword"
        Me.Size = New System.Drawing.Size(500, 220)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents lblOldPassword As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtOldPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblNewPassword As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtNewPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblConfirmPassword As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtConfirmPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnChange As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton

End Class
End Namespace
