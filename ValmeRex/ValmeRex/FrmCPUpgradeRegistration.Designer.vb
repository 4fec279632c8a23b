Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCPUpgradeRegistration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCPUpgradeRegistration))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtRegCode = New Telerik.WinControls.UI.RadTextBox()
        Me.btnUpgrade = New Telerik.WinControls.UI.RadButton()
        Me.lblConnectServer = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.gReg = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblWarning = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.pInfo = New System.Windows.Forms.Panel()
        Me.pOption = New System.Windows.Forms.Panel()
        Me.rdoUltimate = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadSeparator1 = New Telerik.WinControls.UI.RadSeparator()
        Me.rdoEnt = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoPRO = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoLite = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRegCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUpgrade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblConnectServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gReg.SuspendLayout()
        CType(Me.lblWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pInfo.SuspendLayout()
        Me.pOption.SuspendLayout()
        CType(Me.rdoUltimate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoEnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoPRO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoLite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(430, 71)
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'txtRegCode
        '
        Me.txtRegCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegCode.Location = New System.Drawing.Point(31, 70)
        Me.txtRegCode.Name = "txtRegCode"
        Me.txtRegCode.Size = New System.Drawing.Size(340, 19)
        Me.txtRegCode.TabIndex = 1
        Me.txtRegCode.TabStop = False
        '
        'btnUpgrade
        '
        Me.btnUpgrade.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpgrade.Location = New System.Drawing.Point(125, 100)
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Size = New System.Drawing.Size(130, 24)
        Me.btnUpgrade.TabIndex = 2
        Me.btnUpgrade.Text = "Upgrade"
        '
        'lblConnectServer
        '
        Me.lblConnectServer.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblConnectServer.Location = New System.Drawing.Point(154, 168)
        Me.lblConnectServer.Name = "lblConnectServer"
        Me.lblConnectServer.Size = New System.Drawing.Size(10, 17)
        Me.lblConnectServer.TabIndex = 3
        Me.lblConnectServer.Text = " "
        '
        'RadLabel1
        '
        Me.RadLabel1.AutoSize = False
        Me.RadLabel1.Location = New System.Drawing.Point(30, 31)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(341, 32)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "Please enter your license key and click on Upgrade button to upgrade ValmeRex."
        Me.RadLabel1.TextAlignment = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHearder2
        '
        Me.lblHearder2.BackColor = System.Drawing.Color.Transparent
        Me.lblHearder2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblHearder2.ForeColor = System.Drawing.Color.Black
        Me.lblHearder2.Location = New System.Drawing.Point(69, 36)
        Me.lblHearder2.Name = "lblHearder2"
        '
        '
        '
        Me.lblHearder2.RootElement.AccessibleDescription = Nothing
        Me.lblHearder2.RootElement.AccessibleName = Nothing
        Me.lblHearder2.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.lblHearder2.RootElement.AngleTransform = 0!
        Me.lblHearder2.RootElement.FlipText = False
        Me.lblHearder2.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHearder2.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.lblHearder2.RootElement.Text = Nothing
        Me.lblHearder2.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.lblHearder2.Size = New System.Drawing.Size(151, 19)
        Me.lblHearder2.TabIndex = 46
        Me.lblHearder2.Text = "ValmeRex Registration"
        '
        'gReg
        '
        Me.gReg.BackColor = System.Drawing.Color.Transparent
        Me.gReg.Controls.Add(Me.pOption)
        Me.gReg.Controls.Add(Me.lblConnectServer)
        Me.gReg.Controls.Add(Me.btnUpgrade)
        Me.gReg.Controls.Add(Me.txtRegCode)
        Me.gReg.Controls.Add(Me.RadLabel1)
        Me.gReg.Location = New System.Drawing.Point(12, 77)
        Me.gReg.Name = "gReg"
        Me.gReg.Size = New System.Drawing.Size(401, 180)
        Me.gReg.TabIndex = 44
        Me.gReg.TabStop = False
        Me.gReg.Text = "Upgrade ValmeRex"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(310, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Email: support@vendor.example Website: www.vendor.example"
        '
        'lblWarning
        '
        Me.lblWarning.AutoSize = False
        Me.lblWarning.Location = New System.Drawing.Point(11, 30)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(389, 61)
        Me.lblWarning.TabIndex = 7
        Me.lblWarning.Text = resources.GetString("lblWarning.Text")
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader1.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lblHeader1.ForeColor = System.Drawing.Color.Black
        Me.lblHeader1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeader1.Location = New System.Drawing.Point(69, 18)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Size = New System.Drawing.Size(165, 18)
        Me.lblHeader1.TabIndex = 45
        Me.lblHeader1.Text = "REGISTER VALMEREX"
        '
        'pInfo
        '
        Me.pInfo.BackColor = System.Drawing.Color.Transparent
        Me.pInfo.Controls.Add(Me.lblWarning)
        Me.pInfo.Controls.Add(Me.Label1)
        Me.pInfo.Location = New System.Drawing.Point(12, 263)
        Me.pInfo.Name = "pInfo"
        Me.pInfo.Size = New System.Drawing.Size(401, 94)
        Me.pInfo.TabIndex = 43
        '
        'pOption
        '
        Me.pOption.BackColor = System.Drawing.Color.Transparent
        Me.pOption.Controls.Add(Me.rdoUltimate)
        Me.pOption.Controls.Add(Me.RadSeparator1)
        Me.pOption.Controls.Add(Me.rdoEnt)
        Me.pOption.Controls.Add(Me.rdoPRO)
        Me.pOption.Controls.Add(Me.rdoLite)
        Me.pOption.Location = New System.Drawing.Point(15, 132)
        Me.pOption.Name = "pOption"
        Me.pOption.Size = New System.Drawing.Size(364, 40)
        Me.pOption.TabIndex = 10
        '
        'rdoUltimate
        '
        Me.rdoUltimate.BackColor = System.Drawing.Color.Transparent
        Me.rdoUltimate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoUltimate.ForeColor = System.Drawing.Color.Gray
        Me.rdoUltimate.Location = New System.Drawing.Point(269, 11)
        Me.rdoUltimate.Name = "rdoUltimate"
        Me.rdoUltimate.Size = New System.Drawing.Size(86, 18)
        Me.rdoUltimate.TabIndex = 12
        Me.rdoUltimate.Text = "ULTIMATE"
        '
        'RadSeparator1
        '
        Me.RadSeparator1.Location = New System.Drawing.Point(13, -2)
        Me.RadSeparator1.Name = "RadSeparator1"
        Me.RadSeparator1.ShadowOffset = New System.Drawing.Point(0, 0)
        Me.RadSeparator1.Size = New System.Drawing.Size(334, 10)
        Me.RadSeparator1.TabIndex = 11
        Me.RadSeparator1.Text = "RadSeparator1"
        '
        'rdoEnt
        '
        Me.rdoEnt.BackColor = System.Drawing.Color.Transparent
        Me.rdoEnt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoEnt.ForeColor = System.Drawing.Color.Gray
        Me.rdoEnt.Location = New System.Drawing.Point(177, 11)
        Me.rdoEnt.Name = "rdoEnt"
        Me.rdoEnt.Size = New System.Drawing.Size(86, 18)
        Me.rdoEnt.TabIndex = 2
        Me.rdoEnt.Text = "ENTERPRISE"
        '
        'rdoPRO
        '
        Me.rdoPRO.BackColor = System.Drawing.Color.Transparent
        Me.rdoPRO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPRO.ForeColor = System.Drawing.Color.Gray
        Me.rdoPRO.Location = New System.Drawing.Point(71, 11)
        Me.rdoPRO.Name = "rdoPRO"
        Me.rdoPRO.Size = New System.Drawing.Size(100, 18)
        Me.rdoPRO.TabIndex = 1
        Me.rdoPRO.Text = "PROFESSIONAL"
        '
        'rdoLite
        '
        Me.rdoLite.BackColor = System.Drawing.Color.Transparent
        Me.rdoLite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoLite.ForeColor = System.Drawing.Color.Gray
        Me.rdoLite.Location = New System.Drawing.Point(15, 11)
        Me.rdoLite.Name = "rdoLite"
        Me.rdoLite.Size = New System.Drawing.Size(45, 18)
        Me.rdoLite.TabIndex = 0
        Me.rdoLite.Text = "LITE"
        '
        'RadLabel2
        '
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.RadLabel2.ForeColor = System.Drawing.Color.Black
        Me.RadLabel2.Location = New System.Drawing.Point(83, 33)
        Me.RadLabel2.Name = "RadLabel2"
        '
        '
        '
        Me.RadLabel2.RootElement.AccessibleDescription = Nothing
        Me.RadLabel2.RootElement.AccessibleName = Nothing
        Me.RadLabel2.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadLabel2.RootElement.AngleTransform = 0!
        Me.RadLabel2.RootElement.FlipText = False
        Me.RadLabel2.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadLabel2.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadLabel2.RootElement.Text = Nothing
        Me.RadLabel2.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadLabel2.Size = New System.Drawing.Size(205, 19)
        Me.RadLabel2.TabIndex = 48
        Me.RadLabel2.Text = "ValmeRex Upgrade Registration"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(83, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 18)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "UPGRADE VALMEREX"
        '
        'FrmCPUpgradeRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.qsfModuleTop2
        Me.ClientSize = New System.Drawing.Size(430, 372)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.gReg)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.pInfo)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCPUpgradeRegistration"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ValmeRex Upgrade Registration"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRegCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUpgrade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblConnectServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gReg.ResumeLayout(False)
        Me.gReg.PerformLayout()
        CType(Me.lblWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pInfo.ResumeLayout(False)
        Me.pInfo.PerformLayout()
        Me.pOption.ResumeLayout(False)
        CType(Me.rdoUltimate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoEnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoPRO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoLite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtRegCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnUpgrade As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblConnectServer As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gReg As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblWarning As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents pInfo As System.Windows.Forms.Panel
    Friend WithEvents pOption As System.Windows.Forms.Panel
    Friend WithEvents rdoUltimate As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadSeparator1 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents rdoEnt As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoPRO As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoLite As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
