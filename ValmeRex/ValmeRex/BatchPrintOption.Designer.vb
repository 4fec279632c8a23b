Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchPrintOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchPrintOption))
        Me.rdoSequence = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoAll = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoPerCheque = New Telerik.WinControls.UI.RadRadioButton()
        Me.pnlButtons = New Telerik.WinControls.UI.RadPanel()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        Me.UCFrom = New ValmeRex.NumericControl()
        Me.UCTO = New ValmeRex.NumericControl()
        CType(Me.rdoSequence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.rdoPerCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rdoSequence
        '
        Me.rdoSequence.BackColor = System.Drawing.Color.Transparent
        Me.rdoSequence.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rdoSequence.Location = New System.Drawing.Point(21, 70)
        Me.rdoSequence.Name = "rdoSequence"
        '
        '
        '
        Me.rdoSequence.RootElement.AccessibleDescription = Nothing
        Me.rdoSequence.RootElement.AccessibleName = Nothing
        Me.rdoSequence.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoSequence.RootElement.AngleTransform = 0!
        Me.rdoSequence.RootElement.FlipText = False
        Me.rdoSequence.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoSequence.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoSequence.RootElement.Text = Nothing
        Me.rdoSequence.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoSequence.Size = New System.Drawing.Size(138, 18)
        Me.rdoSequence.TabIndex = 4
        Me.rdoSequence.Text = "PRINT BY SEQUENCE"
        '
        'rdoAll
        '
        Me.rdoAll.BackColor = System.Drawing.Color.Transparent
        Me.rdoAll.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rdoAll.Location = New System.Drawing.Point(21, 23)
        Me.rdoAll.Name = "rdoAll"
        '
        '
        '
        Me.rdoAll.RootElement.AccessibleDescription = Nothing
        Me.rdoAll.RootElement.AccessibleName = Nothing
        Me.rdoAll.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoAll.RootElement.AngleTransform = 0!
        Me.rdoAll.RootElement.FlipText = False
        Me.rdoAll.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoAll.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoAll.RootElement.Text = Nothing
        Me.rdoAll.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoAll.Size = New System.Drawing.Size(97, 18)
        Me.rdoAll.TabIndex = 3
        Me.rdoAll.TabStop = True
        Me.rdoAll.Text = "ALL CHEQUES"
        Me.rdoAll.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'RadLabel6
        '
        Me.RadLabel6.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel6.Location = New System.Drawing.Point(156, 54)
        Me.RadLabel6.Name = "RadLabel6"
        '
        '
        '
        Me.RadLabel6.RootElement.AccessibleDescription = Nothing
        Me.RadLabel6.RootElement.AccessibleName = Nothing
        Me.RadLabel6.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadLabel6.RootElement.AngleTransform = 0!
        Me.RadLabel6.RootElement.FlipText = False
        Me.RadLabel6.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadLabel6.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadLabel6.RootElement.Text = Nothing
        Me.RadLabel6.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadLabel6.Size = New System.Drawing.Size(40, 17)
        Me.RadLabel6.TabIndex = 13
        Me.RadLabel6.Text = "FROM:"
        '
        'RadLabel1
        '
        Me.RadLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel1.Location = New System.Drawing.Point(222, 55)
        Me.RadLabel1.Name = "RadLabel1"
        '
        '
        '
        Me.RadLabel1.RootElement.AccessibleDescription = Nothing
        Me.RadLabel1.RootElement.AccessibleName = Nothing
        Me.RadLabel1.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadLabel1.RootElement.AngleTransform = 0!
        Me.RadLabel1.RootElement.FlipText = False
        Me.RadLabel1.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadLabel1.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadLabel1.RootElement.Text = Nothing
        Me.RadLabel1.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadLabel1.Size = New System.Drawing.Size(25, 17)
        Me.RadLabel1.TabIndex = 15
        Me.RadLabel1.Text = "TO:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.rdoPerCheque)
        Me.GroupBox1.Controls.Add(Me.rdoAll)
        Me.GroupBox1.Controls.Add(Me.UCFrom)
        Me.GroupBox1.Controls.Add(Me.RadLabel6)
        Me.GroupBox1.Controls.Add(Me.UCTO)
        Me.GroupBox1.Controls.Add(Me.RadLabel1)
        Me.GroupBox1.Controls.Add(Me.rdoSequence)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(341, 101)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PRINT OPTIONS"
        '
        'rdoPerCheque
        '
        Me.rdoPerCheque.BackColor = System.Drawing.Color.Transparent
        Me.rdoPerCheque.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.rdoPerCheque.Location = New System.Drawing.Point(156, 23)
        Me.rdoPerCheque.Name = "rdoPerCheque"
        '
        '
        '
        Me.rdoPerCheque.RootElement.AccessibleDescription = Nothing
        Me.rdoPerCheque.RootElement.AccessibleName = Nothing
        Me.rdoPerCheque.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.rdoPerCheque.RootElement.AngleTransform = 0!
        Me.rdoPerCheque.RootElement.FlipText = False
        Me.rdoPerCheque.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoPerCheque.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.rdoPerCheque.RootElement.Text = Nothing
        Me.rdoPerCheque.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.rdoPerCheque.Size = New System.Drawing.Size(126, 18)
        Me.rdoPerCheque.TabIndex = 16
        Me.rdoPerCheque.Text = "PRINT PER CHEQUE"
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Controls.Add(Me.btnOK)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlButtons.Location = New System.Drawing.Point(0, 127)
        Me.pnlButtons.Name = "pnlButtons"
        '
        '
        '
        Me.pnlButtons.RootElement.AccessibleDescription = Nothing
        Me.pnlButtons.RootElement.AccessibleName = Nothing
        Me.pnlButtons.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.pnlButtons.RootElement.AngleTransform = 0!
        Me.pnlButtons.RootElement.FlipText = False
        Me.pnlButtons.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlButtons.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.pnlButtons.RootElement.Text = Nothing
        Me.pnlButtons.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.pnlButtons.Size = New System.Drawing.Size(365, 24)
        Me.pnlButtons.TabIndex = 18
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(256, 0)
        Me.btnClose.Name = "btnClose"
        '
        '
        '
        Me.btnClose.RootElement.AccessibleDescription = Nothing
        Me.btnClose.RootElement.AccessibleName = Nothing
        Me.btnClose.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnClose.RootElement.AngleTransform = 0!
        Me.btnClose.RootElement.FlipText = False
        Me.btnClose.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClose.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnClose.RootElement.Text = Nothing
        Me.btnClose.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnClose.Size = New System.Drawing.Size(109, 24)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "CANCEL | CL&OSE"
        Me.btnClose.ThemeName = "ControlDefault"
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = "CANCEL | CL&OSE"
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnOK
        '
        Me.btnOK.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(0, 0)
        Me.btnOK.Name = "btnOK"
        '
        '
        '
        Me.btnOK.RootElement.AccessibleDescription = Nothing
        Me.btnOK.RootElement.AccessibleName = Nothing
        Me.btnOK.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnOK.RootElement.AngleTransform = 0!
        Me.btnOK.RootElement.FlipText = False
        Me.btnOK.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOK.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnOK.RootElement.Text = Nothing
        Me.btnOK.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnOK.Size = New System.Drawing.Size(61, 24)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "&OK"
        Me.btnOK.ThemeName = "ControlDefault"
        CType(Me.btnOK.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = "&OK"
        CType(Me.btnOK.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'UCFrom
        '
        Me.UCFrom.Enabled = False
        Me.UCFrom.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.UCFrom.Location = New System.Drawing.Point(156, 70)
        Me.UCFrom.Name = "UCFrom"
        Me.UCFrom.Size = New System.Drawing.Size(57, 20)
        Me.UCFrom.TabIndex = 12
        '
        'UCTO
        '
        Me.UCTO.Enabled = False
        Me.UCTO.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.UCTO.Location = New System.Drawing.Point(222, 70)
        Me.UCTO.Name = "UCTO"
        Me.UCTO.Size = New System.Drawing.Size(57, 20)
        Me.UCTO.TabIndex = 14
        '
        'BatchPrintOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(365, 151)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Gray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "BatchPrintOption"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Option"
        CType(Me.rdoSequence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.rdoPerCheque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rdoSequence As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoAll As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents UCFrom As ValmeRex.NumericControl
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCTO As ValmeRex.NumericControl
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlButtons As Telerik.WinControls.UI.RadPanel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents rdoPerCheque As Telerik.WinControls.UI.RadRadioButton
End Class
End Namespace
