Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfigDepositReceipt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfigDepositReceipt))
        Me.chkDeptRpt = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadPanel1 = New Telerik.WinControls.UI.RadPanel()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.RadPanel2 = New Telerik.WinControls.UI.RadPanel()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        CType(Me.chkDeptRpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel1.SuspendLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel2.SuspendLayout()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkDeptRpt
        '
        resources.ApplyResources(Me.chkDeptRpt, "chkDeptRpt")
        Me.chkDeptRpt.Name = "chkDeptRpt"
        '
        '
        '
        Me.chkDeptRpt.RootElement.AccessibleDescription = resources.GetString("chkDeptRpt.RootElement.AccessibleDescription")
        Me.chkDeptRpt.RootElement.AccessibleName = resources.GetString("chkDeptRpt.RootElement.AccessibleName")
        Me.chkDeptRpt.RootElement.Alignment = CType(resources.GetObject("chkDeptRpt.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkDeptRpt.RootElement.AngleTransform = CType(resources.GetObject("chkDeptRpt.RootElement.AngleTransform"), Single)
        Me.chkDeptRpt.RootElement.FlipText = CType(resources.GetObject("chkDeptRpt.RootElement.FlipText"), Boolean)
        Me.chkDeptRpt.RootElement.Margin = CType(resources.GetObject("chkDeptRpt.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkDeptRpt.RootElement.Padding = CType(resources.GetObject("chkDeptRpt.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkDeptRpt.RootElement.Text = resources.GetString("chkDeptRpt.RootElement.Text")
        Me.chkDeptRpt.RootElement.TextOrientation = CType(resources.GetObject("chkDeptRpt.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadPanel1
        '
        Me.RadPanel1.BackColor = System.Drawing.Color.Transparent
        Me.RadPanel1.Controls.Add(Me.chkDeptRpt)
        resources.ApplyResources(Me.RadPanel1, "RadPanel1")
        Me.RadPanel1.Name = "RadPanel1"
        '
        '
        '
        Me.RadPanel1.RootElement.AccessibleDescription = resources.GetString("RadPanel1.RootElement.AccessibleDescription")
        Me.RadPanel1.RootElement.AccessibleName = resources.GetString("RadPanel1.RootElement.AccessibleName")
        Me.RadPanel1.RootElement.Alignment = CType(resources.GetObject("RadPanel1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadPanel1.RootElement.AngleTransform = CType(resources.GetObject("RadPanel1.RootElement.AngleTransform"), Single)
        Me.RadPanel1.RootElement.FlipText = CType(resources.GetObject("RadPanel1.RootElement.FlipText"), Boolean)
        Me.RadPanel1.RootElement.Margin = CType(resources.GetObject("RadPanel1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadPanel1.RootElement.Padding = CType(resources.GetObject("RadPanel1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadPanel1.RootElement.Text = resources.GetString("RadPanel1.RootElement.Text")
        Me.RadPanel1.RootElement.TextOrientation = CType(resources.GetObject("RadPanel1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        '
        '
        '
        Me.btnCancel.RootElement.AccessibleDescription = resources.GetString("btnCancel.RootElement.AccessibleDescription")
        Me.btnCancel.RootElement.AccessibleName = resources.GetString("btnCancel.RootElement.AccessibleName")
        Me.btnCancel.RootElement.Alignment = CType(resources.GetObject("btnCancel.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnCancel.RootElement.AngleTransform = CType(resources.GetObject("btnCancel.RootElement.AngleTransform"), Single)
        Me.btnCancel.RootElement.FlipText = CType(resources.GetObject("btnCancel.RootElement.FlipText"), Boolean)
        Me.btnCancel.RootElement.Margin = CType(resources.GetObject("btnCancel.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnCancel.RootElement.Padding = CType(resources.GetObject("btnCancel.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnCancel.RootElement.Text = resources.GetString("btnCancel.RootElement.Text")
        Me.btnCancel.RootElement.TextOrientation = CType(resources.GetObject("btnCancel.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadPanel2
        '
        Me.RadPanel2.BackColor = System.Drawing.Color.Transparent
        Me.RadPanel2.Controls.Add(Me.btnOK)
        Me.RadPanel2.Controls.Add(Me.btnCancel)
        resources.ApplyResources(Me.RadPanel2, "RadPanel2")
        Me.RadPanel2.Name = "RadPanel2"
        '
        '
        '
        Me.RadPanel2.RootElement.AccessibleDescription = resources.GetString("RadPanel2.RootElement.AccessibleDescription")
        Me.RadPanel2.RootElement.AccessibleName = resources.GetString("RadPanel2.RootElement.AccessibleName")
        Me.RadPanel2.RootElement.Alignment = CType(resources.GetObject("RadPanel2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadPanel2.RootElement.AngleTransform = CType(resources.GetObject("RadPanel2.RootElement.AngleTransform"), Single)
        Me.RadPanel2.RootElement.FlipText = CType(resources.GetObject("RadPanel2.RootElement.FlipText"), Boolean)
        Me.RadPanel2.RootElement.Margin = CType(resources.GetObject("RadPanel2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadPanel2.RootElement.Padding = CType(resources.GetObject("RadPanel2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadPanel2.RootElement.Text = resources.GetString("RadPanel2.RootElement.Text")
        Me.RadPanel2.RootElement.TextOrientation = CType(resources.GetObject("RadPanel2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        '
        '
        '
        Me.btnOK.RootElement.AccessibleDescription = resources.GetString("btnOK.RootElement.AccessibleDescription")
        Me.btnOK.RootElement.AccessibleName = resources.GetString("btnOK.RootElement.AccessibleName")
        Me.btnOK.RootElement.Alignment = CType(resources.GetObject("btnOK.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnOK.RootElement.AngleTransform = CType(resources.GetObject("btnOK.RootElement.AngleTransform"), Single)
        Me.btnOK.RootElement.FlipText = CType(resources.GetObject("btnOK.RootElement.FlipText"), Boolean)
        Me.btnOK.RootElement.Margin = CType(resources.GetObject("btnOK.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnOK.RootElement.Padding = CType(resources.GetObject("btnOK.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnOK.RootElement.Text = resources.GetString("btnOK.RootElement.Text")
        Me.btnOK.RootElement.TextOrientation = CType(resources.GetObject("btnOK.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'FrmConfigDepositReceipt
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadPanel2)
        Me.Controls.Add(Me.RadPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConfigDepositReceipt"
        '
        '
        '
        Me.RootElement.AccessibleDescription = resources.GetString("FrmConfigDepositReceipt.RootElement.AccessibleDescription")
        Me.RootElement.AccessibleName = resources.GetString("FrmConfigDepositReceipt.RootElement.AccessibleName")
        Me.RootElement.Alignment = CType(resources.GetObject("FrmConfigDepositReceipt.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RootElement.AngleTransform = CType(resources.GetObject("FrmConfigDepositReceipt.RootElement.AngleTransform"), Single)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.FlipText = CType(resources.GetObject("FrmConfigDepositReceipt.RootElement.FlipText"), Boolean)
        Me.RootElement.Margin = CType(resources.GetObject("FrmConfigDepositReceipt.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RootElement.Padding = CType(resources.GetObject("FrmConfigDepositReceipt.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RootElement.Text = resources.GetString("FrmConfigDepositReceipt.RootElement.Text")
        Me.RootElement.TextOrientation = CType(resources.GetObject("FrmConfigDepositReceipt.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.chkDeptRpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPanel1.ResumeLayout(False)
        Me.RadPanel1.PerformLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPanel2.ResumeLayout(False)
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkDeptRpt As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadPanel2 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
End Class
End Namespace
