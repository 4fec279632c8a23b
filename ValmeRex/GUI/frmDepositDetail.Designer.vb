Namespace GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepositDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDepositDetail))
        Me.gvDeposit = New Telerik.WinControls.UI.RadGridView()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnSaveLayout = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        CType(Me.gvDeposit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvDeposit
        '
        Me.gvDeposit.BackColor = System.Drawing.SystemColors.Control
        Me.gvDeposit.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvDeposit, "gvDeposit")
        Me.gvDeposit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvDeposit.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        Me.gvDeposit.MasterTemplate.EnableGrouping = False
        Me.gvDeposit.Name = "gvDeposit"
        '
        '
        '
        Me.gvDeposit.RootElement.AccessibleDescription = resources.GetString("gvDeposit.RootElement.AccessibleDescription")
        Me.gvDeposit.RootElement.AccessibleName = resources.GetString("gvDeposit.RootElement.AccessibleName")
        Me.gvDeposit.RootElement.Alignment = CType(resources.GetObject("gvDeposit.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvDeposit.RootElement.AngleTransform = CType(resources.GetObject("gvDeposit.RootElement.AngleTransform"), Single)
        Me.gvDeposit.RootElement.FlipText = CType(resources.GetObject("gvDeposit.RootElement.FlipText"), Boolean)
        Me.gvDeposit.RootElement.Margin = CType(resources.GetObject("gvDeposit.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvDeposit.RootElement.Padding = CType(resources.GetObject("gvDeposit.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvDeposit.RootElement.Text = resources.GetString("gvDeposit.RootElement.Text")
        Me.gvDeposit.RootElement.TextOrientation = CType(resources.GetObject("gvDeposit.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.gvDeposit.ShowGroupPanel = False
        Me.gvDeposit.ThemeName = "ControlDefault"
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlButtons.Controls.Add(Me.btnSave)
        Me.pnlButtons.Controls.Add(Me.btnSaveLayout)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        resources.ApplyResources(Me.pnlButtons, "pnlButtons")
        Me.pnlButtons.Name = "pnlButtons"
        '
        'btnSave
        '
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        '
        '
        '
        Me.btnSave.RootElement.AccessibleDescription = resources.GetString("btnSave.RootElement.AccessibleDescription")
        Me.btnSave.RootElement.AccessibleName = resources.GetString("btnSave.RootElement.AccessibleName")
        Me.btnSave.RootElement.Alignment = CType(resources.GetObject("btnSave.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSave.RootElement.AngleTransform = CType(resources.GetObject("btnSave.RootElement.AngleTransform"), Single)
        Me.btnSave.RootElement.FlipText = CType(resources.GetObject("btnSave.RootElement.FlipText"), Boolean)
        Me.btnSave.RootElement.Margin = CType(resources.GetObject("btnSave.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSave.RootElement.Padding = CType(resources.GetObject("btnSave.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSave.RootElement.Text = resources.GetString("btnSave.RootElement.Text")
        Me.btnSave.RootElement.TextOrientation = CType(resources.GetObject("btnSave.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnSave.ThemeName = "ControlDefault"
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnSaveLayout
        '
        resources.ApplyResources(Me.btnSaveLayout, "btnSaveLayout")
        Me.btnSaveLayout.Name = "btnSaveLayout"
        '
        '
        '
        Me.btnSaveLayout.RootElement.AccessibleDescription = resources.GetString("btnSaveLayout.RootElement.AccessibleDescription")
        Me.btnSaveLayout.RootElement.AccessibleName = resources.GetString("btnSaveLayout.RootElement.AccessibleName")
        Me.btnSaveLayout.RootElement.Alignment = CType(resources.GetObject("btnSaveLayout.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSaveLayout.RootElement.AngleTransform = CType(resources.GetObject("btnSaveLayout.RootElement.AngleTransform"), Single)
        Me.btnSaveLayout.RootElement.FlipText = CType(resources.GetObject("btnSaveLayout.RootElement.FlipText"), Boolean)
        Me.btnSaveLayout.RootElement.Margin = CType(resources.GetObject("btnSaveLayout.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSaveLayout.RootElement.Padding = CType(resources.GetObject("btnSaveLayout.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSaveLayout.RootElement.Text = resources.GetString("btnSaveLayout.RootElement.Text")
        Me.btnSaveLayout.RootElement.TextOrientation = CType(resources.GetObject("btnSaveLayout.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnSaveLayout.ThemeName = "ControlDefault"
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnClose
        '
        Me.btnClose.AllowShowFocusCues = False
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        '
        '
        '
        Me.btnClose.RootElement.AccessibleDescription = resources.GetString("btnClose.RootElement.AccessibleDescription")
        Me.btnClose.RootElement.AccessibleName = resources.GetString("btnClose.RootElement.AccessibleName")
        Me.btnClose.RootElement.Alignment = CType(resources.GetObject("btnClose.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnClose.RootElement.AngleTransform = CType(resources.GetObject("btnClose.RootElement.AngleTransform"), Single)
        Me.btnClose.RootElement.FlipText = CType(resources.GetObject("btnClose.RootElement.FlipText"), Boolean)
        Me.btnClose.RootElement.Margin = CType(resources.GetObject("btnClose.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Padding = CType(resources.GetObject("btnClose.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Text = resources.GetString("btnClose.RootElement.Text")
        Me.btnClose.RootElement.TextOrientation = CType(resources.GetObject("btnClose.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnClose.TabStop = False
        Me.btnClose.ThemeName = "ControlDefault"
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text2")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'lblHearder2
        '
        resources.ApplyResources(Me.lblHearder2, "lblHearder2")
        Me.lblHearder2.BackColor = System.Drawing.Color.Transparent
        Me.lblHearder2.ForeColor = System.Drawing.Color.Black
        Me.lblHearder2.Name = "lblHearder2"
        '
        '
        '
        Me.lblHearder2.RootElement.AccessibleDescription = resources.GetString("lblHearder2.RootElement.AccessibleDescription")
        Me.lblHearder2.RootElement.AccessibleName = resources.GetString("lblHearder2.RootElement.AccessibleName")
        Me.lblHearder2.RootElement.Alignment = CType(resources.GetObject("lblHearder2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblHearder2.RootElement.AngleTransform = CType(resources.GetObject("lblHearder2.RootElement.AngleTransform"), Single)
        Me.lblHearder2.RootElement.FlipText = CType(resources.GetObject("lblHearder2.RootElement.FlipText"), Boolean)
        Me.lblHearder2.RootElement.Margin = CType(resources.GetObject("lblHearder2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblHearder2.RootElement.Padding = CType(resources.GetObject("lblHearder2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblHearder2.RootElement.Text = resources.GetString("lblHearder2.RootElement.Text")
        Me.lblHearder2.RootElement.TextOrientation = CType(resources.GetObject("lblHearder2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'lblHeader1
        '
        resources.ApplyResources(Me.lblHeader1, "lblHeader1")
        Me.lblHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader1.ForeColor = System.Drawing.Color.Black
        Me.lblHeader1.Name = "lblHeader1"
        '
        'frmDepositDetail
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.gvDeposit)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "frmDepositDetail"
        CType(Me.gvDeposit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents gvDeposit As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSaveLayout As Telerik.WinControls.UI.RadButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
End Class
End Namespace
