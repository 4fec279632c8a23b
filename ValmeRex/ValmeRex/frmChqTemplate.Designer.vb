Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChqTemplate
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
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChqTemplate))
        Me.gvChqTemplate = New Telerik.WinControls.UI.RadGridView
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton
        CType(Me.gvChqTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvChqTemplate
        '
        Me.gvChqTemplate.BackColor = System.Drawing.SystemColors.Control
        Me.gvChqTemplate.Cursor = System.Windows.Forms.Cursors.Default
        Me.gvChqTemplate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gvChqTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gvChqTemplate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvChqTemplate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.gvChqTemplate.Location = New System.Drawing.Point(0, 0)
        '
        'gvChqTemplate
        '
        Me.gvChqTemplate.MasterTemplate.AllowAddNewRow = False
        Me.gvChqTemplate.MasterTemplate.AllowDeleteRow = False
        Me.gvChqTemplate.MasterTemplate.AllowEditRow = False
        Me.gvChqTemplate.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn1.HeaderText = "No"
        GridViewTextBoxColumn1.Name = "column1"
        GridViewTextBoxColumn1.Width = 48
        GridViewTextBoxColumn2.HeaderText = "Double click on the template name to view the image and settings"
        GridViewTextBoxColumn2.Name = "column2"
        GridViewTextBoxColumn2.Width = 665
        Me.gvChqTemplate.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn1, GridViewTextBoxColumn2})
        Me.gvChqTemplate.MasterTemplate.EnableGrouping = False
        Me.gvChqTemplate.Name = "gvChqTemplate"
        Me.gvChqTemplate.Padding = New System.Windows.Forms.Padding(0, 30, 0, 0)
        Me.gvChqTemplate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gvChqTemplate.RootElement.AccessibleDescription = Nothing
        Me.gvChqTemplate.RootElement.AccessibleName = Nothing
        Me.gvChqTemplate.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.gvChqTemplate.RootElement.AngleTransform = 0.0!
        Me.gvChqTemplate.RootElement.FlipText = False
        Me.gvChqTemplate.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.gvChqTemplate.RootElement.Padding = New System.Windows.Forms.Padding(0, 30, 0, 0)
        Me.gvChqTemplate.RootElement.Text = Nothing
        Me.gvChqTemplate.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.gvChqTemplate.ShowGroupPanel = False
        Me.gvChqTemplate.Size = New System.Drawing.Size(733, 608)
        Me.gvChqTemplate.TabIndex = 53
        Me.gvChqTemplate.Text = "RadGridView1"
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.BackgroundImage = My.Resources.Resources.btnBackground
        Me.pnlButtons.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlButtons.Controls.Add(Me.RadButton1)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButtons.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlButtons.Size = New System.Drawing.Size(733, 30)
        Me.pnlButtons.TabIndex = 54
        '
        'RadButton1
        '
        Me.RadButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RadButton1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.RadButton1.Image = CType(resources.GetObject("RadButton1.Image"), System.Drawing.Image)
        Me.RadButton1.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.RadButton1.Location = New System.Drawing.Point(616, 1)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
        Me.RadButton1.RootElement.AccessibleDescription = Nothing
        Me.RadButton1.RootElement.AccessibleName = Nothing
        Me.RadButton1.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadButton1.RootElement.AngleTransform = 0.0!
        Me.RadButton1.RootElement.FlipText = False
        Me.RadButton1.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadButton1.RootElement.Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
        Me.RadButton1.RootElement.Text = Nothing
        Me.RadButton1.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadButton1.Size = New System.Drawing.Size(116, 28)
        Me.RadButton1.TabIndex = 64
        Me.RadButton1.Text = "C&ANCEL | CLOSE"
        Me.RadButton1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadButton1.TextWrap = True
        Me.RadButton1.Visible = False
        CType(Me.RadButton1.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(Me.RadButton1.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.RadButton1.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.RadButton1.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        CType(Me.RadButton1.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = "C&ANCEL | CLOSE"
        CType(Me.RadButton1.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
        CType(Me.RadButton1.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.RadButton1.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.RadButton1.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.RadButton1.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.RadButton1.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.RadButton1.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.RadButton1.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.RadButton1.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.RadButton1.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.RadButton1.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.RadButton1.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'frmChqTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.gvChqTemplate)
        Me.Name = "frmChqTemplate"
        Me.Size = New System.Drawing.Size(733, 608)
        CType(Me.gvChqTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gvChqTemplate As Telerik.WinControls.UI.RadGridView
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
End Class
End Namespace
