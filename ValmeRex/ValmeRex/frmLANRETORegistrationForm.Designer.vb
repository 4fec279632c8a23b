Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLANRETORegistrationForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLANRETORegistrationForm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pAfter = New System.Windows.Forms.GroupBox()
        Me.btnRenew = New Telerik.WinControls.UI.RadButton()
        Me.btnUpgrade = New Telerik.WinControls.UI.RadButton()
        Me.lblSupportExpireDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblRegTo = New System.Windows.Forms.Label()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.lblRegCode = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pInfo = New System.Windows.Forms.Panel()
        Me.lblWarning = New Telerik.WinControls.UI.RadLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gReg = New System.Windows.Forms.GroupBox()
        Me.lblConnectServer = New Telerik.WinControls.UI.RadLabel()
        Me.btnRegister = New Telerik.WinControls.UI.RadButton()
        Me.txtRegCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pAfter.SuspendLayout()
        CType(Me.btnRenew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUpgrade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pInfo.SuspendLayout()
        CType(Me.lblWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gReg.SuspendLayout()
        CType(Me.lblConnectServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRegCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(450, 71)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'pAfter
        '
        Me.pAfter.BackColor = System.Drawing.Color.Transparent
        Me.pAfter.Controls.Add(Me.btnRenew)
        Me.pAfter.Controls.Add(Me.btnUpgrade)
        Me.pAfter.Controls.Add(Me.lblSupportExpireDate)
        Me.pAfter.Controls.Add(Me.Label7)
        Me.pAfter.Controls.Add(Me.lblRegTo)
        Me.pAfter.Controls.Add(Me.lblProductType)
        Me.pAfter.Controls.Add(Me.lblRegCode)
        Me.pAfter.Controls.Add(Me.Label4)
        Me.pAfter.Controls.Add(Me.Label3)
        Me.pAfter.Controls.Add(Me.Label2)
        Me.pAfter.Location = New System.Drawing.Point(23, 79)
        Me.pAfter.Name = "pAfter"
        Me.pAfter.Size = New System.Drawing.Size(415, 199)
        Me.pAfter.TabIndex = 2
        Me.pAfter.TabStop = False
        Me.pAfter.Text = "Product Information"
        '
        'btnRenew
        '
        Me.btnRenew.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenew.Location = New System.Drawing.Point(208, 156)
        Me.btnRenew.Name = "btnRenew"
        Me.btnRenew.Size = New System.Drawing.Size(103, 24)
        Me.btnRenew.TabIndex = 14
        Me.btnRenew.Text = "Renew"
        '
        'btnUpgrade
        '
        Me.btnUpgrade.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpgrade.Location = New System.Drawing.Point(99, 156)
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Size = New System.Drawing.Size(102, 24)
        Me.btnUpgrade.TabIndex = 13
        Me.btnUpgrade.Text = "Upgrade"
        '
        'lblSupportExpireDate
        '
        Me.lblSupportExpireDate.AutoSize = True
        Me.lblSupportExpireDate.Location = New System.Drawing.Point(137, 121)
        Me.lblSupportExpireDate.Name = "lblSupportExpireDate"
        Me.lblSupportExpireDate.Size = New System.Drawing.Size(0, 13)
        Me.lblSupportExpireDate.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Support Expiry Date:"
        '
        'lblRegTo
        '
        Me.lblRegTo.AutoSize = True
        Me.lblRegTo.Location = New System.Drawing.Point(137, 87)
        Me.lblRegTo.Name = "lblRegTo"
        Me.lblRegTo.Size = New System.Drawing.Size(0, 13)
        Me.lblRegTo.TabIndex = 5
        '
        'lblProductType
        '
        Me.lblProductType.AutoSize = True
        Me.lblProductType.Location = New System.Drawing.Point(137, 57)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(0, 13)
        Me.lblProductType.TabIndex = 4
        '
        'lblRegCode
        '
        Me.lblRegCode.AutoSize = True
        Me.lblRegCode.Location = New System.Drawing.Point(137, 26)
        Me.lblRegCode.Name = "lblRegCode"
        Me.lblRegCode.Size = New System.Drawing.Size(0, 13)
        Me.lblRegCode.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(42, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Registered To:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(45, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Product Type:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Registration Code:"
        '
        'pInfo
        '
        Me.pInfo.BackColor = System.Drawing.Color.Transparent
        Me.pInfo.Controls.Add(Me.lblWarning)
        Me.pInfo.Controls.Add(Me.Label1)
        Me.pInfo.Location = New System.Drawing.Point(23, 284)
        Me.pInfo.Name = "pInfo"
        Me.pInfo.Size = New System.Drawing.Size(415, 102)
        Me.pInfo.TabIndex = 3
        '
        'lblWarning
        '
        Me.lblWarning.AutoSize = False
        Me.lblWarning.Location = New System.Drawing.Point(11, 36)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(401, 61)
        Me.lblWarning.TabIndex = 7
        Me.lblWarning.Text = resources.GetString("lblWarning.Text")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(382, 19)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Email: support@vendor.example Website: www.vendor.example"
        '
        'gReg
        '
        Me.gReg.BackColor = System.Drawing.Color.Transparent
        Me.gReg.Controls.Add(Me.lblConnectServer)
        Me.gReg.Controls.Add(Me.btnRegister)
        Me.gReg.Controls.Add(Me.txtRegCode)
        Me.gReg.Controls.Add(Me.RadLabel1)
        Me.gReg.Location = New System.Drawing.Point(23, 79)
        Me.gReg.Name = "gReg"
        Me.gReg.Size = New System.Drawing.Size(415, 199)
        Me.gReg.TabIndex = 4
        Me.gReg.TabStop = False
        Me.gReg.Text = "Register jCHEQUE"
        '
        'lblConnectServer
        '
        Me.lblConnectServer.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblConnectServer.Location = New System.Drawing.Point(170, 159)
        Me.lblConnectServer.Name = "lblConnectServer"
        Me.lblConnectServer.Size = New System.Drawing.Size(10, 17)
        Me.lblConnectServer.TabIndex = 3
        Me.lblConnectServer.Text = " "
        '
        'btnRegister
        '
        Me.btnRegister.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(147, 121)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(130, 24)
        Me.btnRegister.TabIndex = 2
        Me.btnRegister.Text = "Register"
        '
        'txtRegCode
        '
        Me.txtRegCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegCode.Location = New System.Drawing.Point(31, 87)
        Me.txtRegCode.Name = "txtRegCode"
        Me.txtRegCode.Size = New System.Drawing.Size(357, 19)
        Me.txtRegCode.TabIndex = 1
        Me.txtRegCode.TabStop = False
        '
        'RadLabel1
        '
        Me.RadLabel1.AutoSize = False
        Me.RadLabel1.Location = New System.Drawing.Point(69, 42)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(281, 28)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "Please enter your license key and click on Register button to register jCHEQUE"
        Me.RadLabel1.TextAlignment = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHearder2
        '
        Me.lblHearder2.BackColor = System.Drawing.Color.Transparent
        Me.lblHearder2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblHearder2.ForeColor = System.Drawing.Color.Black
        Me.lblHearder2.Location = New System.Drawing.Point(79, 34)
        Me.lblHearder2.Name = "lblHearder2"
        '
        '
        '
        Me.lblHearder2.RootElement.AccessibleDescription = Nothing
        Me.lblHearder2.RootElement.AccessibleName = Nothing
        Me.lblHearder2.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.lblHearder2.RootElement.AngleTransform = 0.0!
        Me.lblHearder2.RootElement.FlipText = False
        Me.lblHearder2.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHearder2.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.lblHearder2.RootElement.Text = Nothing
        Me.lblHearder2.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.lblHearder2.Size = New System.Drawing.Size(151, 19)
        Me.lblHearder2.TabIndex = 41
        Me.lblHearder2.Text = "ValmeRex Registration"
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader1.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lblHeader1.ForeColor = System.Drawing.Color.Black
        Me.lblHeader1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeader1.Location = New System.Drawing.Point(79, 16)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Size = New System.Drawing.Size(165, 18)
        Me.lblHeader1.TabIndex = 40
        Me.lblHeader1.Text = "REGISTER VALMEREX"
        '
        'frmLANRETORegistrationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(450, 399)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.gReg)
        Me.Controls.Add(Me.pAfter)
        Me.Controls.Add(Me.pInfo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLANRETORegistrationForm"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ValmeRex Registration"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pAfter.ResumeLayout(False)
        Me.pAfter.PerformLayout()
        CType(Me.btnRenew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUpgrade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pInfo.ResumeLayout(False)
        CType(Me.lblWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gReg.ResumeLayout(False)
        Me.gReg.PerformLayout()
        CType(Me.lblConnectServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRegister, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRegCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pAfter As System.Windows.Forms.GroupBox
    Friend WithEvents lblRegTo As System.Windows.Forms.Label
    Friend WithEvents lblProductType As System.Windows.Forms.Label
    Friend WithEvents lblRegCode As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pInfo As System.Windows.Forms.Panel
    Friend WithEvents lblWarning As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gReg As System.Windows.Forms.GroupBox
    Friend WithEvents btnRegister As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtRegCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblConnectServer As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents lblSupportExpireDate As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnRenew As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnUpgrade As Telerik.WinControls.UI.RadButton
End Class
End Namespace
