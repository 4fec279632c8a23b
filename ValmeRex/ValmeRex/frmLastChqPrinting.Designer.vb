Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLastChqPrinting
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
      Me.components = New System.ComponentModel.Container()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLastChqPrinting))
      Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
      Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
      Me.Panel1 = New System.Windows.Forms.Panel()
      Me.btnPrint = New Telerik.WinControls.UI.RadButton()
      Me.chkLine = New Telerik.WinControls.UI.RadCheckBox()
      Me.chkAuthPerson = New Telerik.WinControls.UI.RadCheckBox()
      Me.chkCompany = New Telerik.WinControls.UI.RadCheckBox()
      Me.txtDescription = New Telerik.WinControls.UI.RadTextBox()
      Me.RoundRectShape1 = New Telerik.WinControls.RoundRectShape(Me.components)
      Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
      Me.btnClose = New Telerik.WinControls.UI.RadButton()
      Me.UCChequeNo = New ValmeRex.NumericControl()
      Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
      Me.pGrid = New Telerik.WinControls.UI.RadPanel()
      Me.pLayout = New System.Windows.Forms.Panel()
      Me.lblSeparator2 = New System.Windows.Forms.Label()
      Me.lblSeparator1 = New System.Windows.Forms.Label()
      Me.lblY3 = New System.Windows.Forms.Label()
      Me.lblY4 = New System.Windows.Forms.Label()
      Me.lblM3 = New System.Windows.Forms.Label()
      Me.lblLine = New Telerik.WinControls.UI.RadLabel()
      Me.lblAuthorizedPerson = New System.Windows.Forms.Label()
      Me.lblCompany = New System.Windows.Forms.Label()
      Me.lblACPay = New System.Windows.Forms.Label()
      Me.lblAmount = New System.Windows.Forms.Label()
      Me.lblAmountWord2 = New System.Windows.Forms.Label()
      Me.lblAmountWord1 = New System.Windows.Forms.Label()
      Me.lblY1 = New System.Windows.Forms.Label()
      Me.lblY2 = New System.Windows.Forms.Label()
      Me.lblD2 = New System.Windows.Forms.Label()
      Me.lblM1 = New System.Windows.Forms.Label()
      Me.lblM2 = New System.Windows.Forms.Label()
      Me.lblD1 = New System.Windows.Forms.Label()
      Me.lblRecipient = New System.Windows.Forms.Label()
      Me.lblDigitalSignature = New System.Windows.Forms.PictureBox()
      Me.Panel1.SuspendLayout()
      CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.chkLine, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.chkAuthPerson, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.chkCompany, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.pGrid, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.pGrid.SuspendLayout()
      Me.pLayout.SuspendLayout()
      CType(Me.lblLine, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblDigitalSignature, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'PrintDocument1
      '
      '
      'PrintDialog1
      '
      Me.PrintDialog1.UseEXDialog = True
      '
      'Panel1
      '
      Me.Panel1.BackColor = System.Drawing.Color.Transparent
      Me.Panel1.Controls.Add(Me.btnPrint)
      Me.Panel1.Controls.Add(Me.chkLine)
      Me.Panel1.Controls.Add(Me.chkAuthPerson)
      Me.Panel1.Controls.Add(Me.chkCompany)
      Me.Panel1.Controls.Add(Me.txtDescription)
      Me.Panel1.Controls.Add(Me.RadLabel2)
      Me.Panel1.Controls.Add(Me.btnClose)
      Me.Panel1.Controls.Add(Me.UCChequeNo)
      Me.Panel1.Controls.Add(Me.RadLabel1)
      resources.ApplyResources(Me.Panel1, "Panel1")
      Me.Panel1.Name = "Panel1"
      '
      'btnPrint
      '
      resources.ApplyResources(Me.btnPrint, "btnPrint")
      Me.btnPrint.Name = "btnPrint"
      Me.btnPrint.RootElement.AccessibleDescription = resources.GetString("btnPrint.RootElement.AccessibleDescription")
      Me.btnPrint.RootElement.AccessibleName = resources.GetString("btnPrint.RootElement.AccessibleName")
      Me.btnPrint.RootElement.Alignment = CType(resources.GetObject("btnPrint.RootElement.Alignment"), System.Drawing.ContentAlignment)
      Me.btnPrint.RootElement.AngleTransform = CType(resources.GetObject("btnPrint.RootElement.AngleTransform"), Single)
      Me.btnPrint.RootElement.FlipText = CType(resources.GetObject("btnPrint.RootElement.FlipText"), Boolean)
      Me.btnPrint.RootElement.Margin = CType(resources.GetObject("btnPrint.RootElement.Margin"), System.Windows.Forms.Padding)
      Me.btnPrint.RootElement.Padding = CType(resources.GetObject("btnPrint.RootElement.Padding"), System.Windows.Forms.Padding)
      Me.btnPrint.RootElement.Text = resources.GetString("btnPrint.RootElement.Text")
      Me.btnPrint.RootElement.TextOrientation = CType(resources.GetObject("btnPrint.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
      '
      'chkLine
      '
      resources.ApplyResources(Me.chkLine, "chkLine")
      Me.chkLine.Name = "chkLine"
      Me.chkLine.RootElement.AccessibleDescription = resources.GetString("chkLine.RootElement.AccessibleDescription")
      Me.chkLine.RootElement.AccessibleName = resources.GetString("chkLine.RootElement.AccessibleName")
      Me.chkLine.RootElement.Alignment = CType(resources.GetObject("chkLine.RootElement.Alignment"), System.Drawing.ContentAlignment)
      Me.chkLine.RootElement.AngleTransform = CType(resources.GetObject("chkLine.RootElement.AngleTransform"), Single)
      Me.chkLine.RootElement.FlipText = CType(resources.GetObject("chkLine.RootElement.FlipText"), Boolean)
      Me.chkLine.RootElement.Margin = CType(resources.GetObject("chkLine.RootElement.Margin"), System.Windows.Forms.Padding)
      Me.chkLine.RootElement.Padding = CType(resources.GetObject("chkLine.RootElement.Padding"), System.Windows.Forms.Padding)
      Me.chkLine.RootElement.Text = resources.GetString("chkLine.RootElement.Text")
      Me.chkLine.RootElement.TextOrientation = CType(resources.GetObject("chkLine.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
      '
      'chkAuthPerson
      '
      resources.ApplyResources(Me.chkAuthPerson, "chkAuthPerson")
      Me.chkAuthPerson.Name = "chkAuthPerson"
      Me.chkAuthPerson.RootElement.AccessibleDescription = resources.GetString("chkAuthPerson.RootElement.AccessibleDescription")
      Me.chkAuthPerson.RootElement.AccessibleName = resources.GetString("chkAuthPerson.RootElement.AccessibleName")
      Me.chkAuthPerson.RootElement.Alignment = CType(resources.GetObject("chkAuthPerson.RootElement.Alignment"), System.Drawing.ContentAlignment)
      Me.chkAuthPerson.RootElement.AngleTransform = CType(resources.GetObject("chkAuthPerson.RootElement.AngleTransform"), Single)
      Me.chkAuthPerson.RootElement.FlipText = CType(resources.GetObject("chkAuthPerson.RootElement.FlipText"), Boolean)
      Me.chkAuthPerson.RootElement.Margin = CType(resources.GetObject("chkAuthPerson.RootElement.Margin"), System.Windows.Forms.Padding)
      Me.chkAuthPerson.RootElement.Padding = CType(resources.GetObject("chkAuthPerson.RootElement.Padding"), System.Windows.Forms.Padding)
      Me.chkAuthPerson.RootElement.Text = resources.GetString("chkAuthPerson.RootElement.Text")
      Me.chkAuthPerson.RootElement.TextOrientation = CType(resources.GetObject("chkAuthPerson.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
      '
      'chkCompany
      '
      resources.ApplyResources(Me.chkCompany, "chkCompany")
      Me.chkCompany.Name = "chkCompany"
      Me.chkCompany.RootElement.AccessibleDescription = resources.GetString("chkCompany.RootElement.AccessibleDescription")
      Me.chkCompany.RootElement.AccessibleName = resources.GetString("chkCompany.RootElement.AccessibleName")
      Me.chkCompany.RootElement.Alignment = CType(resources.GetObject("chkCompany.RootElement.Alignment"), System.Drawing.ContentAlignment)
      Me.chkCompany.RootElement.AngleTransform = CType(resources.GetObject("chkCompany.RootElement.AngleTransform"), Single)
      Me.chkCompany.RootElement.FlipText = CType(resources.GetObject("chkCompany.RootElement.FlipText"), Boolean)
      Me.chkCompany.RootElement.Margin = CType(resources.GetObject("chkCompany.RootElement.Margin"), System.Windows.Forms.Padding)
      Me.chkCompany.RootElement.Padding = CType(resources.GetObject("chkCompany.RootElement.Padding"), System.Windows.Forms.Padding)
      Me.chkCompany.RootElement.Text = resources.GetString("chkCompany.RootElement.Text")
      Me.chkCompany.RootElement.TextOrientation = CType(resources.GetObject("chkCompany.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
      '
      'txtDescription
      '
      resources.ApplyResources(Me.txtDescription, "txtDescription")
      Me.txtDescription.Name = "txtDescription"
      Me.txtDescription.RootElement.AccessibleDescription = resources.GetString("txtDescription.RootElement.AccessibleDescription")
      Me.txtDescription.RootElement.AccessibleName = resources.GetString("txtDescription.RootElement.AccessibleName")
      Me.txtDescription.RootElement.Alignment = CType(resources.GetObject("txtDescription.RootElement.Alignment"), System.Drawing.ContentAlignment)
      Me.txtDescription.RootElement.AngleTransform = CType(resources.GetObject("txtDescription.RootElement.AngleTransform"), Single)
      Me.txtDescription.RootElement.FlipText = CType(resources.GetObject("txtDescription.RootElement.FlipText"), Boolean)
      Me.txtDescription.RootElement.Margin = CType(resources.GetObject("txtDescription.RootElement.Margin"), System.Windows.Forms.Padding)
      Me.txtDescription.RootElement.Padding = CType(resources.GetObject("txtDescription.RootElement.Padding"), System.Windows.Forms.Padding)
      Me.txtDescription.RootElement.Text = resources.GetString("txtDescription.RootElement.Text")
      Me.txtDescription.RootElement.TextOrientation = CType(resources.GetObject("txtDescription.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
      Me.txtDescription.TabStop = False
      CType(Me.txtDescription.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text")
      CType(Me.txtDescription.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
      '
      'RadLabel2
      '
      resources.ApplyResources(Me.RadLabel2, "RadLabel2")
      Me.RadLabel2.ForeColor = System.Drawing.Color.DimGray
      Me.RadLabel2.Name = "RadLabel2"
      '
      '
      '
      Me.RadLabel2.RootElement.AccessibleDescription = resources.GetString("RadLabel2.RootElement.AccessibleDescription")
      Me.RadLabel2.RootElement.AccessibleName = resources.GetString("RadLabel2.RootElement.AccessibleName")
      Me.RadLabel2.RootElement.Alignment = CType(resources.GetObject("RadLabel2.RootElement.Alignment"), System.Drawing.ContentAlignment)
      Me.RadLabel2.RootElement.AngleTransform = CType(resources.GetObject("RadLabel2.RootElement.AngleTransform"), Single)
      Me.RadLabel2.RootElement.FlipText = CType(resources.GetObject("RadLabel2.RootElement.FlipText"), Boolean)
      Me.RadLabel2.RootElement.Margin = CType(resources.GetObject("RadLabel2.RootElement.Margin"), System.Windows.Forms.Padding)
      Me.RadLabel2.RootElement.Padding = CType(resources.GetObject("RadLabel2.RootElement.Padding"), System.Windows.Forms.Padding)
      Me.RadLabel2.RootElement.Text = resources.GetString("RadLabel2.RootElement.Text")
      Me.RadLabel2.RootElement.TextOrientation = CType(resources.GetObject("RadLabel2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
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
      '
      'UCChequeNo
      '
      resources.ApplyResources(Me.UCChequeNo, "UCChequeNo")
      Me.UCChequeNo.Name = "UCChequeNo"
      '
      'RadLabel1
      '
      resources.ApplyResources(Me.RadLabel1, "RadLabel1")
      Me.RadLabel1.ForeColor = System.Drawing.Color.DimGray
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
      'pGrid
      '
      Me.pGrid.BackColor = System.Drawing.Color.White
      Me.pGrid.Controls.Add(Me.pLayout)
      resources.ApplyResources(Me.pGrid, "pGrid")
      Me.pGrid.Name = "pGrid"
      Me.pGrid.RootElement.AccessibleDescription = resources.GetString("pGrid.RootElement.AccessibleDescription")
      Me.pGrid.RootElement.AccessibleName = resources.GetString("pGrid.RootElement.AccessibleName")
      Me.pGrid.RootElement.Alignment = CType(resources.GetObject("pGrid.RootElement.Alignment"), System.Drawing.ContentAlignment)
      Me.pGrid.RootElement.AngleTransform = CType(resources.GetObject("pGrid.RootElement.AngleTransform"), Single)
      Me.pGrid.RootElement.FlipText = CType(resources.GetObject("pGrid.RootElement.FlipText"), Boolean)
      Me.pGrid.RootElement.Margin = CType(resources.GetObject("pGrid.RootElement.Margin"), System.Windows.Forms.Padding)
      Me.pGrid.RootElement.Padding = CType(resources.GetObject("pGrid.RootElement.Padding"), System.Windows.Forms.Padding)
      Me.pGrid.RootElement.Text = resources.GetString("pGrid.RootElement.Text")
      Me.pGrid.RootElement.TextOrientation = CType(resources.GetObject("pGrid.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
      '
      'pLayout
      '
      Me.pLayout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.pLayout.Controls.Add(Me.lblDigitalSignature)
      Me.pLayout.Controls.Add(Me.lblSeparator2)
      Me.pLayout.Controls.Add(Me.lblSeparator1)
      Me.pLayout.Controls.Add(Me.lblY3)
      Me.pLayout.Controls.Add(Me.lblY4)
      Me.pLayout.Controls.Add(Me.lblM3)
      Me.pLayout.Controls.Add(Me.lblLine)
      Me.pLayout.Controls.Add(Me.lblAuthorizedPerson)
      Me.pLayout.Controls.Add(Me.lblCompany)
      Me.pLayout.Controls.Add(Me.lblACPay)
      Me.pLayout.Controls.Add(Me.lblAmount)
      Me.pLayout.Controls.Add(Me.lblAmountWord2)
      Me.pLayout.Controls.Add(Me.lblAmountWord1)
      Me.pLayout.Controls.Add(Me.lblY1)
      Me.pLayout.Controls.Add(Me.lblY2)
      Me.pLayout.Controls.Add(Me.lblD2)
      Me.pLayout.Controls.Add(Me.lblM1)
      Me.pLayout.Controls.Add(Me.lblM2)
      Me.pLayout.Controls.Add(Me.lblD1)
      Me.pLayout.Controls.Add(Me.lblRecipient)
      resources.ApplyResources(Me.pLayout, "pLayout")
      Me.pLayout.Name = "pLayout"
      '
      'lblSeparator2
      '
      Me.lblSeparator2.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblSeparator2, "lblSeparator2")
      Me.lblSeparator2.Name = "lblSeparator2"
      '
      'lblSeparator1
      '
      Me.lblSeparator1.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblSeparator1, "lblSeparator1")
      Me.lblSeparator1.Name = "lblSeparator1"
      '
      'lblY3
      '
      Me.lblY3.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblY3, "lblY3")
      Me.lblY3.Name = "lblY3"
      '
      'lblY4
      '
      Me.lblY4.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblY4, "lblY4")
      Me.lblY4.Name = "lblY4"
      '
      'lblM3
      '
      Me.lblM3.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblM3, "lblM3")
      Me.lblM3.Name = "lblM3"
      '
      'lblLine
      '
      resources.ApplyResources(Me.lblLine, "lblLine")
      Me.lblLine.BackColor = System.Drawing.Color.Black
      Me.lblLine.Name = "lblLine"
      Me.lblLine.RootElement.AccessibleDescription = resources.GetString("lblLine.RootElement.AccessibleDescription")
      Me.lblLine.RootElement.AccessibleName = resources.GetString("lblLine.RootElement.AccessibleName")
      Me.lblLine.RootElement.Alignment = CType(resources.GetObject("lblLine.RootElement.Alignment"), System.Drawing.ContentAlignment)
      Me.lblLine.RootElement.AngleTransform = CType(resources.GetObject("lblLine.RootElement.AngleTransform"), Single)
      Me.lblLine.RootElement.FlipText = CType(resources.GetObject("lblLine.RootElement.FlipText"), Boolean)
      Me.lblLine.RootElement.Margin = CType(resources.GetObject("lblLine.RootElement.Margin"), System.Windows.Forms.Padding)
      Me.lblLine.RootElement.Padding = CType(resources.GetObject("lblLine.RootElement.Padding"), System.Windows.Forms.Padding)
      Me.lblLine.RootElement.Text = resources.GetString("lblLine.RootElement.Text")
      Me.lblLine.RootElement.TextOrientation = CType(resources.GetObject("lblLine.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
      '
      'lblAuthorizedPerson
      '
      Me.lblAuthorizedPerson.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblAuthorizedPerson, "lblAuthorizedPerson")
      Me.lblAuthorizedPerson.Name = "lblAuthorizedPerson"
      '
      'lblCompany
      '
      Me.lblCompany.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblCompany, "lblCompany")
      Me.lblCompany.Name = "lblCompany"
      '
      'lblACPay
      '
      resources.ApplyResources(Me.lblACPay, "lblACPay")
      Me.lblACPay.BackColor = System.Drawing.Color.Transparent
      Me.lblACPay.ForeColor = System.Drawing.Color.Red
      Me.lblACPay.Name = "lblACPay"
      '
      'lblAmount
      '
      Me.lblAmount.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblAmount, "lblAmount")
      Me.lblAmount.Name = "lblAmount"
      '
      'lblAmountWord2
      '
      Me.lblAmountWord2.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblAmountWord2, "lblAmountWord2")
      Me.lblAmountWord2.Name = "lblAmountWord2"
      '
      'lblAmountWord1
      '
      Me.lblAmountWord1.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblAmountWord1, "lblAmountWord1")
      Me.lblAmountWord1.Name = "lblAmountWord1"
      '
      'lblY1
      '
      Me.lblY1.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblY1, "lblY1")
      Me.lblY1.Name = "lblY1"
      '
      'lblY2
      '
      Me.lblY2.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblY2, "lblY2")
      Me.lblY2.Name = "lblY2"
      '
      'lblD2
      '
      Me.lblD2.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblD2, "lblD2")
      Me.lblD2.Name = "lblD2"
      '
      'lblM1
      '
      Me.lblM1.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblM1, "lblM1")
      Me.lblM1.Name = "lblM1"
      '
      'lblM2
      '
      Me.lblM2.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblM2, "lblM2")
      Me.lblM2.Name = "lblM2"
      '
      'lblD1
      '
      Me.lblD1.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblD1, "lblD1")
      Me.lblD1.Name = "lblD1"
      '
      'lblRecipient
      '
      Me.lblRecipient.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblRecipient, "lblRecipient")
      Me.lblRecipient.Name = "lblRecipient"
      '
      'lblDigitalSignature
      '
      Me.lblDigitalSignature.BackColor = System.Drawing.Color.Transparent
      resources.ApplyResources(Me.lblDigitalSignature, "lblDigitalSignature")
      Me.lblDigitalSignature.Name = "lblDigitalSignature"
      Me.lblDigitalSignature.TabStop = False
      '
      'frmLastChqPrinting
      '
      resources.ApplyResources(Me, "$this")
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.Controls.Add(Me.pGrid)
      Me.Controls.Add(Me.Panel1)
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "frmLastChqPrinting"
      Me.RootElement.AccessibleDescription = resources.GetString("frmLastChqPrinting.RootElement.AccessibleDescription")
      Me.RootElement.AccessibleName = resources.GetString("frmLastChqPrinting.RootElement.AccessibleName")
      Me.RootElement.Alignment = CType(resources.GetObject("frmLastChqPrinting.RootElement.Alignment"), System.Drawing.ContentAlignment)
      Me.RootElement.AngleTransform = CType(resources.GetObject("frmLastChqPrinting.RootElement.AngleTransform"), Single)
      Me.RootElement.ApplyShapeToControl = True
      Me.RootElement.FlipText = CType(resources.GetObject("frmLastChqPrinting.RootElement.FlipText"), Boolean)
      Me.RootElement.Margin = CType(resources.GetObject("frmLastChqPrinting.RootElement.Margin"), System.Windows.Forms.Padding)
      Me.RootElement.Padding = CType(resources.GetObject("frmLastChqPrinting.RootElement.Padding"), System.Windows.Forms.Padding)
      Me.RootElement.Text = resources.GetString("frmLastChqPrinting.RootElement.Text")
      Me.RootElement.TextOrientation = CType(resources.GetObject("frmLastChqPrinting.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
      Me.Panel1.ResumeLayout(False)
      Me.Panel1.PerformLayout()
      CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.chkLine, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.chkAuthPerson, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.chkCompany, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.pGrid, System.ComponentModel.ISupportInitialize).EndInit()
      Me.pGrid.ResumeLayout(False)
      Me.pLayout.ResumeLayout(False)
      Me.pLayout.PerformLayout()
      CType(Me.lblLine, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblDigitalSignature, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
   Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
   Friend WithEvents Panel1 As System.Windows.Forms.Panel
   Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents pGrid As Telerik.WinControls.UI.RadPanel
   Friend WithEvents pLayout As System.Windows.Forms.Panel
   Friend WithEvents lblAuthorizedPerson As System.Windows.Forms.Label
   Friend WithEvents lblCompany As System.Windows.Forms.Label
   Friend WithEvents lblACPay As System.Windows.Forms.Label
   Friend WithEvents lblAmount As System.Windows.Forms.Label
   Friend WithEvents lblAmountWord2 As System.Windows.Forms.Label
   Friend WithEvents lblAmountWord1 As System.Windows.Forms.Label
   Friend WithEvents lblY1 As System.Windows.Forms.Label
   Friend WithEvents lblY2 As System.Windows.Forms.Label
   Friend WithEvents lblD2 As System.Windows.Forms.Label
   Friend WithEvents lblM1 As System.Windows.Forms.Label
   Friend WithEvents lblM2 As System.Windows.Forms.Label
   Friend WithEvents lblD1 As System.Windows.Forms.Label
   Friend WithEvents lblRecipient As System.Windows.Forms.Label
   Friend WithEvents UCChequeNo As ValmeRex.NumericControl
   Friend WithEvents lblLine As Telerik.WinControls.UI.RadLabel
   Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
   Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
   Friend WithEvents txtDescription As Telerik.WinControls.UI.RadTextBox
   Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
   Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents chkAuthPerson As Telerik.WinControls.UI.RadCheckBox
   Friend WithEvents chkCompany As Telerik.WinControls.UI.RadCheckBox
   Friend WithEvents chkLine As Telerik.WinControls.UI.RadCheckBox
   Friend WithEvents lblSeparator2 As System.Windows.Forms.Label
   Friend WithEvents lblSeparator1 As System.Windows.Forms.Label
   Friend WithEvents lblY3 As System.Windows.Forms.Label
   Friend WithEvents lblY4 As System.Windows.Forms.Label
   Friend WithEvents lblM3 As System.Windows.Forms.Label
   Friend WithEvents lblDigitalSignature As System.Windows.Forms.PictureBox
End Class
End Namespace
