Namespace GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAmountFormat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAmountFormat))
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewCheckBoxColumn1 As Telerik.WinControls.UI.GridViewCheckBoxColumn = New Telerik.WinControls.UI.GridViewCheckBoxColumn
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Me.gvAmountFormat = New Telerik.WinControls.UI.RadGridView
        Me.pButton = New System.Windows.Forms.Panel
        Me.btnSaveLayout = New Telerik.WinControls.UI.RadButton
        Me.btnClose = New Telerik.WinControls.UI.RadButton
        CType(Me.gvAmountFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvAmountFormat
        '
        Me.gvAmountFormat.BackColor = System.Drawing.SystemColors.Control
        Me.gvAmountFormat.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvAmountFormat, "gvAmountFormat")
        Me.gvAmountFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvAmountFormat.MasterTemplate.AllowAddNewRow = False
        Me.gvAmountFormat.MasterTemplate.AllowDeleteRow = False
        Me.gvAmountFormat.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn1.EnableExpressionEditor = False
        resources.ApplyResources(GridViewTextBoxColumn1, "GridViewTextBoxColumn1")
        GridViewTextBoxColumn1.IsVisible = False
        GridViewTextBoxColumn1.Name = "column3"
        GridViewTextBoxColumn1.Width = 46
        GridViewCheckBoxColumn1.EnableExpressionEditor = False
        GridViewCheckBoxColumn1.MinWidth = 20
        GridViewCheckBoxColumn1.Name = "column4"
        GridViewCheckBoxColumn1.Width = 59
        GridViewTextBoxColumn2.EnableExpressionEditor = False
        resources.ApplyResources(GridViewTextBoxColumn2, "GridViewTextBoxColumn2")
        GridViewTextBoxColumn2.Name = "colAmtFormat"
        GridViewTextBoxColumn2.ReadOnly = True
        GridViewTextBoxColumn2.Width = 444
        GridViewTextBoxColumn3.EnableExpressionEditor = False
        resources.ApplyResources(GridViewTextBoxColumn3, "GridViewTextBoxColumn3")
        GridViewTextBoxColumn3.Name = "colCreateBy"
        GridViewTextBoxColumn3.ReadOnly = True
        GridViewTextBoxColumn3.Width = 119
        Me.gvAmountFormat.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn1, GridViewCheckBoxColumn1, GridViewTextBoxColumn2, GridViewTextBoxColumn3})
        Me.gvAmountFormat.MasterTemplate.EnableGrouping = False
        Me.gvAmountFormat.Name = "gvAmountFormat"
        Me.gvAmountFormat.RootElement.AccessibleDescription = resources.GetString("gvAmountFormat.RootElement.AccessibleDescription")
        Me.gvAmountFormat.RootElement.AccessibleName = resources.GetString("gvAmountFormat.RootElement.AccessibleName")
        Me.gvAmountFormat.RootElement.Alignment = CType(resources.GetObject("gvAmountFormat.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvAmountFormat.RootElement.AngleTransform = CType(resources.GetObject("gvAmountFormat.RootElement.AngleTransform"), Single)
        Me.gvAmountFormat.RootElement.FlipText = CType(resources.GetObject("gvAmountFormat.RootElement.FlipText"), Boolean)
        Me.gvAmountFormat.RootElement.Margin = CType(resources.GetObject("gvAmountFormat.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvAmountFormat.RootElement.Padding = CType(resources.GetObject("gvAmountFormat.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvAmountFormat.RootElement.Text = resources.GetString("gvAmountFormat.RootElement.Text")
        Me.gvAmountFormat.RootElement.TextOrientation = CType(resources.GetObject("gvAmountFormat.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.gvAmountFormat.ShowGroupPanel = False
        '
        'pButton
        '
        Me.pButton.BackColor = System.Drawing.Color.Transparent
        Me.pButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pButton.Controls.Add(Me.btnSaveLayout)
        Me.pButton.Controls.Add(Me.btnClose)
        resources.ApplyResources(Me.pButton, "pButton")
        Me.pButton.Name = "pButton"
        '
        'btnSaveLayout
        '
        Me.btnSaveLayout.AllowShowFocusCues = False
        resources.ApplyResources(Me.btnSaveLayout, "btnSaveLayout")
        Me.btnSaveLayout.Name = "btnSaveLayout"
        Me.btnSaveLayout.RootElement.AccessibleDescription = resources.GetString("btnSaveLayout.RootElement.AccessibleDescription")
        Me.btnSaveLayout.RootElement.AccessibleName = resources.GetString("btnSaveLayout.RootElement.AccessibleName")
        Me.btnSaveLayout.RootElement.Alignment = CType(resources.GetObject("btnSaveLayout.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSaveLayout.RootElement.AngleTransform = CType(resources.GetObject("btnSaveLayout.RootElement.AngleTransform"), Single)
        Me.btnSaveLayout.RootElement.FlipText = CType(resources.GetObject("btnSaveLayout.RootElement.FlipText"), Boolean)
        Me.btnSaveLayout.RootElement.Margin = CType(resources.GetObject("btnSaveLayout.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSaveLayout.RootElement.Padding = CType(resources.GetObject("btnSaveLayout.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSaveLayout.RootElement.Text = resources.GetString("btnSaveLayout.RootElement.Text")
        Me.btnSaveLayout.RootElement.TextOrientation = CType(resources.GetObject("btnSaveLayout.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnSaveLayout.TabStop = False
        Me.btnSaveLayout.ThemeName = "ControlDefault"
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnClose
        '
        Me.btnClose.AllowShowFocusCues = False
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
        Me.btnClose.TabStop = False
        Me.btnClose.ThemeName = "ControlDefault"
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'frmAmountFormat
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gvAmountFormat)
        Me.Controls.Add(Me.pButton)
        Me.Name = "frmAmountFormat"
        CType(Me.gvAmountFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnSaveLayout As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents gvAmountFormat As Telerik.WinControls.UI.RadGridView

End Class
End Namespace
