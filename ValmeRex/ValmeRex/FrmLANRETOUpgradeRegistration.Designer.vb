Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLANRETOUpgradeRegistration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLANRETOUpgradeRegistration))
        Me.RadSeparator1 = New Telerik.WinControls.UI.RadSeparator()
        Me.rdoUltimate = New Telerik.WinControls.UI.RadRadioButton()
        Me.gReg = New System.Windows.Forms.GroupBox()
        Me.pOption = New System.Windows.Forms.Panel()
        Me.rdoEnt = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoPRO = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoLite = New Telerik.WinControls.UI.RadRadioButton()
        Me.lblConnectServer = New Telerik.WinControls.UI.RadLabel()
        Me.btnUpgrade = New Telerik.WinControls.UI.RadButton()
        Me.txtRegCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.pInfo = New System.Windows.Forms.Panel()
        Me.lblWarning = New Telerik.WinControls.UI.RadLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.RadSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoUltimate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gReg.SuspendLayout()
        Me.pOption.SuspendLayout()
        CType(Me.rdoEnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoPRO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoLite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblConnectServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUpgrade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRegCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pInfo.SuspendLayout()
        CType(Me.lblWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.gReg.Size = New System.Drawing.Size(417, 180)
        Me.gReg.TabIndex = 51
        Me.gReg.TabStop = False
        Me.gReg.Text = "Upgrade ValmeRex"
        '
        'pOption
        '
        Me.pOption.BackColor = System.Drawing.Color.Transparent
        Me.pOption.Controls.Add(Me.rdoUltimate)
        Me.pOption.Controls.Add(Me.RadSeparator1)
        Me.pOption.Controls.Add(Me.rdoEnt)
        Me.pOption.Controls.Add(Me.rdoPRO)
        Me.pOption.Controls.Add(Me.rdoLite)
        Me.pOption.Location = New System.Drawing.Point(25, 132)
        Me.pOption.Name = "pOption"
        Me.pOption.Size = New System.Drawing.Size(364, 40)
        Me.pOption.TabIndex = 10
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
        'lblConnectServer
        '
        Me.lblConnectServer.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblConnectServer.Location = New System.Drawing.Point(154, 168)
        Me.lblConnectServer.Name = "lblConnectServer"
        Me.lblConnectServer.Size = New System.Drawing.Size(10, 17)
        Me.lblConnectServer.TabIndex = 3
        Me.lblConnectServer.Text = " "
        '
        'btnUpgrade
        '
        Me.btnUpgrade.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpgrade.Location = New System.Drawing.Point(129, 100)
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Size = New System.Drawing.Size(130, 24)
        Me.btnUpgrade.TabIndex = 2
        Me.btnUpgrade.Text = "Upgrade"
        '
        'txtRegCode
        '
        Me.txtRegCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegCode.Location = New System.Drawing.Point(35, 70)
        Me.txtRegCode.Name = "txtRegCode"
        Me.txtRegCode.Size = New System.Drawing.Size(340, 19)
        Me.txtRegCode.TabIndex = 1
        Me.txtRegCode.TabStop = False
        '
        'RadLabel1
        '
        Me.RadLabel1.AutoSize = False
        Me.RadLabel1.Location = New System.Drawing.Point(34, 31)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(341, 32)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "Please enter your license key and click on Upgrade button to upgrade ValmeRex."
        Me.RadLabel1.TextAlignment = System.Drawing.ContentAlignment.TopCenter
        '
        'pInfo
        '
        Me.pInfo.BackColor = System.Drawing.Color.Transparent
        Me.pInfo.Controls.Add(Me.lblWarning)
        Me.pInfo.Controls.Add(Me.Label1)
        Me.pInfo.Location = New System.Drawing.Point(8, 261)
        Me.pInfo.Name = "pInfo"
        Me.pInfo.Size = New System.Drawing.Size(421, 102)
        Me.pInfo.TabIndex = 50
        '
        'lblWarning
        '
        Me.lblWarning.AutoSize = False
        Me.lblWarning.Location = New System.Drawing.Point(7, 35)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(401, 61)
        Me.lblWarning.TabIndex = 9
        Me.lblWarning.Text = resources.GetString("lblWarning.Text")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(382, 19)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Email: support@chequevendor.example Website: www.chequevendor.example"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(433, 71)
        Me.PictureBox1.TabIndex = 49
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(83, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 18)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "UPGRADE VALMEREX"
        '
        'RadLabel2
        '
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.RadLabel2.ForeColor = System.Drawing.Color.Black
        Me.RadLabel2.Location = New System.Drawing.Point(85, 35)
        Me.RadLabel2.Name = "RadLabel2"
        '
        '
        '
        Me.RadLabel2.RootElement.AccessibleDescription = Nothing
        Me.RadLabel2.RootElement.AccessibleName = Nothing
        Me.RadLabel2.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadLabel2.RootElement.AngleTransform = 0.0!
        Me.RadLabel2.RootElement.FlipText = False
        Me.RadLabel2.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadLabel2.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadLabel2.RootElement.Text = Nothing
        Me.RadLabel2.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadLabel2.Size = New System.Drawing.Size(205, 19)
        Me.RadLabel2.TabIndex = 50
        Me.RadLabel2.Text = "ValmeRex Upgrade Registration"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(85, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(161, 18)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "UPGRADE VALMEREX"
        '
        'FrmLANRETOUpgradeRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.qsfModuleTop2
        Me.ClientSize = New System.Drawing.Size(433, 370)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.gReg)
        Me.Controls.Add(Me.pInfo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLANRETOUpgradeRegistration"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ValmeRex Upgrade Registration"
        CType(Me.RadSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoUltimate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gReg.ResumeLayout(False)
        Me.gReg.PerformLayout()
        Me.pOption.ResumeLayout(False)
        CType(Me.rdoEnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoPRO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoLite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblConnectServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUpgrade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRegCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pInfo.ResumeLayout(False)
        CType(Me.lblWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadSeparator1 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents rdoUltimate As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents gReg As System.Windows.Forms.GroupBox
    Friend WithEvents pOption As System.Windows.Forms.Panel
    Friend WithEvents rdoEnt As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoPRO As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoLite As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents lblConnectServer As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnUpgrade As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtRegCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pInfo As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblWarning As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
