Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewChqBatchPrinting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewChqBatchPrinting))
        Me.pButtons = New System.Windows.Forms.Panel()
        Me.btnSkipAll = New Telerik.WinControls.UI.RadButton()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnSkip = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkLine = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkAuthPerson = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkCompany = New Telerik.WinControls.UI.RadCheckBox()
        Me.txtDescription = New Telerik.WinControls.UI.RadTextBox()
        Me.RoundRectShape1 = New Telerik.WinControls.RoundRectShape(Me.components)
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.UCChequeNo = New ValmeRex.NumericControl()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.pGrid = New Telerik.WinControls.UI.RadPanel()
        Me.pLayout = New System.Windows.Forms.Panel()
        Me.lblDigitalSignature = New System.Windows.Forms.PictureBox()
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
        Me.fm = New System.Windows.Forms.Label()
        Me.CS = New System.Windows.Forms.Label()
        Me.pButtons.SuspendLayout()
        CType(Me.btnSkipAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSkip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAuthPerson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pGrid.SuspendLayout()
        Me.pLayout.SuspendLayout()
        CType(Me.lblDigitalSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pButtons
        '
        Me.pButtons.BackColor = System.Drawing.Color.Transparent
        Me.pButtons.Controls.Add(Me.btnSkipAll)
        Me.pButtons.Controls.Add(Me.btnPrint)
        Me.pButtons.Controls.Add(Me.btnSkip)
        Me.pButtons.Controls.Add(Me.btnClose)
        resources.ApplyResources(Me.pButtons, "pButtons")
        Me.pButtons.Name = "pButtons"
        '
        'btnSkipAll
        '
        resources.ApplyResources(Me.btnSkipAll, "btnSkipAll")
        Me.btnSkipAll.Name = "btnSkipAll"
        '
        '
        '
        CType(Me.btnSkipAll.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("btnSkipAll.RootElement.AccessibleDescription")
        CType(Me.btnSkipAll.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("btnSkipAll.RootElement.AccessibleName")
        CType(Me.btnSkipAll.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("btnSkipAll.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.btnSkipAll.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("btnSkipAll.RootElement.AngleTransform"), Single)
        CType(Me.btnSkipAll.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("btnSkipAll.RootElement.FlipText"), Boolean)
        Dim margin1 As System.Windows.Forms.Padding = CType(resources.GetObject("btnSkipAll.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.btnSkipAll.RootElement, Telerik.WinControls.RootRadElement).Margin = margin1
        Dim padding1 As System.Windows.Forms.Padding = CType(resources.GetObject("btnSkipAll.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnSkipAll.RootElement, Telerik.WinControls.RootRadElement).Padding = padding1
        CType(Me.btnSkipAll.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("btnSkipAll.RootElement.Text")
        CType(Me.btnSkipAll.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("btnSkipAll.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnPrint
        '
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.Name = "btnPrint"
        '
        '
        '
        CType(Me.btnPrint.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("btnPrint.RootElement.AccessibleDescription")
        CType(Me.btnPrint.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("btnPrint.RootElement.AccessibleName")
        CType(Me.btnPrint.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("btnPrint.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.btnPrint.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("btnPrint.RootElement.AngleTransform"), Single)
        CType(Me.btnPrint.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("btnPrint.RootElement.FlipText"), Boolean)
        Dim margin2 As System.Windows.Forms.Padding = CType(resources.GetObject("btnPrint.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.btnPrint.RootElement, Telerik.WinControls.RootRadElement).Margin = margin2
        Dim padding2 As System.Windows.Forms.Padding = CType(resources.GetObject("btnPrint.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnPrint.RootElement, Telerik.WinControls.RootRadElement).Padding = padding2
        CType(Me.btnPrint.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("btnPrint.RootElement.Text")
        CType(Me.btnPrint.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("btnPrint.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnSkip
        '
        resources.ApplyResources(Me.btnSkip, "btnSkip")
        Me.btnSkip.Name = "btnSkip"
        '
        '
        '
        CType(Me.btnSkip.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("btnSkip.RootElement.AccessibleDescription")
        CType(Me.btnSkip.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("btnSkip.RootElement.AccessibleName")
        CType(Me.btnSkip.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("btnSkip.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.btnSkip.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("btnSkip.RootElement.AngleTransform"), Single)
        CType(Me.btnSkip.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("btnSkip.RootElement.FlipText"), Boolean)
        Dim margin3 As System.Windows.Forms.Padding = CType(resources.GetObject("btnSkip.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.btnSkip.RootElement, Telerik.WinControls.RootRadElement).Margin = margin3
        Dim padding3 As System.Windows.Forms.Padding = CType(resources.GetObject("btnSkip.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnSkip.RootElement, Telerik.WinControls.RootRadElement).Padding = padding3
        CType(Me.btnSkip.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("btnSkip.RootElement.Text")
        CType(Me.btnSkip.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("btnSkip.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        '
        '
        '
        CType(Me.btnClose.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("btnClose.RootElement.AccessibleDescription")
        CType(Me.btnClose.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("btnClose.RootElement.AccessibleName")
        CType(Me.btnClose.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("btnClose.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.btnClose.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("btnClose.RootElement.AngleTransform"), Single)
        CType(Me.btnClose.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("btnClose.RootElement.FlipText"), Boolean)
        Dim margin4 As System.Windows.Forms.Padding = CType(resources.GetObject("btnClose.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.btnClose.RootElement, Telerik.WinControls.RootRadElement).Margin = margin4
        Dim padding4 As System.Windows.Forms.Padding = CType(resources.GetObject("btnClose.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnClose.RootElement, Telerik.WinControls.RootRadElement).Padding = padding4
        CType(Me.btnClose.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("btnClose.RootElement.Text")
        CType(Me.btnClose.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("btnClose.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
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
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkLine)
        Me.Panel1.Controls.Add(Me.chkAuthPerson)
        Me.Panel1.Controls.Add(Me.chkCompany)
        Me.Panel1.Controls.Add(Me.txtDescription)
        Me.Panel1.Controls.Add(Me.RadLabel2)
        Me.Panel1.Controls.Add(Me.UCChequeNo)
        Me.Panel1.Controls.Add(Me.RadLabel1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'chkLine
        '
        resources.ApplyResources(Me.chkLine, "chkLine")
        Me.chkLine.Name = "chkLine"
        '
        '
        '
        CType(Me.chkLine.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("chkLine.RootElement.AccessibleDescription")
        CType(Me.chkLine.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("chkLine.RootElement.AccessibleName")
        CType(Me.chkLine.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("chkLine.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.chkLine.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("chkLine.RootElement.AngleTransform"), Single)
        CType(Me.chkLine.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("chkLine.RootElement.FlipText"), Boolean)
        Dim margin5 As System.Windows.Forms.Padding = CType(resources.GetObject("chkLine.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.chkLine.RootElement, Telerik.WinControls.RootRadElement).Margin = margin5
        Dim padding5 As System.Windows.Forms.Padding = CType(resources.GetObject("chkLine.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.chkLine.RootElement, Telerik.WinControls.RootRadElement).Padding = padding5
        CType(Me.chkLine.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("chkLine.RootElement.Text")
        CType(Me.chkLine.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("chkLine.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'chkAuthPerson
        '
        resources.ApplyResources(Me.chkAuthPerson, "chkAuthPerson")
        Me.chkAuthPerson.Name = "chkAuthPerson"
        '
        '
        '
        CType(Me.chkAuthPerson.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("chkAuthPerson.RootElement.AccessibleDescription")
        CType(Me.chkAuthPerson.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("chkAuthPerson.RootElement.AccessibleName")
        CType(Me.chkAuthPerson.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("chkAuthPerson.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.chkAuthPerson.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("chkAuthPerson.RootElement.AngleTransform"), Single)
        CType(Me.chkAuthPerson.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("chkAuthPerson.RootElement.FlipText"), Boolean)
        Dim margin6 As System.Windows.Forms.Padding = CType(resources.GetObject("chkAuthPerson.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.chkAuthPerson.RootElement, Telerik.WinControls.RootRadElement).Margin = margin6
        Dim padding6 As System.Windows.Forms.Padding = CType(resources.GetObject("chkAuthPerson.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.chkAuthPerson.RootElement, Telerik.WinControls.RootRadElement).Padding = padding6
        CType(Me.chkAuthPerson.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("chkAuthPerson.RootElement.Text")
        CType(Me.chkAuthPerson.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("chkAuthPerson.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'chkCompany
        '
        resources.ApplyResources(Me.chkCompany, "chkCompany")
        Me.chkCompany.Name = "chkCompany"
        '
        '
        '
        CType(Me.chkCompany.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("chkCompany.RootElement.AccessibleDescription")
        CType(Me.chkCompany.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("chkCompany.RootElement.AccessibleName")
        CType(Me.chkCompany.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("chkCompany.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.chkCompany.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("chkCompany.RootElement.AngleTransform"), Single)
        CType(Me.chkCompany.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("chkCompany.RootElement.FlipText"), Boolean)
        Dim margin7 As System.Windows.Forms.Padding = CType(resources.GetObject("chkCompany.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.chkCompany.RootElement, Telerik.WinControls.RootRadElement).Margin = margin7
        Dim padding7 As System.Windows.Forms.Padding = CType(resources.GetObject("chkCompany.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.chkCompany.RootElement, Telerik.WinControls.RootRadElement).Padding = padding7
        CType(Me.chkCompany.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("chkCompany.RootElement.Text")
        CType(Me.chkCompany.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("chkCompany.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtDescription
        '
        resources.ApplyResources(Me.txtDescription, "txtDescription")
        Me.txtDescription.Name = "txtDescription"
        '
        '
        '
        CType(Me.txtDescription.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("txtDescription.RootElement.AccessibleDescription")
        CType(Me.txtDescription.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("txtDescription.RootElement.AccessibleName")
        CType(Me.txtDescription.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("txtDescription.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.txtDescription.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("txtDescription.RootElement.AngleTransform"), Single)
        CType(Me.txtDescription.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("txtDescription.RootElement.FlipText"), Boolean)
        Dim margin8 As System.Windows.Forms.Padding = CType(resources.GetObject("txtDescription.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.txtDescription.RootElement, Telerik.WinControls.RootRadElement).Margin = margin8
        Dim padding8 As System.Windows.Forms.Padding = CType(resources.GetObject("txtDescription.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.txtDescription.RootElement, Telerik.WinControls.RootRadElement).Padding = padding8
        CType(Me.txtDescription.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("txtDescription.RootElement.Text")
        CType(Me.txtDescription.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("txtDescription.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtDescription.TabStop = False
        CType(Me.txtDescription.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text")
        CType(Me.txtDescription.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel2
        '
        resources.ApplyResources(Me.RadLabel2, "RadLabel2")
        Me.RadLabel2.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel2.Name = "RadLabel2"
        '
        '
        '
        CType(Me.RadLabel2.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("RadLabel2.RootElement.AccessibleDescription")
        CType(Me.RadLabel2.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("RadLabel2.RootElement.AccessibleName")
        CType(Me.RadLabel2.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("RadLabel2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.RadLabel2.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("RadLabel2.RootElement.AngleTransform"), Single)
        CType(Me.RadLabel2.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("RadLabel2.RootElement.FlipText"), Boolean)
        Dim margin9 As System.Windows.Forms.Padding = CType(resources.GetObject("RadLabel2.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.RadLabel2.RootElement, Telerik.WinControls.RootRadElement).Margin = margin9
        Dim padding9 As System.Windows.Forms.Padding = CType(resources.GetObject("RadLabel2.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.RadLabel2.RootElement, Telerik.WinControls.RootRadElement).Padding = padding9
        CType(Me.RadLabel2.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("RadLabel2.RootElement.Text")
        CType(Me.RadLabel2.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("RadLabel2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'UCChequeNo
        '
        resources.ApplyResources(Me.UCChequeNo, "UCChequeNo")
        Me.UCChequeNo.Name = "UCChequeNo"
        '
        'RadLabel1
        '
        resources.ApplyResources(Me.RadLabel1, "RadLabel1")
        Me.RadLabel1.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel1.Name = "RadLabel1"
        '
        '
        '
        CType(Me.RadLabel1.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("RadLabel1.RootElement.AccessibleDescription")
        CType(Me.RadLabel1.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("RadLabel1.RootElement.AccessibleName")
        CType(Me.RadLabel1.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("RadLabel1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.RadLabel1.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("RadLabel1.RootElement.AngleTransform"), Single)
        CType(Me.RadLabel1.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("RadLabel1.RootElement.FlipText"), Boolean)
        Dim margin10 As System.Windows.Forms.Padding = CType(resources.GetObject("RadLabel1.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.RadLabel1.RootElement, Telerik.WinControls.RootRadElement).Margin = margin10
        Dim padding10 As System.Windows.Forms.Padding = CType(resources.GetObject("RadLabel1.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.RadLabel1.RootElement, Telerik.WinControls.RootRadElement).Padding = padding10
        CType(Me.RadLabel1.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("RadLabel1.RootElement.Text")
        CType(Me.RadLabel1.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("RadLabel1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'pGrid
        '
        Me.pGrid.BackColor = System.Drawing.Color.White
        Me.pGrid.Controls.Add(Me.pLayout)
        resources.ApplyResources(Me.pGrid, "pGrid")
        Me.pGrid.Name = "pGrid"
        '
        '
        '
        CType(Me.pGrid.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("pGrid.RootElement.AccessibleDescription")
        CType(Me.pGrid.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("pGrid.RootElement.AccessibleName")
        CType(Me.pGrid.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("pGrid.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.pGrid.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("pGrid.RootElement.AngleTransform"), Single)
        CType(Me.pGrid.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("pGrid.RootElement.FlipText"), Boolean)
        Dim margin11 As System.Windows.Forms.Padding = CType(resources.GetObject("pGrid.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.pGrid.RootElement, Telerik.WinControls.RootRadElement).Margin = margin11
        Dim padding11 As System.Windows.Forms.Padding = CType(resources.GetObject("pGrid.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.pGrid.RootElement, Telerik.WinControls.RootRadElement).Padding = padding11
        CType(Me.pGrid.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("pGrid.RootElement.Text")
        CType(Me.pGrid.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("pGrid.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'pLayout
        '
        Me.pLayout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pLayout.Controls.Add(Me.CS)
        Me.pLayout.Controls.Add(Me.fm)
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
        'lblDigitalSignature
        '
        Me.lblDigitalSignature.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblDigitalSignature, "lblDigitalSignature")
        Me.lblDigitalSignature.Name = "lblDigitalSignature"
        Me.lblDigitalSignature.TabStop = False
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
        '
        '
        '
        CType(Me.lblLine.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("lblLine.RootElement.AccessibleDescription")
        CType(Me.lblLine.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("lblLine.RootElement.AccessibleName")
        CType(Me.lblLine.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("lblLine.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.lblLine.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("lblLine.RootElement.AngleTransform"), Single)
        CType(Me.lblLine.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("lblLine.RootElement.FlipText"), Boolean)
        Dim margin12 As System.Windows.Forms.Padding = CType(resources.GetObject("lblLine.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.lblLine.RootElement, Telerik.WinControls.RootRadElement).Margin = margin12
        Dim padding12 As System.Windows.Forms.Padding = CType(resources.GetObject("lblLine.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.lblLine.RootElement, Telerik.WinControls.RootRadElement).Padding = padding12
        CType(Me.lblLine.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("lblLine.RootElement.Text")
        CType(Me.lblLine.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("lblLine.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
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
        'fm
        '
        Me.fm.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.fm, "fm")
        Me.fm.Name = "fm"
        '
        'CS
        '
        Me.CS.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.CS, "CS")
        Me.CS.Name = "CS"
        '
        'frmNewChqBatchPrinting
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pGrid)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pButtons)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewChqBatchPrinting"
        '
        '
        '
        CType(Me.RootElement, Telerik.WinControls.RootRadElement).AccessibleDescription = resources.GetString("frmNewChqBatchPrinting.RootElement.AccessibleDescription")
        CType(Me.RootElement, Telerik.WinControls.RootRadElement).AccessibleName = resources.GetString("frmNewChqBatchPrinting.RootElement.AccessibleName")
        CType(Me.RootElement, Telerik.WinControls.RootRadElement).Alignment = CType(resources.GetObject("frmNewChqBatchPrinting.RootElement.Alignment"), System.Drawing.ContentAlignment)
        CType(Me.RootElement, Telerik.WinControls.RootRadElement).AngleTransform = CType(resources.GetObject("frmNewChqBatchPrinting.RootElement.AngleTransform"), Single)
        Me.RootElement.ApplyShapeToControl = True
        CType(Me.RootElement, Telerik.WinControls.RootRadElement).FlipText = CType(resources.GetObject("frmNewChqBatchPrinting.RootElement.FlipText"), Boolean)
        Dim margin13 As System.Windows.Forms.Padding = CType(resources.GetObject("frmNewChqBatchPrinting.RootElement.Margin"), System.Windows.Forms.Padding)
        CType(Me.RootElement, Telerik.WinControls.RootRadElement).Margin = margin13
        Dim padding13 As System.Windows.Forms.Padding = CType(resources.GetObject("frmNewChqBatchPrinting.RootElement.Padding"), System.Windows.Forms.Padding)
        CType(Me.RootElement, Telerik.WinControls.RootRadElement).Padding = padding13
        CType(Me.RootElement, Telerik.WinControls.RootRadElement).Text = resources.GetString("frmNewChqBatchPrinting.RootElement.Text")
        CType(Me.RootElement, Telerik.WinControls.RootRadElement).TextOrientation = CType(resources.GetObject("frmNewChqBatchPrinting.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.pButtons.ResumeLayout(False)
        CType(Me.btnSkipAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSkip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAuthPerson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGrid.ResumeLayout(False)
        Me.pLayout.ResumeLayout(False)
        Me.pLayout.PerformLayout()
        CType(Me.lblDigitalSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pButtons As System.Windows.Forms.Panel
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnSkipAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSkip As Telerik.WinControls.UI.RadButton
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
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblLine As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtDescription As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape

    Friend WithEvents chkAuthPerson As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkCompany As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkLine As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents lblSeparator2 As System.Windows.Forms.Label
    Friend WithEvents lblSeparator1 As System.Windows.Forms.Label
    Friend WithEvents lblY3 As System.Windows.Forms.Label
    Friend WithEvents lblY4 As System.Windows.Forms.Label
    Friend WithEvents lblM3 As System.Windows.Forms.Label
    Friend WithEvents lblDigitalSignature As System.Windows.Forms.PictureBox
    Friend WithEvents fm As System.Windows.Forms.Label
    Friend WithEvents CS As System.Windows.Forms.Label

End Class
End Namespace
