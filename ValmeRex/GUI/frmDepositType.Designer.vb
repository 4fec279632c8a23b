Namespace GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepositType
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDepositType))
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Me.gvDepositType = New Telerik.WinControls.UI.RadGridView()
        Me.lblHeader = New Telerik.WinControls.UI.RadLabel()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExport = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.gvDepositType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lblHeader.SuspendLayout()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvDepositType
        '
        Me.gvDepositType.BackColor = System.Drawing.SystemColors.Control
        Me.gvDepositType.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvDepositType, "gvDepositType")
        Me.gvDepositType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvDepositType.MasterTemplate.AllowDeleteRow = False
        Me.gvDepositType.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn2.EnableExpressionEditor = False
        resources.ApplyResources(GridViewTextBoxColumn2, "GridViewTextBoxColumn2")
        GridViewTextBoxColumn2.Name = "colDepositType"
        GridViewTextBoxColumn2.Width = 762
        Me.gvDepositType.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn2})
        Me.gvDepositType.MasterTemplate.EnableGrouping = False
        Me.gvDepositType.Name = "gvDepositType"
        '
        '
        '
        Me.gvDepositType.RootElement.AccessibleDescription = resources.GetString("gvDepositType.RootElement.AccessibleDescription")
        Me.gvDepositType.RootElement.AccessibleName = resources.GetString("gvDepositType.RootElement.AccessibleName")
        Me.gvDepositType.RootElement.Alignment = CType(resources.GetObject("gvDepositType.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvDepositType.RootElement.AngleTransform = CType(resources.GetObject("gvDepositType.RootElement.AngleTransform"), Single)
        Me.gvDepositType.RootElement.FlipText = CType(resources.GetObject("gvDepositType.RootElement.FlipText"), Boolean)
        Me.gvDepositType.RootElement.Margin = CType(resources.GetObject("gvDepositType.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvDepositType.RootElement.Padding = CType(resources.GetObject("gvDepositType.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvDepositType.RootElement.Text = resources.GetString("gvDepositType.RootElement.Text")
        Me.gvDepositType.RootElement.TextOrientation = CType(resources.GetObject("gvDepositType.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.gvDepositType.ShowGroupPanel = False
        '
        'lblHeader
        '
        resources.ApplyResources(Me.lblHeader, "lblHeader")
        Me.lblHeader.Controls.Add(Me.lblHearder2)
        Me.lblHeader.Controls.Add(Me.lblHeader1)
        Me.lblHeader.Name = "lblHeader"
        '
        '
        '
        Me.lblHeader.RootElement.AccessibleDescription = resources.GetString("lblHeader.RootElement.AccessibleDescription")
        Me.lblHeader.RootElement.AccessibleName = resources.GetString("lblHeader.RootElement.AccessibleName")
        Me.lblHeader.RootElement.Alignment = CType(resources.GetObject("lblHeader.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblHeader.RootElement.AngleTransform = CType(resources.GetObject("lblHeader.RootElement.AngleTransform"), Single)
        Me.lblHeader.RootElement.FlipText = CType(resources.GetObject("lblHeader.RootElement.FlipText"), Boolean)
        Me.lblHeader.RootElement.Margin = CType(resources.GetObject("lblHeader.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblHeader.RootElement.Padding = CType(resources.GetObject("lblHeader.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblHeader.RootElement.Text = resources.GetString("lblHeader.RootElement.Text")
        Me.lblHeader.RootElement.TextOrientation = CType(resources.GetObject("lblHeader.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnExport)
        Me.Panel1.Controls.Add(Me.btnClose)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'btnExport
        '
        resources.ApplyResources(Me.btnExport, "btnExport")
        Me.btnExport.Name = "btnExport"
        '
        '
        '
        Me.btnExport.RootElement.AccessibleDescription = resources.GetString("btnExport.RootElement.AccessibleDescription")
        Me.btnExport.RootElement.AccessibleName = resources.GetString("btnExport.RootElement.AccessibleName")
        Me.btnExport.RootElement.Alignment = CType(resources.GetObject("btnExport.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnExport.RootElement.AngleTransform = CType(resources.GetObject("btnExport.RootElement.AngleTransform"), Single)
        Me.btnExport.RootElement.FlipText = CType(resources.GetObject("btnExport.RootElement.FlipText"), Boolean)
        Me.btnExport.RootElement.Margin = CType(resources.GetObject("btnExport.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnExport.RootElement.Padding = CType(resources.GetObject("btnExport.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnExport.RootElement.Text = resources.GetString("btnExport.RootElement.Text")
        Me.btnExport.RootElement.TextOrientation = CType(resources.GetObject("btnExport.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnExport.ThemeName = "ControlDefault"
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnClose
        '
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
        Me.btnClose.ThemeName = "ControlDefault"
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'frmDepositType
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gvDepositType)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblHeader)
        Me.Name = "frmDepositType"
        CType(Me.gvDepositType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblHeader.ResumeLayout(False)
        Me.lblHeader.PerformLayout()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHeader As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents gvDepositType As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnExport As Telerik.WinControls.UI.RadButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label

End Class
End Namespace
