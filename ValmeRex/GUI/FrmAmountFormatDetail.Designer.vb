Namespace GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAmountFormatDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAmountFormatDetail))
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn4 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Me.gvAmountFormat = New Telerik.WinControls.UI.RadGridView
        Me.pAmtFormat = New Telerik.WinControls.UI.RadPanel
        Me.txtAmtFormatName = New Telerik.WinControls.UI.RadTextBox
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel
        Me.ddlNumberFormat = New Telerik.WinControls.UI.RadDropDownList
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel
        Me.txtNoofDigit = New Telerik.WinControls.UI.RadTextBox
        Me.pButton = New System.Windows.Forms.Panel
        Me.btnClose = New Telerik.WinControls.UI.RadButton
        Me.btnAdd = New Telerik.WinControls.UI.RadButton
        CType(Me.gvAmountFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pAmtFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pAmtFormat.SuspendLayout()
        CType(Me.txtAmtFormatName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvAmountFormat
        '
        Me.gvAmountFormat.BackColor = System.Drawing.SystemColors.Control
        Me.gvAmountFormat.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvAmountFormat, "gvAmountFormat")
        Me.gvAmountFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvAmountFormat.MasterTemplate.AllowColumnReorder = False
        Me.gvAmountFormat.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        resources.ApplyResources(GridViewTextBoxColumn1, "GridViewTextBoxColumn1")
        GridViewTextBoxColumn1.IsVisible = False
        GridViewTextBoxColumn1.Name = "column2"
        GridViewTextBoxColumn1.Width = 46
        GridViewTextBoxColumn2.EnableExpressionEditor = False
        resources.ApplyResources(GridViewTextBoxColumn2, "GridViewTextBoxColumn2")
        GridViewTextBoxColumn2.Name = "colDefault"
        GridViewTextBoxColumn2.Width = 258
        GridViewTextBoxColumn3.EnableExpressionEditor = False
        resources.ApplyResources(GridViewTextBoxColumn3, "GridViewTextBoxColumn3")
        GridViewTextBoxColumn3.Name = "colReplace"
        GridViewTextBoxColumn3.Width = 103
        GridViewTextBoxColumn4.EnableExpressionEditor = False
        resources.ApplyResources(GridViewTextBoxColumn4, "GridViewTextBoxColumn4")
        GridViewTextBoxColumn4.Name = "column1"
        GridViewTextBoxColumn4.Width = 104
        Me.gvAmountFormat.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn1, GridViewTextBoxColumn2, GridViewTextBoxColumn3, GridViewTextBoxColumn4})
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
        'pAmtFormat
        '
        Me.pAmtFormat.Controls.Add(Me.txtAmtFormatName)
        Me.pAmtFormat.Controls.Add(Me.RadLabel1)
        Me.pAmtFormat.Controls.Add(Me.RadLabel2)
        Me.pAmtFormat.Controls.Add(Me.ddlNumberFormat)
        Me.pAmtFormat.Controls.Add(Me.RadLabel3)
        Me.pAmtFormat.Controls.Add(Me.txtNoofDigit)
        resources.ApplyResources(Me.pAmtFormat, "pAmtFormat")
        Me.pAmtFormat.Name = "pAmtFormat"
        Me.pAmtFormat.RootElement.AccessibleDescription = resources.GetString("pAmtFormat.RootElement.AccessibleDescription")
        Me.pAmtFormat.RootElement.AccessibleName = resources.GetString("pAmtFormat.RootElement.AccessibleName")
        Me.pAmtFormat.RootElement.Alignment = CType(resources.GetObject("pAmtFormat.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.pAmtFormat.RootElement.AngleTransform = CType(resources.GetObject("pAmtFormat.RootElement.AngleTransform"), Single)
        Me.pAmtFormat.RootElement.FlipText = CType(resources.GetObject("pAmtFormat.RootElement.FlipText"), Boolean)
        Me.pAmtFormat.RootElement.Margin = CType(resources.GetObject("pAmtFormat.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.pAmtFormat.RootElement.Padding = CType(resources.GetObject("pAmtFormat.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.pAmtFormat.RootElement.Text = resources.GetString("pAmtFormat.RootElement.Text")
        Me.pAmtFormat.RootElement.TextOrientation = CType(resources.GetObject("pAmtFormat.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtAmtFormatName
        '
        resources.ApplyResources(Me.txtAmtFormatName, "txtAmtFormatName")
        Me.txtAmtFormatName.Name = "txtAmtFormatName"
        Me.txtAmtFormatName.RootElement.AccessibleDescription = resources.GetString("txtAmtFormatName.RootElement.AccessibleDescription")
        Me.txtAmtFormatName.RootElement.AccessibleName = resources.GetString("txtAmtFormatName.RootElement.AccessibleName")
        Me.txtAmtFormatName.RootElement.Alignment = CType(resources.GetObject("txtAmtFormatName.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtAmtFormatName.RootElement.AngleTransform = CType(resources.GetObject("txtAmtFormatName.RootElement.AngleTransform"), Single)
        Me.txtAmtFormatName.RootElement.FlipText = CType(resources.GetObject("txtAmtFormatName.RootElement.FlipText"), Boolean)
        Me.txtAmtFormatName.RootElement.Margin = CType(resources.GetObject("txtAmtFormatName.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtAmtFormatName.RootElement.Padding = CType(resources.GetObject("txtAmtFormatName.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtAmtFormatName.RootElement.Text = resources.GetString("txtAmtFormatName.RootElement.Text")
        Me.txtAmtFormatName.RootElement.TextOrientation = CType(resources.GetObject("txtAmtFormatName.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtAmtFormatName.TabStop = False
        '
        'RadLabel1
        '
        Me.RadLabel1.ForeColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.RadLabel1, "RadLabel1")
        Me.RadLabel1.Name = "RadLabel1"
        '
        'RadLabel2
        '
        Me.RadLabel2.ForeColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.RadLabel2, "RadLabel2")
        Me.RadLabel2.Name = "RadLabel2"
        '
        'ddlNumberFormat (the index is the NumberFormat the amount figures are grouped by)
        '
        Me.ddlNumberFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlNumberFormat.Items.AddRange(New Object() {"999,999,999.99", "99,99,99,999.99", "9999,999.99", "9999999.99"})
        resources.ApplyResources(Me.ddlNumberFormat, "ddlNumberFormat")
        Me.ddlNumberFormat.Name = "ddlNumberFormat"
        '
        'RadLabel3
        '
        Me.RadLabel3.ForeColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.RadLabel3, "RadLabel3")
        Me.RadLabel3.Name = "RadLabel3"
        '
        'txtNoofDigit
        '
        resources.ApplyResources(Me.txtNoofDigit, "txtNoofDigit")
        Me.txtNoofDigit.Name = "txtNoofDigit"
        Me.RadLabel1.RootElement.AccessibleDescription = resources.GetString("RadLabel1.RootElement.AccessibleDescription")
        Me.RadLabel1.RootElement.AccessibleName = resources.GetString("RadLabel1.RootElement.AccessibleName")
        Me.RadLabel1.RootElement.Alignment = CType(resources.GetObject("RadLabel1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel1.RootElement.AngleTransform = CType(resources.GetObject("RadLabel1.RootElement.AngleTransform"), Single)
        Me.RadLabel1.RootElement.FlipText = CType(resources.GetObject("RadLabel1.RootElement.FlipText"), Boolean)
        Me.RadLabel1.RootElement.Margin = CType(resources.GetObject("RadLabel1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel1.RootElement.Padding = CType(resources.GetObject("RadLabel1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel1.RootElement.Text = resources.GetString("RadLabel1.RootElement.Text")
        Me.RadLabel1.RootElement.TextOrientation = CType(resources.GetObject("RadLabel1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'pButton
        '
        Me.pButton.BackColor = System.Drawing.Color.Transparent
        Me.pButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pButton.Controls.Add(Me.btnClose)
        Me.pButton.Controls.Add(Me.btnAdd)
        resources.ApplyResources(Me.pButton, "pButton")
        Me.pButton.Name = "pButton"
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
        'btnAdd
        '
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.RootElement.AccessibleDescription = resources.GetString("btnAdd.RootElement.AccessibleDescription")
        Me.btnAdd.RootElement.AccessibleName = resources.GetString("btnAdd.RootElement.AccessibleName")
        Me.btnAdd.RootElement.Alignment = CType(resources.GetObject("btnAdd.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnAdd.RootElement.AngleTransform = CType(resources.GetObject("btnAdd.RootElement.AngleTransform"), Single)
        Me.btnAdd.RootElement.FlipText = CType(resources.GetObject("btnAdd.RootElement.FlipText"), Boolean)
        Me.btnAdd.RootElement.Margin = CType(resources.GetObject("btnAdd.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnAdd.RootElement.Padding = CType(resources.GetObject("btnAdd.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnAdd.RootElement.Text = resources.GetString("btnAdd.RootElement.Text")
        Me.btnAdd.RootElement.TextOrientation = CType(resources.GetObject("btnAdd.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnAdd.ThemeName = "ControlDefault"
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'FrmAmountFormatDetail
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pButton)
        Me.Controls.Add(Me.gvAmountFormat)
        Me.Controls.Add(Me.pAmtFormat)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAmountFormatDetail"
        Me.RootElement.AccessibleDescription = resources.GetString("FrmAmountFormatDetail.RootElement.AccessibleDescription")
        Me.RootElement.AccessibleName = resources.GetString("FrmAmountFormatDetail.RootElement.AccessibleName")
        Me.RootElement.Alignment = CType(resources.GetObject("FrmAmountFormatDetail.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RootElement.AngleTransform = CType(resources.GetObject("FrmAmountFormatDetail.RootElement.AngleTransform"), Single)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.FlipText = CType(resources.GetObject("FrmAmountFormatDetail.RootElement.FlipText"), Boolean)
        Me.RootElement.Margin = CType(resources.GetObject("FrmAmountFormatDetail.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RootElement.Padding = CType(resources.GetObject("FrmAmountFormatDetail.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RootElement.Text = resources.GetString("FrmAmountFormatDetail.RootElement.Text")
        Me.RootElement.TextOrientation = CType(resources.GetObject("FrmAmountFormatDetail.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.gvAmountFormat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pAmtFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pAmtFormat.ResumeLayout(False)
        Me.pAmtFormat.PerformLayout()
        CType(Me.txtAmtFormatName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pAmtFormat As Telerik.WinControls.UI.RadPanel
    Friend WithEvents txtAmtFormatName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlNumberFormat As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtNoofDigit As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents gvAmountFormat As Telerik.WinControls.UI.RadGridView
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAdd As Telerik.WinControls.UI.RadButton
End Class
End Namespace
