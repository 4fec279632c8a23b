Namespace GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmACCode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmACCode))
        Me.gvACCodes = New Telerik.WinControls.UI.RadGridView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.btnExport = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.ddlACCat = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        CType(Me.gvACCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlACCat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvACCodes
        '
        Me.gvACCodes.BackColor = System.Drawing.SystemColors.Control
        Me.gvACCodes.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvACCodes, "gvACCodes")
        Me.gvACCodes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvACCodes.MasterTemplate.AllowDeleteRow = False
        Me.gvACCodes.MasterTemplate.EnableGrouping = False
        Me.gvACCodes.Name = "gvACCodes"
        '
        '
        '
        Me.gvACCodes.RootElement.AccessibleDescription = resources.GetString("gvACCodes.RootElement.AccessibleDescription")
        Me.gvACCodes.RootElement.AccessibleName = resources.GetString("gvACCodes.RootElement.AccessibleName")
        Me.gvACCodes.RootElement.Alignment = CType(resources.GetObject("gvACCodes.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvACCodes.RootElement.AngleTransform = CType(resources.GetObject("gvACCodes.RootElement.AngleTransform"), Single)
        Me.gvACCodes.RootElement.FlipText = CType(resources.GetObject("gvACCodes.RootElement.FlipText"), Boolean)
        Me.gvACCodes.RootElement.Margin = CType(resources.GetObject("gvACCodes.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvACCodes.RootElement.Padding = CType(resources.GetObject("gvACCodes.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvACCodes.RootElement.Text = resources.GetString("gvACCodes.RootElement.Text")
        Me.gvACCodes.RootElement.TextOrientation = CType(resources.GetObject("gvACCodes.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.gvACCodes.ShowGroupPanel = False
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'pButton
        '
        Me.pButton.BackColor = System.Drawing.Color.Transparent
        Me.pButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pButton.Controls.Add(Me.btnExport)
        Me.pButton.Controls.Add(Me.btnClose)
        resources.ApplyResources(Me.pButton, "pButton")
        Me.pButton.Name = "pButton"
        '
        'btnExport
        '
        Me.btnExport.AllowShowFocusCues = False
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
        Me.btnExport.TabStop = False
        Me.btnExport.ThemeName = "ControlDefault"
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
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
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'ddlACCat
        '
        Me.ddlACCat.DropDownAnimationEnabled = True
        Me.ddlACCat.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        resources.ApplyResources(Me.ddlACCat, "ddlACCat")
        Me.ddlACCat.Name = "ddlACCat"
        '
        '
        '
        Me.ddlACCat.RootElement.AccessibleDescription = resources.GetString("ddlACCat.RootElement.AccessibleDescription")
        Me.ddlACCat.RootElement.AccessibleName = resources.GetString("ddlACCat.RootElement.AccessibleName")
        Me.ddlACCat.RootElement.Alignment = CType(resources.GetObject("ddlACCat.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlACCat.RootElement.AngleTransform = CType(resources.GetObject("ddlACCat.RootElement.AngleTransform"), Single)
        Me.ddlACCat.RootElement.FlipText = CType(resources.GetObject("ddlACCat.RootElement.FlipText"), Boolean)
        Me.ddlACCat.RootElement.Margin = CType(resources.GetObject("ddlACCat.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlACCat.RootElement.Padding = CType(resources.GetObject("ddlACCat.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlACCat.RootElement.Text = resources.GetString("ddlACCat.RootElement.Text")
        Me.ddlACCat.RootElement.TextOrientation = CType(resources.GetObject("ddlACCat.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlACCat.ShowImageInEditorArea = True
        '
        'RadLabel1
        '
        Me.RadLabel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel1, "RadLabel1")
        Me.RadLabel1.Name = "RadLabel1"
        '
        '
        '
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
        'frmACCode
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.ddlACCat)
        Me.Controls.Add(Me.gvACCodes)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.pButton)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "frmACCode"
        CType(Me.gvACCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlACCat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents ddlACCat As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents gvACCodes As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnExport As Telerik.WinControls.UI.RadButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
End Class
End Namespace
