Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDepositPrintRange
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDepositPrintRange))
        Me.gvDeposit = New Telerik.WinControls.UI.RadGridView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.lblSeparator = New Telerik.WinControls.UI.RadLabel()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.btnExport = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.dtToDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.dtFromDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        CType(Me.gvDeposit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDeposit.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtToDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFromDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvDeposit
        '
        Me.gvDeposit.BackColor = System.Drawing.SystemColors.Control
        Me.gvDeposit.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvDeposit, "gvDeposit")
        Me.gvDeposit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvDeposit.MasterTemplate.AllowAddNewRow = False
        Me.gvDeposit.MasterTemplate.EnableGrouping = False
        Me.gvDeposit.Name = "gvDeposit"
        Me.gvDeposit.RootElement.AccessibleDescription = resources.GetString("gvDeposit.RootElement.AccessibleDescription")
        Me.gvDeposit.RootElement.AccessibleName = resources.GetString("gvDeposit.RootElement.AccessibleName")
        Me.gvDeposit.RootElement.Alignment = CType(resources.GetObject("gvDeposit.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvDeposit.RootElement.AngleTransform = CType(resources.GetObject("gvDeposit.RootElement.AngleTransform"), Single)
        Me.gvDeposit.RootElement.FlipText = CType(resources.GetObject("gvDeposit.RootElement.FlipText"), Boolean)
        Me.gvDeposit.RootElement.Margin = CType(resources.GetObject("gvDeposit.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvDeposit.RootElement.Padding = CType(resources.GetObject("gvDeposit.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvDeposit.RootElement.Text = resources.GetString("gvDeposit.RootElement.Text")
        Me.gvDeposit.RootElement.TextOrientation = CType(resources.GetObject("gvDeposit.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.gvDeposit.ShowGroupPanel = False
        Me.gvDeposit.ThemeName = "ControlDefault"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.BackgroundImage = My.Resources.Resources.btnBackground
        resources.ApplyResources(Me.pnlButtons, "pnlButtons")
        Me.pnlButtons.Controls.Add(Me.btnSearch)
        Me.pnlButtons.Controls.Add(Me.lblSeparator)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Controls.Add(Me.btnExport)
        Me.pnlButtons.Controls.Add(Me.RadLabel2)
        Me.pnlButtons.Controls.Add(Me.dtToDate)
        Me.pnlButtons.Controls.Add(Me.dtFromDate)
        Me.pnlButtons.Controls.Add(Me.RadLabel1)
        Me.pnlButtons.Name = "pnlButtons"
        '
        'btnSearch
        '
        resources.ApplyResources(Me.btnSearch, "btnSearch")
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.RootElement.AccessibleDescription = resources.GetString("btnSearch.RootElement.AccessibleDescription")
        Me.btnSearch.RootElement.AccessibleName = resources.GetString("btnSearch.RootElement.AccessibleName")
        Me.btnSearch.RootElement.Alignment = CType(resources.GetObject("btnSearch.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSearch.RootElement.AngleTransform = CType(resources.GetObject("btnSearch.RootElement.AngleTransform"), Single)
        Me.btnSearch.RootElement.FlipText = CType(resources.GetObject("btnSearch.RootElement.FlipText"), Boolean)
        Me.btnSearch.RootElement.Margin = CType(resources.GetObject("btnSearch.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSearch.RootElement.Padding = CType(resources.GetObject("btnSearch.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSearch.RootElement.Text = resources.GetString("btnSearch.RootElement.Text")
        Me.btnSearch.RootElement.TextOrientation = CType(resources.GetObject("btnSearch.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnSearch.TextWrap = True
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment"), System.Drawing.ContentAlignment)
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.VisualElement).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'lblSeparator
        '
        resources.ApplyResources(Me.lblSeparator, "lblSeparator")
        Me.lblSeparator.BackColor = System.Drawing.Color.Transparent
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.RootElement.AccessibleDescription = resources.GetString("lblSeparator.RootElement.AccessibleDescription")
        Me.lblSeparator.RootElement.AccessibleName = resources.GetString("lblSeparator.RootElement.AccessibleName")
        Me.lblSeparator.RootElement.Alignment = CType(resources.GetObject("lblSeparator.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblSeparator.RootElement.AngleTransform = CType(resources.GetObject("lblSeparator.RootElement.AngleTransform"), Single)
        Me.lblSeparator.RootElement.FlipText = CType(resources.GetObject("lblSeparator.RootElement.FlipText"), Boolean)
        Me.lblSeparator.RootElement.Margin = CType(resources.GetObject("lblSeparator.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblSeparator.RootElement.Padding = CType(resources.GetObject("lblSeparator.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblSeparator.RootElement.Text = resources.GetString("lblSeparator.RootElement.Text")
        Me.lblSeparator.RootElement.TextOrientation = CType(resources.GetObject("lblSeparator.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RootElement.Padding = CType(resources.GetObject("btnClose.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnClose.TextWrap = True
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment1"), System.Drawing.ContentAlignment)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding1"), System.Windows.Forms.Padding)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.VisualElement).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'btnExport
        '
        resources.ApplyResources(Me.btnExport, "btnExport")
        Me.btnExport.Name = "btnExport"
        Me.btnExport.RootElement.AccessibleDescription = resources.GetString("btnExport.RootElement.AccessibleDescription")
        Me.btnExport.RootElement.AccessibleName = resources.GetString("btnExport.RootElement.AccessibleName")
        Me.btnExport.RootElement.Alignment = CType(resources.GetObject("btnExport.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnExport.RootElement.AngleTransform = CType(resources.GetObject("btnExport.RootElement.AngleTransform"), Single)
        Me.btnExport.RootElement.FlipText = CType(resources.GetObject("btnExport.RootElement.FlipText"), Boolean)
        Me.btnExport.RootElement.Margin = CType(resources.GetObject("btnExport.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnExport.RootElement.Padding = CType(resources.GetObject("btnExport.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnExport.RootElement.Text = resources.GetString("btnExport.RootElement.Text")
        Me.btnExport.RootElement.TextOrientation = CType(resources.GetObject("btnExport.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnExport.TextWrap = True
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment2"), System.Drawing.ContentAlignment)
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text2")
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding2"), System.Windows.Forms.Padding)
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive), Telerik.WinControls.VisualElement).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'RadLabel2
        '
        resources.ApplyResources(Me.RadLabel2, "RadLabel2")
        Me.RadLabel2.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel2.Name = "RadLabel2"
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
        'dtToDate
        '
        resources.ApplyResources(Me.dtToDate, "dtToDate")
        Me.dtToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtToDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtToDate.MinDate = New Date(CType(0, Long))
        Me.dtToDate.Name = "dtToDate"
        Me.dtToDate.NullableValue = New Date(2011, 12, 19, 11, 13, 51, 125)
        Me.dtToDate.NullDate = New Date(CType(0, Long))
        Me.dtToDate.RootElement.AccessibleDescription = resources.GetString("dtToDate.RootElement.AccessibleDescription")
        Me.dtToDate.RootElement.AccessibleName = resources.GetString("dtToDate.RootElement.AccessibleName")
        Me.dtToDate.RootElement.Alignment = CType(resources.GetObject("dtToDate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.dtToDate.RootElement.AngleTransform = CType(resources.GetObject("dtToDate.RootElement.AngleTransform"), Single)
        Me.dtToDate.RootElement.FlipText = CType(resources.GetObject("dtToDate.RootElement.FlipText"), Boolean)
        Me.dtToDate.RootElement.Margin = CType(resources.GetObject("dtToDate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.dtToDate.RootElement.Padding = CType(resources.GetObject("dtToDate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.dtToDate.RootElement.Text = resources.GetString("dtToDate.RootElement.Text")
        Me.dtToDate.RootElement.TextOrientation = CType(resources.GetObject("dtToDate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.dtToDate.TabStop = False
        Me.dtToDate.Value = New Date(2011, 12, 19, 11, 13, 51, 125)
        '
        'dtFromDate
        '
        resources.ApplyResources(Me.dtFromDate, "dtFromDate")
        Me.dtFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFromDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtFromDate.MinDate = New Date(CType(0, Long))
        Me.dtFromDate.Name = "dtFromDate"
        Me.dtFromDate.NullableValue = New Date(2011, 12, 19, 11, 13, 51, 125)
        Me.dtFromDate.NullDate = New Date(CType(0, Long))
        Me.dtFromDate.RootElement.AccessibleDescription = resources.GetString("dtFromDate.RootElement.AccessibleDescription")
        Me.dtFromDate.RootElement.AccessibleName = resources.GetString("dtFromDate.RootElement.AccessibleName")
        Me.dtFromDate.RootElement.Alignment = CType(resources.GetObject("dtFromDate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.dtFromDate.RootElement.AngleTransform = CType(resources.GetObject("dtFromDate.RootElement.AngleTransform"), Single)
        Me.dtFromDate.RootElement.FlipText = CType(resources.GetObject("dtFromDate.RootElement.FlipText"), Boolean)
        Me.dtFromDate.RootElement.Margin = CType(resources.GetObject("dtFromDate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.dtFromDate.RootElement.Padding = CType(resources.GetObject("dtFromDate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.dtFromDate.RootElement.Text = resources.GetString("dtFromDate.RootElement.Text")
        Me.dtFromDate.RootElement.TextOrientation = CType(resources.GetObject("dtFromDate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.dtFromDate.TabStop = False
        Me.dtFromDate.Value = New Date(2011, 12, 19, 11, 13, 51, 125)
        '
        'RadLabel1
        '
        resources.ApplyResources(Me.RadLabel1, "RadLabel1")
        Me.RadLabel1.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel1.Name = "RadLabel1"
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
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnPrint)
        Me.Panel3.Name = "Panel3"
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
        Me.btnPrint.ThemeName = "ControlDefault"
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text3")
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'SaveFileDialog1
        '
        '
        'lblHearder2
        '
        resources.ApplyResources(Me.lblHearder2, "lblHearder2")
        Me.lblHearder2.BackColor = System.Drawing.Color.Transparent
        Me.lblHearder2.ForeColor = System.Drawing.Color.Black
        Me.lblHearder2.Name = "lblHearder2"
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
        'FrmDepositPrintRange
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.gvDeposit)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "FrmDepositPrintRange"
        Me.RootElement.AccessibleDescription = resources.GetString("FrmDepositPrintRange.RootElement.AccessibleDescription")
        Me.RootElement.AccessibleName = resources.GetString("FrmDepositPrintRange.RootElement.AccessibleName")
        Me.RootElement.Alignment = CType(resources.GetObject("FrmDepositPrintRange.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RootElement.AngleTransform = CType(resources.GetObject("FrmDepositPrintRange.RootElement.AngleTransform"), Single)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.FlipText = CType(resources.GetObject("FrmDepositPrintRange.RootElement.FlipText"), Boolean)
        Me.RootElement.Margin = CType(resources.GetObject("FrmDepositPrintRange.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RootElement.Padding = CType(resources.GetObject("FrmDepositPrintRange.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RootElement.Text = resources.GetString("FrmDepositPrintRange.RootElement.Text")
        Me.RootElement.TextOrientation = CType(resources.GetObject("FrmDepositPrintRange.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.gvDeposit.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDeposit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlButtons.PerformLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtToDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFromDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtToDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents dtFromDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents gvDeposit As Telerik.WinControls.UI.RadGridView
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents btnExport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblSeparator As Telerik.WinControls.UI.RadLabel
End Class
End Namespace
