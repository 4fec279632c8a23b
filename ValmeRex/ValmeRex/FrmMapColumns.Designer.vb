Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMapColumns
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMapColumns))
        Me.gvMapColumns = New Telerik.WinControls.UI.RadGridView()
        Me.pnlButtons = New Telerik.WinControls.UI.RadPanel()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        CType(Me.gvMapColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvMapColumns
        '
        Me.gvMapColumns.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvMapColumns.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvMapColumns, "gvMapColumns")
        Me.gvMapColumns.ForeColor = System.Drawing.Color.Black
        Me.gvMapColumns.MasterTemplate.AllowDeleteRow = False
        Me.gvMapColumns.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        Me.gvMapColumns.Name = "gvMapColumns"
        Me.gvMapColumns.RootElement.AccessibleDescription = resources.GetString("gvMapColumns.RootElement.AccessibleDescription")
        Me.gvMapColumns.RootElement.AccessibleName = resources.GetString("gvMapColumns.RootElement.AccessibleName")
        Me.gvMapColumns.RootElement.Alignment = CType(resources.GetObject("gvMapColumns.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvMapColumns.RootElement.AngleTransform = CType(resources.GetObject("gvMapColumns.RootElement.AngleTransform"), Single)
        Me.gvMapColumns.RootElement.FlipText = CType(resources.GetObject("gvMapColumns.RootElement.FlipText"), Boolean)
        Me.gvMapColumns.RootElement.ForeColor = System.Drawing.Color.Black
        Me.gvMapColumns.RootElement.Margin = CType(resources.GetObject("gvMapColumns.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvMapColumns.RootElement.Padding = CType(resources.GetObject("gvMapColumns.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvMapColumns.RootElement.Text = resources.GetString("gvMapColumns.RootElement.Text")
        Me.gvMapColumns.RootElement.TextOrientation = CType(resources.GetObject("gvMapColumns.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.gvMapColumns.ShowGroupPanel = False
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Controls.Add(Me.btnOK)
        resources.ApplyResources(Me.pnlButtons, "pnlButtons")
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.RootElement.AccessibleDescription = resources.GetString("pnlButtons.RootElement.AccessibleDescription")
        Me.pnlButtons.RootElement.AccessibleName = resources.GetString("pnlButtons.RootElement.AccessibleName")
        Me.pnlButtons.RootElement.Alignment = CType(resources.GetObject("pnlButtons.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.pnlButtons.RootElement.AngleTransform = CType(resources.GetObject("pnlButtons.RootElement.AngleTransform"), Single)
        Me.pnlButtons.RootElement.FlipText = CType(resources.GetObject("pnlButtons.RootElement.FlipText"), Boolean)
        Me.pnlButtons.RootElement.Margin = CType(resources.GetObject("pnlButtons.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.pnlButtons.RootElement.Padding = CType(resources.GetObject("pnlButtons.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.pnlButtons.RootElement.Text = resources.GetString("pnlButtons.RootElement.Text")
        Me.pnlButtons.RootElement.TextOrientation = CType(resources.GetObject("pnlButtons.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RootElement.AccessibleDescription = resources.GetString("btnClose.RootElement.AccessibleDescription")
        Me.btnClose.RootElement.AccessibleName = resources.GetString("btnClose.RootElement.AccessibleName")
        Me.btnClose.RootElement.Alignment = CType(resources.GetObject("btnClose.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnClose.RootElement.AngleTransform = CType(resources.GetObject("btnClose.RootElement.AngleTransform"), Single)
        Me.btnClose.RootElement.FlipText = CType(resources.GetObject("btnClose.RootElement.FlipText"), Boolean)
        Me.btnClose.RootElement.Margin = CType(resources.GetObject("btnClose.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Padding = CType(resources.GetObject("btnClose.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Text = resources.GetString("btnClose.RootElement.Text")
        Me.btnClose.RootElement.TextOrientation = CType(resources.GetObject("btnClose.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnClose.ThemeName = "ControlDefault"
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RootElement.AccessibleDescription = resources.GetString("btnOK.RootElement.AccessibleDescription")
        Me.btnOK.RootElement.AccessibleName = resources.GetString("btnOK.RootElement.AccessibleName")
        Me.btnOK.RootElement.Alignment = CType(resources.GetObject("btnOK.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnOK.RootElement.AngleTransform = CType(resources.GetObject("btnOK.RootElement.AngleTransform"), Single)
        Me.btnOK.RootElement.FlipText = CType(resources.GetObject("btnOK.RootElement.FlipText"), Boolean)
        Me.btnOK.RootElement.Margin = CType(resources.GetObject("btnOK.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnOK.RootElement.Padding = CType(resources.GetObject("btnOK.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnOK.RootElement.Text = resources.GetString("btnOK.RootElement.Text")
        Me.btnOK.RootElement.TextOrientation = CType(resources.GetObject("btnOK.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnOK.ThemeName = "ControlDefault"
        CType(Me.btnOK.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnOK.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'FrmMapColumns
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.gvMapColumns)
        Me.Name = "FrmMapColumns"
        Me.RootElement.AccessibleDescription = resources.GetString("FrmMapColumns.RootElement.AccessibleDescription")
        Me.RootElement.AccessibleName = resources.GetString("FrmMapColumns.RootElement.AccessibleName")
        Me.RootElement.Alignment = CType(resources.GetObject("FrmMapColumns.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RootElement.AngleTransform = CType(resources.GetObject("FrmMapColumns.RootElement.AngleTransform"), Single)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.FlipText = CType(resources.GetObject("FrmMapColumns.RootElement.FlipText"), Boolean)
        Me.RootElement.Margin = CType(resources.GetObject("FrmMapColumns.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RootElement.Padding = CType(resources.GetObject("FrmMapColumns.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RootElement.Text = resources.GetString("FrmMapColumns.RootElement.Text")
        Me.RootElement.TextOrientation = CType(resources.GetObject("FrmMapColumns.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.gvMapColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gvMapColumns As Telerik.WinControls.UI.RadGridView
    Friend WithEvents pnlButtons As Telerik.WinControls.UI.RadPanel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
End Class
End Namespace
