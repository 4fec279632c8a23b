Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOtherSetting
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
        Me.chkBackupPrompt = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkSaveUserForm = New Telerik.WinControls.UI.RadCheckBox()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader1.Location = New System.Drawing.Point(20, 20)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Text = "Other Setting"
        '
        'chkBackupPrompt
        '
        Me.chkBackupPrompt.Location = New System.Drawing.Point(20, 65)
        Me.chkBackupPrompt.Name = "chkBackupPrompt"
        Me.chkBackupPrompt.Size = New System.Drawing.Size(360, 18)
        Me.chkBackupPrompt.TabIndex = 0
        Me.chkBackupPrompt.Text = "Ask to back up the database on exit"
        '
        'chkSaveUserForm
        '
        Me.chkSaveUserForm.Location = New System.Drawing.Point(20, 95)
        Me.chkSaveUserForm.Name = "chkSaveUserForm"
        Me.chkSaveUserForm.Size = New System.Drawing.Size(360, 18)
        Me.chkSaveUserForm.TabIndex = 1
        Me.chkSaveUserForm.Text = "Open the saved forms at the next login"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(20, 130)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 24)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(125, 130)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 24)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'frmOtherSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.chkBackupPrompt)
        Me.Controls.Add(Me.chkSaveUserForm)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmOtherSetting"
        Me.Size = New System.Drawing.Size(500, 190)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents chkBackupPrompt As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkSaveUserForm As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton

End Class
End Namespace
