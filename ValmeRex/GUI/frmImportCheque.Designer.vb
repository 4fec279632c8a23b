Namespace GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportCheque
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportCheque))
        Me.pGrid = New Telerik.WinControls.UI.RadPanel()
        Me.pLayout = New System.Windows.Forms.Panel()
        Me.lblAuthorizedPerson = New System.Windows.Forms.Label()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.lblACPay = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblAmountInWord2 = New System.Windows.Forms.Label()
        Me.lblAmountWord1 = New System.Windows.Forms.Label()
        Me.lblY1 = New System.Windows.Forms.Label()
        Me.lblY2 = New System.Windows.Forms.Label()
        Me.lblD2 = New System.Windows.Forms.Label()
        Me.lblM1 = New System.Windows.Forms.Label()
        Me.lblM2 = New System.Windows.Forms.Label()
        Me.lblD1 = New System.Windows.Forms.Label()
        Me.lblRecipient = New System.Windows.Forms.Label()
        Me.pButtons = New System.Windows.Forms.Panel()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pGrid.SuspendLayout()
        Me.pLayout.SuspendLayout()
        Me.pButtons.SuspendLayout()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pGrid
        '
        resources.ApplyResources(Me.pGrid, "pGrid")
        Me.pGrid.BackColor = System.Drawing.Color.White
        Me.pGrid.Controls.Add(Me.pLayout)
        Me.pGrid.Name = "pGrid"
        '
        '
        '
        Me.pGrid.RootElement.AccessibleDescription = resources.GetString("pGrid.RootElement.AccessibleDescription")
        Me.pGrid.RootElement.AccessibleName = resources.GetString("pGrid.RootElement.AccessibleName")
        Me.pGrid.RootElement.Alignment = CType(resources.GetObject("pGrid.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.pGrid.RootElement.AngleTransform = CType(resources.GetObject("pGrid.RootElement.AngleTransform"), Single)
        Me.pGrid.RootElement.FlipText = CType(resources.GetObject("pGrid.RootElement.FlipText"), Boolean)
        Me.pGrid.RootElement.KeyTip = resources.GetString("pGrid.RootElement.KeyTip")
        Me.pGrid.RootElement.Margin = CType(resources.GetObject("pGrid.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.pGrid.RootElement.Padding = CType(resources.GetObject("pGrid.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.pGrid.RootElement.Text = resources.GetString("pGrid.RootElement.Text")
        Me.pGrid.RootElement.TextOrientation = CType(resources.GetObject("pGrid.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.pGrid.RootElement.ToolTipText = resources.GetString("pGrid.RootElement.ToolTipText")
        '
        'pLayout
        '
        resources.ApplyResources(Me.pLayout, "pLayout")
        Me.pLayout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pLayout.Controls.Add(Me.lblAuthorizedPerson)
        Me.pLayout.Controls.Add(Me.lblCompany)
        Me.pLayout.Controls.Add(Me.lblACPay)
        Me.pLayout.Controls.Add(Me.lblAmount)
        Me.pLayout.Controls.Add(Me.lblAmountInWord2)
        Me.pLayout.Controls.Add(Me.lblAmountWord1)
        Me.pLayout.Controls.Add(Me.lblY1)
        Me.pLayout.Controls.Add(Me.lblY2)
        Me.pLayout.Controls.Add(Me.lblD2)
        Me.pLayout.Controls.Add(Me.lblM1)
        Me.pLayout.Controls.Add(Me.lblM2)
        Me.pLayout.Controls.Add(Me.lblD1)
        Me.pLayout.Controls.Add(Me.lblRecipient)
        Me.pLayout.Name = "pLayout"
        '
        'lblAuthorizedPerson
        '
        resources.ApplyResources(Me.lblAuthorizedPerson, "lblAuthorizedPerson")
        Me.lblAuthorizedPerson.BackColor = System.Drawing.Color.Transparent
        Me.lblAuthorizedPerson.Name = "lblAuthorizedPerson"
        '
        'lblCompany
        '
        resources.ApplyResources(Me.lblCompany, "lblCompany")
        Me.lblCompany.BackColor = System.Drawing.Color.Transparent
        Me.lblCompany.Name = "lblCompany"
        '
        'lblACPay
        '
        resources.ApplyResources(Me.lblACPay, "lblACPay")
        Me.lblACPay.BackColor = System.Drawing.Color.Transparent
        Me.lblACPay.Name = "lblACPay"
        '
        'lblAmount
        '
        resources.ApplyResources(Me.lblAmount, "lblAmount")
        Me.lblAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblAmount.Name = "lblAmount"
        '
        'lblAmountInWord2
        '
        resources.ApplyResources(Me.lblAmountInWord2, "lblAmountInWord2")
        Me.lblAmountInWord2.BackColor = System.Drawing.Color.Transparent
        Me.lblAmountInWord2.Name = "lblAmountInWord2"
        '
        'lblAmountWord1
        '
        resources.ApplyResources(Me.lblAmountWord1, "lblAmountWord1")
        Me.lblAmountWord1.BackColor = System.Drawing.Color.Transparent
        Me.lblAmountWord1.Name = "lblAmountWord1"
        '
        'lblY1
        '
        resources.ApplyResources(Me.lblY1, "lblY1")
        Me.lblY1.BackColor = System.Drawing.Color.Transparent
        Me.lblY1.Name = "lblY1"
        '
        'lblY2
        '
        resources.ApplyResources(Me.lblY2, "lblY2")
        Me.lblY2.BackColor = System.Drawing.Color.Transparent
        Me.lblY2.Name = "lblY2"
        '
        'lblD2
        '
        resources.ApplyResources(Me.lblD2, "lblD2")
        Me.lblD2.BackColor = System.Drawing.Color.Transparent
        Me.lblD2.Name = "lblD2"
        '
        'lblM1
        '
        resources.ApplyResources(Me.lblM1, "lblM1")
        Me.lblM1.BackColor = System.Drawing.Color.Transparent
        Me.lblM1.Name = "lblM1"
        '
        'lblM2
        '
        resources.ApplyResources(Me.lblM2, "lblM2")
        Me.lblM2.BackColor = System.Drawing.Color.Transparent
        Me.lblM2.Name = "lblM2"
        '
        'lblD1
        '
        resources.ApplyResources(Me.lblD1, "lblD1")
        Me.lblD1.BackColor = System.Drawing.Color.Transparent
        Me.lblD1.Name = "lblD1"
        '
        'lblRecipient
        '
        resources.ApplyResources(Me.lblRecipient, "lblRecipient")
        Me.lblRecipient.BackColor = System.Drawing.Color.Transparent
        Me.lblRecipient.Name = "lblRecipient"
        '
        'pButtons
        '
        resources.ApplyResources(Me.pButtons, "pButtons")
        Me.pButtons.BackColor = System.Drawing.Color.Transparent
        Me.pButtons.Controls.Add(Me.btnPrint)
        Me.pButtons.Controls.Add(Me.btnClose)
        Me.pButtons.Name = "pButtons"
        '
        'btnPrint
        '
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.Name = "btnPrint"
        '
        '
        '
        Me.btnPrint.RootElement.AccessibleDescription = resources.GetString("btnPrint.RootElement.AccessibleDescription")
        Me.btnPrint.RootElement.AccessibleName = resources.GetString("btnPrint.RootElement.AccessibleName")
        Me.btnPrint.RootElement.Alignment = CType(resources.GetObject("btnPrint.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnPrint.RootElement.AngleTransform = CType(resources.GetObject("btnPrint.RootElement.AngleTransform"), Single)
        Me.btnPrint.RootElement.FlipText = CType(resources.GetObject("btnPrint.RootElement.FlipText"), Boolean)
        Me.btnPrint.RootElement.KeyTip = resources.GetString("btnPrint.RootElement.KeyTip")
        Me.btnPrint.RootElement.Margin = CType(resources.GetObject("btnPrint.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnPrint.RootElement.Padding = CType(resources.GetObject("btnPrint.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnPrint.RootElement.Text = resources.GetString("btnPrint.RootElement.Text")
        Me.btnPrint.RootElement.TextOrientation = CType(resources.GetObject("btnPrint.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnPrint.RootElement.ToolTipText = resources.GetString("btnPrint.RootElement.ToolTipText")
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
        Me.btnClose.RootElement.KeyTip = resources.GetString("btnClose.RootElement.KeyTip")
        Me.btnClose.RootElement.Margin = CType(resources.GetObject("btnClose.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Padding = CType(resources.GetObject("btnClose.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Text = resources.GetString("btnClose.RootElement.Text")
        Me.btnClose.RootElement.TextOrientation = CType(resources.GetObject("btnClose.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnClose.RootElement.ToolTipText = resources.GetString("btnClose.RootElement.ToolTipText")
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmImportCheque
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pButtons)
        Me.Controls.Add(Me.pGrid)
        Me.Name = "frmImportCheque"
        '
        '
        '
        Me.RootElement.AccessibleDescription = resources.GetString("frmImportCheque.RootElement.AccessibleDescription")
        Me.RootElement.AccessibleName = resources.GetString("frmImportCheque.RootElement.AccessibleName")
        Me.RootElement.Alignment = CType(resources.GetObject("frmImportCheque.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RootElement.AngleTransform = CType(resources.GetObject("frmImportCheque.RootElement.AngleTransform"), Single)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.FlipText = CType(resources.GetObject("frmImportCheque.RootElement.FlipText"), Boolean)
        Me.RootElement.KeyTip = resources.GetString("frmImportCheque.RootElement.KeyTip")
        Me.RootElement.Margin = CType(resources.GetObject("frmImportCheque.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RootElement.Padding = CType(resources.GetObject("frmImportCheque.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RootElement.Text = resources.GetString("frmImportCheque.RootElement.Text")
        Me.RootElement.TextOrientation = CType(resources.GetObject("frmImportCheque.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.RootElement.ToolTipText = resources.GetString("frmImportCheque.RootElement.ToolTipText")
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGrid.ResumeLayout(False)
        Me.pLayout.ResumeLayout(False)
        Me.pButtons.ResumeLayout(False)
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pGrid As Telerik.WinControls.UI.RadPanel
    Friend WithEvents pLayout As System.Windows.Forms.Panel
    Friend WithEvents lblACPay As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblAmountInWord2 As System.Windows.Forms.Label
    Friend WithEvents lblAmountWord1 As System.Windows.Forms.Label
    Friend WithEvents lblY1 As System.Windows.Forms.Label
    Friend WithEvents lblY2 As System.Windows.Forms.Label
    Friend WithEvents lblD2 As System.Windows.Forms.Label
    Friend WithEvents lblM1 As System.Windows.Forms.Label
    Friend WithEvents lblM2 As System.Windows.Forms.Label
    Friend WithEvents lblD1 As System.Windows.Forms.Label
    Friend WithEvents lblRecipient As System.Windows.Forms.Label
    Friend WithEvents pButtons As System.Windows.Forms.Panel
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblAuthorizedPerson As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As PrintDialog
End Class
End Namespace
