Imports Telerik.WinControls.UI
Namespace ValmeRex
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
        Dim GridViewCheckBoxColumn1 As Telerik.WinControls.UI.GridViewCheckBoxColumn
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn4 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn5 As Telerik.WinControls.UI.GridViewTextBoxColumn
        GridViewTextBoxColumn1 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GridViewCheckBoxColumn1 = New Telerik.WinControls.UI.GridViewCheckBoxColumn()
        GridViewTextBoxColumn2 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GridViewTextBoxColumn3 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GridViewTextBoxColumn4 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GridViewTextBoxColumn5 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Me.gvAmountFormat = New Telerik.WinControls.UI.RadGridView()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.btnAdd = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        CType(Me.gvAmountFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAmountFormat.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvAmountFormat
        '
        Me.gvAmountFormat.BackColor = System.Drawing.SystemColors.Control
        Me.gvAmountFormat.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvAmountFormat, "gvAmountFormat")
        Me.gvAmountFormat.ForeColor = System.Drawing.SystemColors.ControlText
        '
        'gvAmountFormat.MasterTemplate
        '
        Me.gvAmountFormat.MasterTemplate.AllowAddNewRow = False
        Me.gvAmountFormat.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn1.EnableExpressionEditor = False
        resources.ApplyResources(GridViewTextBoxColumn1, "GridViewTextBoxColumn1")
        GridViewTextBoxColumn1.IsVisible = False
        GridViewTextBoxColumn1.Name = "column3"
        GridViewTextBoxColumn1.Width = 20
        GridViewCheckBoxColumn1.EnableExpressionEditor = False
        GridViewCheckBoxColumn1.IsVisible = True
        GridViewCheckBoxColumn1.MinWidth = 20
        GridViewCheckBoxColumn1.Name = "column4"
        GridViewCheckBoxColumn1.Width = 20
        GridViewTextBoxColumn2.EnableExpressionEditor = False
        resources.ApplyResources(GridViewTextBoxColumn2, "GridViewTextBoxColumn2")
        GridViewTextBoxColumn2.Name = "colAmtFormat"
        GridViewTextBoxColumn2.ReadOnly = True
        GridViewTextBoxColumn2.StretchVertically = False
        GridViewTextBoxColumn2.Width = 512
        GridViewTextBoxColumn3.EnableExpressionEditor = False
        resources.ApplyResources(GridViewTextBoxColumn3, "GridViewTextBoxColumn3")
        GridViewTextBoxColumn3.Name = "colCreateBy"
        GridViewTextBoxColumn3.ReadOnly = True
        GridViewTextBoxColumn3.Width = 108
        resources.ApplyResources(GridViewTextBoxColumn4, "GridViewTextBoxColumn4")
        GridViewTextBoxColumn4.IsVisible = False
        GridViewTextBoxColumn4.Name = "NumberFormat"
        GridViewTextBoxColumn4.StretchVertically = False
        GridViewTextBoxColumn4.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GridViewTextBoxColumn4.Width = 501
        resources.ApplyResources(GridViewTextBoxColumn5, "GridViewTextBoxColumn5")
        GridViewTextBoxColumn5.IsVisible = False
        GridViewTextBoxColumn5.Name = "Noofdigit"
        GridViewTextBoxColumn5.Width = 46
        Me.gvAmountFormat.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn1, GridViewCheckBoxColumn1, GridViewTextBoxColumn2, GridViewTextBoxColumn3, GridViewTextBoxColumn4, GridViewTextBoxColumn5})
        Me.gvAmountFormat.MasterTemplate.EnableGrouping = False
        Me.gvAmountFormat.Name = "gvAmountFormat"
        '
        '
        '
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
        Me.pButton.BackgroundImage = My.Resources.Resources.btnBackground
        resources.ApplyResources(Me.pButton, "pButton")
        Me.pButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pButton.Controls.Add(Me.btnAdd)
        Me.pButton.Controls.Add(Me.btnClose)
        Me.pButton.Name = "pButton"
        '
        'btnAdd
        '
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.Name = "btnAdd"
        '
        '
        '
        Me.btnAdd.RootElement.AccessibleDescription = resources.GetString("btnAdd.RootElement.AccessibleDescription")
        Me.btnAdd.RootElement.AccessibleName = resources.GetString("btnAdd.RootElement.AccessibleName")
        Me.btnAdd.RootElement.Alignment = CType(resources.GetObject("btnAdd.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnAdd.RootElement.AngleTransform = CType(resources.GetObject("btnAdd.RootElement.AngleTransform"), Single)
        Me.btnAdd.RootElement.FlipText = CType(resources.GetObject("btnAdd.RootElement.FlipText"), Boolean)
        Me.btnAdd.RootElement.Margin = CType(resources.GetObject("btnAdd.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnAdd.RootElement.Padding = CType(resources.GetObject("btnAdd.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnAdd.RootElement.Text = resources.GetString("btnAdd.RootElement.Text")
        Me.btnAdd.RootElement.TextOrientation = CType(resources.GetObject("btnAdd.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnAdd.TextWrap = True
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment"), System.Drawing.ContentAlignment)
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = CType(0, Single)
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = CType(0, Single)
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = CType(1, Single)
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = CType(1, Single)
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = CType(1, Single)
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        '
        '
        '
        Me.btnClose.RootElement.Padding = CType(resources.GetObject("btnClose.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnClose.TextWrap = True
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment1"), System.Drawing.ContentAlignment)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding1"), System.Windows.Forms.Padding)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = CType(0, Single)
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = CType(0, Single)
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = CType(1, Single)
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = CType(1, Single)
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = CType(1, Single)
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'frmAmountFormat
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gvAmountFormat)
        Me.Controls.Add(Me.pButton)
        Me.Name = "frmAmountFormat"
        CType(Me.gvAmountFormat.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAmountFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents gvAmountFormat As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAdd As Telerik.WinControls.UI.RadButton

End Class
End Namespace
