Namespace ValmeRex
Partial Class frmVoucherEdit
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVoucherEdit))
        Me.gvVoucherDetail = New Telerik.WinControls.UI.RadGridView
        Me.gvVoucher = New Telerik.WinControls.UI.RadGridView
        Me.p1 = New System.Windows.Forms.Panel
        Me.btnSearch = New Telerik.WinControls.UI.RadButton
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel
        Me.UCFromChq = New NumericControl
        Me.UCToChq = New NumericControl
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel
        Me.ddlPayee = New Telerik.WinControls.UI.RadDropDownList
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel
        Me.dtpFrom = New Telerik.WinControls.UI.RadDateTimePicker
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel
        Me.dtpTo = New Telerik.WinControls.UI.RadDateTimePicker
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.p3 = New System.Windows.Forms.Panel
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel
        Me.txtTaxAmount = New Telerik.WinControls.UI.RadTextBox
        Me.RoundRectShape1 = New Telerik.WinControls.RoundRectShape(Me.components)
        Me.txtTotalAmount = New Telerik.WinControls.UI.RadTextBox
        Me.btnEditVoucher = New Telerik.WinControls.UI.RadButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.p2 = New System.Windows.Forms.Panel
        Me.btnSaveLayout = New Telerik.WinControls.UI.RadButton
        Me.btnPrintRange = New Telerik.WinControls.UI.RadButton
        Me.btnCancelVoucher = New Telerik.WinControls.UI.RadButton
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel
        Me.lblHeader1 = New System.Windows.Forms.Label
        Me.RadThemeManager1 = New Telerik.WinControls.RadThemeManager
        CType(Me.gvVoucherDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvVoucherDetail.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvVoucher.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p1.SuspendLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPayee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p3.SuspendLayout()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEditVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.p2.SuspendLayout()
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancelVoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvVoucherDetail
        '
        Me.gvVoucherDetail.BackColor = System.Drawing.SystemColors.Control
        Me.gvVoucherDetail.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvVoucherDetail, "gvVoucherDetail")
        Me.gvVoucherDetail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvVoucherDetail.MasterTemplate.AllowAddNewRow = False
        Me.gvVoucherDetail.MasterTemplate.AllowCellContextMenu = False
        Me.gvVoucherDetail.MasterTemplate.AllowColumnReorder = False
        Me.gvVoucherDetail.MasterTemplate.AutoGenerateColumns = False
        Me.gvVoucherDetail.MasterTemplate.EnableGrouping = False
        Me.gvVoucherDetail.Name = "gvVoucherDetail"
        '
        '
        '
        Me.gvVoucherDetail.RootElement.AccessibleDescription = resources.GetString("gvVoucherDetail.RootElement.AccessibleDescription")
        Me.gvVoucherDetail.RootElement.AccessibleName = resources.GetString("gvVoucherDetail.RootElement.AccessibleName")
        Me.gvVoucherDetail.RootElement.Alignment = CType(resources.GetObject("gvVoucherDetail.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvVoucherDetail.RootElement.AngleTransform = CType(resources.GetObject("gvVoucherDetail.RootElement.AngleTransform"), Single)
        Me.gvVoucherDetail.RootElement.FlipText = CType(resources.GetObject("gvVoucherDetail.RootElement.FlipText"), Boolean)
        Me.gvVoucherDetail.RootElement.Margin = CType(resources.GetObject("gvVoucherDetail.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvVoucherDetail.RootElement.Padding = CType(resources.GetObject("gvVoucherDetail.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvVoucherDetail.RootElement.Text = resources.GetString("gvVoucherDetail.RootElement.Text")
        Me.gvVoucherDetail.RootElement.TextOrientation = CType(resources.GetObject("gvVoucherDetail.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.gvVoucherDetail.ShowGroupPanel = False
        Me.gvVoucherDetail.ThemeName = "ControlDefault"
        '
        'gvVoucher
        '
        Me.gvVoucher.BackColor = System.Drawing.SystemColors.Control
        Me.gvVoucher.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvVoucher, "gvVoucher")
        Me.gvVoucher.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvVoucher.MasterTemplate.AllowAddNewRow = False
        Me.gvVoucher.MasterTemplate.AllowCellContextMenu = False
        Me.gvVoucher.MasterTemplate.AllowColumnReorder = False
        Me.gvVoucher.MasterTemplate.AllowDeleteRow = False
        Me.gvVoucher.MasterTemplate.AutoGenerateColumns = False
        Me.gvVoucher.MasterTemplate.EnableGrouping = False
        Me.gvVoucher.Name = "gvVoucher"
        '
        '
        '
        Me.gvVoucher.RootElement.AccessibleDescription = resources.GetString("gvVoucher.RootElement.AccessibleDescription")
        Me.gvVoucher.RootElement.AccessibleName = resources.GetString("gvVoucher.RootElement.AccessibleName")
        Me.gvVoucher.RootElement.Alignment = CType(resources.GetObject("gvVoucher.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvVoucher.RootElement.AngleTransform = CType(resources.GetObject("gvVoucher.RootElement.AngleTransform"), Single)
        Me.gvVoucher.RootElement.FlipText = CType(resources.GetObject("gvVoucher.RootElement.FlipText"), Boolean)
        Me.gvVoucher.RootElement.Margin = CType(resources.GetObject("gvVoucher.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvVoucher.RootElement.Padding = CType(resources.GetObject("gvVoucher.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvVoucher.RootElement.Text = resources.GetString("gvVoucher.RootElement.Text")
        Me.gvVoucher.RootElement.TextOrientation = CType(resources.GetObject("gvVoucher.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.gvVoucher.ShowGroupPanel = False
        Me.gvVoucher.ThemeName = "ControlDefault"
        '
        'p1
        '
        Me.p1.BackColor = System.Drawing.Color.Transparent
        Me.p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p1.Controls.Add(Me.btnSearch)
        Me.p1.Controls.Add(Me.RadLabel8)
        Me.p1.Controls.Add(Me.RadLabel9)
        Me.p1.Controls.Add(Me.RadLabel5)
        Me.p1.Controls.Add(Me.RadLabel2)
        Me.p1.Controls.Add(Me.UCFromChq)
        Me.p1.Controls.Add(Me.UCToChq)
        Me.p1.Controls.Add(Me.RadLabel1)
        Me.p1.Controls.Add(Me.ddlPayee)
        Me.p1.Controls.Add(Me.RadLabel4)
        Me.p1.Controls.Add(Me.dtpFrom)
        Me.p1.Controls.Add(Me.RadLabel3)
        Me.p1.Controls.Add(Me.dtpTo)
        resources.ApplyResources(Me.p1, "p1")
        Me.p1.ForeColor = System.Drawing.Color.DimGray
        Me.p1.Name = "p1"
        '
        'btnSearch
        '
        Me.btnSearch.AllowShowFocusCues = False
        resources.ApplyResources(Me.btnSearch, "btnSearch")
        Me.btnSearch.Name = "btnSearch"
        '
        '
        '
        Me.btnSearch.RootElement.AccessibleDescription = resources.GetString("btnSearch.RootElement.AccessibleDescription")
        Me.btnSearch.RootElement.AccessibleName = resources.GetString("btnSearch.RootElement.AccessibleName")
        Me.btnSearch.RootElement.Alignment = CType(resources.GetObject("btnSearch.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSearch.RootElement.AngleTransform = CType(resources.GetObject("btnSearch.RootElement.AngleTransform"), Single)
        Me.btnSearch.RootElement.FlipText = CType(resources.GetObject("btnSearch.RootElement.FlipText"), Boolean)
        Me.btnSearch.RootElement.Margin = CType(resources.GetObject("btnSearch.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSearch.RootElement.Padding = CType(resources.GetObject("btnSearch.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSearch.RootElement.Text = resources.GetString("btnSearch.RootElement.Text")
        Me.btnSearch.RootElement.TextOrientation = CType(resources.GetObject("btnSearch.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnSearch.TabStop = False
        Me.btnSearch.ThemeName = "ControlDefault"
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment"), System.Drawing.ContentAlignment)
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnSearch.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'RadLabel8
        '
        resources.ApplyResources(Me.RadLabel8, "RadLabel8")
        Me.RadLabel8.ForeColor = System.Drawing.Color.Black
        Me.RadLabel8.Name = "RadLabel8"
        '
        '
        '
        Me.RadLabel8.RootElement.AccessibleDescription = resources.GetString("RadLabel8.RootElement.AccessibleDescription")
        Me.RadLabel8.RootElement.AccessibleName = resources.GetString("RadLabel8.RootElement.AccessibleName")
        Me.RadLabel8.RootElement.Alignment = CType(resources.GetObject("RadLabel8.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel8.RootElement.AngleTransform = CType(resources.GetObject("RadLabel8.RootElement.AngleTransform"), Single)
        Me.RadLabel8.RootElement.FlipText = CType(resources.GetObject("RadLabel8.RootElement.FlipText"), Boolean)
        Me.RadLabel8.RootElement.Margin = CType(resources.GetObject("RadLabel8.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel8.RootElement.Padding = CType(resources.GetObject("RadLabel8.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel8.RootElement.Text = resources.GetString("RadLabel8.RootElement.Text")
        Me.RadLabel8.RootElement.TextOrientation = CType(resources.GetObject("RadLabel8.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadLabel9
        '
        resources.ApplyResources(Me.RadLabel9, "RadLabel9")
        Me.RadLabel9.ForeColor = System.Drawing.Color.Black
        Me.RadLabel9.Name = "RadLabel9"
        '
        '
        '
        Me.RadLabel9.RootElement.AccessibleDescription = resources.GetString("RadLabel9.RootElement.AccessibleDescription")
        Me.RadLabel9.RootElement.AccessibleName = resources.GetString("RadLabel9.RootElement.AccessibleName")
        Me.RadLabel9.RootElement.Alignment = CType(resources.GetObject("RadLabel9.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel9.RootElement.AngleTransform = CType(resources.GetObject("RadLabel9.RootElement.AngleTransform"), Single)
        Me.RadLabel9.RootElement.FlipText = CType(resources.GetObject("RadLabel9.RootElement.FlipText"), Boolean)
        Me.RadLabel9.RootElement.Margin = CType(resources.GetObject("RadLabel9.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel9.RootElement.Padding = CType(resources.GetObject("RadLabel9.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel9.RootElement.Text = resources.GetString("RadLabel9.RootElement.Text")
        Me.RadLabel9.RootElement.TextOrientation = CType(resources.GetObject("RadLabel9.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadLabel5
        '
        resources.ApplyResources(Me.RadLabel5, "RadLabel5")
        Me.RadLabel5.BackColor = System.Drawing.Color.Gray
        Me.RadLabel5.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel5.Name = "RadLabel5"
        '
        '
        '
        Me.RadLabel5.RootElement.AccessibleDescription = resources.GetString("RadLabel5.RootElement.AccessibleDescription")
        Me.RadLabel5.RootElement.AccessibleName = resources.GetString("RadLabel5.RootElement.AccessibleName")
        Me.RadLabel5.RootElement.Alignment = CType(resources.GetObject("RadLabel5.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel5.RootElement.AngleTransform = CType(resources.GetObject("RadLabel5.RootElement.AngleTransform"), Single)
        Me.RadLabel5.RootElement.FlipText = CType(resources.GetObject("RadLabel5.RootElement.FlipText"), Boolean)
        Me.RadLabel5.RootElement.Margin = CType(resources.GetObject("RadLabel5.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel5.RootElement.Padding = CType(resources.GetObject("RadLabel5.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel5.RootElement.Text = resources.GetString("RadLabel5.RootElement.Text")
        Me.RadLabel5.RootElement.TextOrientation = CType(resources.GetObject("RadLabel5.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadLabel2
        '
        resources.ApplyResources(Me.RadLabel2, "RadLabel2")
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
        'UCFromChq
        '
        resources.ApplyResources(Me.UCFromChq, "UCFromChq")
        Me.UCFromChq.Name = "UCFromChq"
        '
        'UCToChq
        '
        resources.ApplyResources(Me.UCToChq, "UCToChq")
        Me.UCToChq.Name = "UCToChq"
        '
        'RadLabel1
        '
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
        'ddlPayee
        '
        Me.ddlPayee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ddlPayee.DropDownAnimationEnabled = True
        resources.ApplyResources(Me.ddlPayee, "ddlPayee")
        Me.ddlPayee.Name = "ddlPayee"
        '
        '
        '
        Me.ddlPayee.RootElement.AccessibleDescription = resources.GetString("ddlPayee.RootElement.AccessibleDescription")
        Me.ddlPayee.RootElement.AccessibleName = resources.GetString("ddlPayee.RootElement.AccessibleName")
        Me.ddlPayee.RootElement.Alignment = CType(resources.GetObject("ddlPayee.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlPayee.RootElement.AngleTransform = CType(resources.GetObject("ddlPayee.RootElement.AngleTransform"), Single)
        Me.ddlPayee.RootElement.FlipText = CType(resources.GetObject("ddlPayee.RootElement.FlipText"), Boolean)
        Me.ddlPayee.RootElement.Margin = CType(resources.GetObject("ddlPayee.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlPayee.RootElement.Padding = CType(resources.GetObject("ddlPayee.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlPayee.RootElement.Text = resources.GetString("ddlPayee.RootElement.Text")
        Me.ddlPayee.RootElement.TextOrientation = CType(resources.GetObject("ddlPayee.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlPayee.ShowImageInEditorArea = True
        '
        'RadLabel4
        '
        resources.ApplyResources(Me.RadLabel4, "RadLabel4")
        Me.RadLabel4.Name = "RadLabel4"
        '
        '
        '
        Me.RadLabel4.RootElement.AccessibleDescription = resources.GetString("RadLabel4.RootElement.AccessibleDescription")
        Me.RadLabel4.RootElement.AccessibleName = resources.GetString("RadLabel4.RootElement.AccessibleName")
        Me.RadLabel4.RootElement.Alignment = CType(resources.GetObject("RadLabel4.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel4.RootElement.AngleTransform = CType(resources.GetObject("RadLabel4.RootElement.AngleTransform"), Single)
        Me.RadLabel4.RootElement.FlipText = CType(resources.GetObject("RadLabel4.RootElement.FlipText"), Boolean)
        Me.RadLabel4.RootElement.Margin = CType(resources.GetObject("RadLabel4.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel4.RootElement.Padding = CType(resources.GetObject("RadLabel4.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel4.RootElement.Text = resources.GetString("RadLabel4.RootElement.Text")
        Me.RadLabel4.RootElement.TextOrientation = CType(resources.GetObject("RadLabel4.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'dtpFrom
        '
        resources.ApplyResources(Me.dtpFrom, "dtpFrom")
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpFrom.MinDate = New Date(CType(0, Long))
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.NullableValue = New Date(2011, 12, 19, 11, 13, 51, 125)
        Me.dtpFrom.NullDate = New Date(CType(0, Long))
        '
        '
        '
        Me.dtpFrom.RootElement.AccessibleDescription = resources.GetString("dtpFrom.RootElement.AccessibleDescription")
        Me.dtpFrom.RootElement.AccessibleName = resources.GetString("dtpFrom.RootElement.AccessibleName")
        Me.dtpFrom.RootElement.Alignment = CType(resources.GetObject("dtpFrom.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.dtpFrom.RootElement.AngleTransform = CType(resources.GetObject("dtpFrom.RootElement.AngleTransform"), Single)
        Me.dtpFrom.RootElement.FlipText = CType(resources.GetObject("dtpFrom.RootElement.FlipText"), Boolean)
        Me.dtpFrom.RootElement.Margin = CType(resources.GetObject("dtpFrom.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.dtpFrom.RootElement.Padding = CType(resources.GetObject("dtpFrom.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.dtpFrom.RootElement.Text = resources.GetString("dtpFrom.RootElement.Text")
        Me.dtpFrom.RootElement.TextOrientation = CType(resources.GetObject("dtpFrom.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.dtpFrom.TabStop = False
        Me.dtpFrom.Value = New Date(2011, 12, 19, 11, 13, 51, 125)
        '
        'RadLabel3
        '
        resources.ApplyResources(Me.RadLabel3, "RadLabel3")
        Me.RadLabel3.Name = "RadLabel3"
        '
        '
        '
        Me.RadLabel3.RootElement.AccessibleDescription = resources.GetString("RadLabel3.RootElement.AccessibleDescription")
        Me.RadLabel3.RootElement.AccessibleName = resources.GetString("RadLabel3.RootElement.AccessibleName")
        Me.RadLabel3.RootElement.Alignment = CType(resources.GetObject("RadLabel3.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel3.RootElement.AngleTransform = CType(resources.GetObject("RadLabel3.RootElement.AngleTransform"), Single)
        Me.RadLabel3.RootElement.FlipText = CType(resources.GetObject("RadLabel3.RootElement.FlipText"), Boolean)
        Me.RadLabel3.RootElement.Margin = CType(resources.GetObject("RadLabel3.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel3.RootElement.Padding = CType(resources.GetObject("RadLabel3.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel3.RootElement.Text = resources.GetString("RadLabel3.RootElement.Text")
        Me.RadLabel3.RootElement.TextOrientation = CType(resources.GetObject("RadLabel3.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'dtpTo
        '
        resources.ApplyResources(Me.dtpTo, "dtpTo")
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpTo.MinDate = New Date(CType(0, Long))
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.NullableValue = New Date(2011, 12, 19, 11, 13, 51, 125)
        Me.dtpTo.NullDate = New Date(CType(0, Long))
        '
        '
        '
        Me.dtpTo.RootElement.AccessibleDescription = resources.GetString("dtpTo.RootElement.AccessibleDescription")
        Me.dtpTo.RootElement.AccessibleName = resources.GetString("dtpTo.RootElement.AccessibleName")
        Me.dtpTo.RootElement.Alignment = CType(resources.GetObject("dtpTo.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.dtpTo.RootElement.AngleTransform = CType(resources.GetObject("dtpTo.RootElement.AngleTransform"), Single)
        Me.dtpTo.RootElement.FlipText = CType(resources.GetObject("dtpTo.RootElement.FlipText"), Boolean)
        Me.dtpTo.RootElement.Margin = CType(resources.GetObject("dtpTo.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.dtpTo.RootElement.Padding = CType(resources.GetObject("dtpTo.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.dtpTo.RootElement.Text = resources.GetString("dtpTo.RootElement.Text")
        Me.dtpTo.RootElement.TextOrientation = CType(resources.GetObject("dtpTo.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.dtpTo.TabStop = False
        Me.dtpTo.Value = New Date(2011, 12, 19, 11, 13, 51, 125)
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'p3
        '
        Me.p3.BackColor = System.Drawing.Color.Transparent
        Me.p3.Controls.Add(Me.RadLabel7)
        Me.p3.Controls.Add(Me.RadLabel6)
        Me.p3.Controls.Add(Me.txtTaxAmount)
        Me.p3.Controls.Add(Me.txtTotalAmount)
        Me.p3.Controls.Add(Me.btnEditVoucher)
        resources.ApplyResources(Me.p3, "p3")
        Me.p3.Name = "p3"
        '
        'RadLabel7
        '
        Me.RadLabel7.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel7.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.RadLabel7, "RadLabel7")
        Me.RadLabel7.Name = "RadLabel7"
        '
        '
        '
        Me.RadLabel7.RootElement.AccessibleDescription = resources.GetString("RadLabel7.RootElement.AccessibleDescription")
        Me.RadLabel7.RootElement.AccessibleName = resources.GetString("RadLabel7.RootElement.AccessibleName")
        Me.RadLabel7.RootElement.Alignment = CType(resources.GetObject("RadLabel7.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel7.RootElement.AngleTransform = CType(resources.GetObject("RadLabel7.RootElement.AngleTransform"), Single)
        Me.RadLabel7.RootElement.FlipText = CType(resources.GetObject("RadLabel7.RootElement.FlipText"), Boolean)
        Me.RadLabel7.RootElement.Margin = CType(resources.GetObject("RadLabel7.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel7.RootElement.Padding = CType(resources.GetObject("RadLabel7.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel7.RootElement.Text = resources.GetString("RadLabel7.RootElement.Text")
        Me.RadLabel7.RootElement.TextOrientation = CType(resources.GetObject("RadLabel7.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadLabel6
        '
        Me.RadLabel6.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel6.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.RadLabel6, "RadLabel6")
        Me.RadLabel6.Name = "RadLabel6"
        '
        '
        '
        Me.RadLabel6.RootElement.AccessibleDescription = resources.GetString("RadLabel6.RootElement.AccessibleDescription")
        Me.RadLabel6.RootElement.AccessibleName = resources.GetString("RadLabel6.RootElement.AccessibleName")
        Me.RadLabel6.RootElement.Alignment = CType(resources.GetObject("RadLabel6.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel6.RootElement.AngleTransform = CType(resources.GetObject("RadLabel6.RootElement.AngleTransform"), Single)
        Me.RadLabel6.RootElement.FlipText = CType(resources.GetObject("RadLabel6.RootElement.FlipText"), Boolean)
        Me.RadLabel6.RootElement.Margin = CType(resources.GetObject("RadLabel6.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel6.RootElement.Padding = CType(resources.GetObject("RadLabel6.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel6.RootElement.Text = resources.GetString("RadLabel6.RootElement.Text")
        Me.RadLabel6.RootElement.TextOrientation = CType(resources.GetObject("RadLabel6.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtTaxAmount
        '
        resources.ApplyResources(Me.txtTaxAmount, "txtTaxAmount")
        Me.txtTaxAmount.Name = "txtTaxAmount"
        Me.txtTaxAmount.ReadOnly = True
        '
        '
        '
        Me.txtTaxAmount.RootElement.AccessibleDescription = resources.GetString("txtTaxAmount.RootElement.AccessibleDescription")
        Me.txtTaxAmount.RootElement.AccessibleName = resources.GetString("txtTaxAmount.RootElement.AccessibleName")
        Me.txtTaxAmount.RootElement.Alignment = CType(resources.GetObject("txtTaxAmount.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtTaxAmount.RootElement.AngleTransform = CType(resources.GetObject("txtTaxAmount.RootElement.AngleTransform"), Single)
        Me.txtTaxAmount.RootElement.FlipText = CType(resources.GetObject("txtTaxAmount.RootElement.FlipText"), Boolean)
        Me.txtTaxAmount.RootElement.Margin = CType(resources.GetObject("txtTaxAmount.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtTaxAmount.RootElement.Padding = CType(resources.GetObject("txtTaxAmount.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtTaxAmount.RootElement.Text = resources.GetString("txtTaxAmount.RootElement.Text")
        Me.txtTaxAmount.RootElement.TextOrientation = CType(resources.GetObject("txtTaxAmount.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtTaxAmount.TabStop = False
        CType(Me.txtTaxAmount.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text1")
        CType(Me.txtTaxAmount.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'txtTotalAmount
        '
        resources.ApplyResources(Me.txtTotalAmount, "txtTotalAmount")
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.ReadOnly = True
        '
        '
        '
        Me.txtTotalAmount.RootElement.AccessibleDescription = resources.GetString("txtTotalAmount.RootElement.AccessibleDescription")
        Me.txtTotalAmount.RootElement.AccessibleName = resources.GetString("txtTotalAmount.RootElement.AccessibleName")
        Me.txtTotalAmount.RootElement.Alignment = CType(resources.GetObject("txtTotalAmount.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtTotalAmount.RootElement.AngleTransform = CType(resources.GetObject("txtTotalAmount.RootElement.AngleTransform"), Single)
        Me.txtTotalAmount.RootElement.FlipText = CType(resources.GetObject("txtTotalAmount.RootElement.FlipText"), Boolean)
        Me.txtTotalAmount.RootElement.Margin = CType(resources.GetObject("txtTotalAmount.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtTotalAmount.RootElement.Padding = CType(resources.GetObject("txtTotalAmount.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtTotalAmount.RootElement.Text = resources.GetString("txtTotalAmount.RootElement.Text")
        Me.txtTotalAmount.RootElement.TextOrientation = CType(resources.GetObject("txtTotalAmount.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtTotalAmount.TabStop = False
        CType(Me.txtTotalAmount.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text2")
        '
        'btnEditVoucher
        '
        Me.btnEditVoucher.AllowShowFocusCues = False
        resources.ApplyResources(Me.btnEditVoucher, "btnEditVoucher")
        Me.btnEditVoucher.Name = "btnEditVoucher"
        '
        '
        '
        Me.btnEditVoucher.RootElement.AccessibleDescription = resources.GetString("btnEditVoucher.RootElement.AccessibleDescription")
        Me.btnEditVoucher.RootElement.AccessibleName = resources.GetString("btnEditVoucher.RootElement.AccessibleName")
        Me.btnEditVoucher.RootElement.Alignment = CType(resources.GetObject("btnEditVoucher.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnEditVoucher.RootElement.AngleTransform = CType(resources.GetObject("btnEditVoucher.RootElement.AngleTransform"), Single)
        Me.btnEditVoucher.RootElement.FlipText = CType(resources.GetObject("btnEditVoucher.RootElement.FlipText"), Boolean)
        Me.btnEditVoucher.RootElement.Margin = CType(resources.GetObject("btnEditVoucher.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnEditVoucher.RootElement.Padding = CType(resources.GetObject("btnEditVoucher.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnEditVoucher.RootElement.Text = resources.GetString("btnEditVoucher.RootElement.Text")
        Me.btnEditVoucher.RootElement.TextOrientation = CType(resources.GetObject("btnEditVoucher.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnEditVoucher.TabStop = False
        Me.btnEditVoucher.ThemeName = "ControlDefault"
        CType(Me.btnEditVoucher.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text3")
        CType(Me.btnEditVoucher.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.gvVoucherDetail)
        Me.Panel2.Controls.Add(Me.p2)
        Me.Panel2.Controls.Add(Me.gvVoucher)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'p2
        '
        Me.p2.BackColor = System.Drawing.Color.Transparent
        Me.p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p2.Controls.Add(Me.btnSaveLayout)
        Me.p2.Controls.Add(Me.btnPrintRange)
        Me.p2.Controls.Add(Me.btnCancelVoucher)
        resources.ApplyResources(Me.p2, "p2")
        Me.p2.Name = "p2"
        '
        'btnSaveLayout
        '
        Me.btnSaveLayout.AllowShowFocusCues = False
        resources.ApplyResources(Me.btnSaveLayout, "btnSaveLayout")
        Me.btnSaveLayout.Name = "btnSaveLayout"
        '
        '
        '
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
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text4")
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnPrintRange
        '
        Me.btnPrintRange.AllowShowFocusCues = False
        resources.ApplyResources(Me.btnPrintRange, "btnPrintRange")
        Me.btnPrintRange.Name = "btnPrintRange"
        '
        '
        '
        Me.btnPrintRange.RootElement.AccessibleDescription = resources.GetString("btnPrintRange.RootElement.AccessibleDescription")
        Me.btnPrintRange.RootElement.AccessibleName = resources.GetString("btnPrintRange.RootElement.AccessibleName")
        Me.btnPrintRange.RootElement.Alignment = CType(resources.GetObject("btnPrintRange.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnPrintRange.RootElement.AngleTransform = CType(resources.GetObject("btnPrintRange.RootElement.AngleTransform"), Single)
        Me.btnPrintRange.RootElement.FlipText = CType(resources.GetObject("btnPrintRange.RootElement.FlipText"), Boolean)
        Me.btnPrintRange.RootElement.Margin = CType(resources.GetObject("btnPrintRange.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnPrintRange.RootElement.Padding = CType(resources.GetObject("btnPrintRange.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnPrintRange.RootElement.Text = resources.GetString("btnPrintRange.RootElement.Text")
        Me.btnPrintRange.RootElement.TextOrientation = CType(resources.GetObject("btnPrintRange.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnPrintRange.TabStop = False
        Me.btnPrintRange.ThemeName = "ControlDefault"
        CType(Me.btnPrintRange.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnPrintRange.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text5")
        CType(Me.btnPrintRange.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnCancelVoucher
        '
        Me.btnCancelVoucher.AllowShowFocusCues = False
        resources.ApplyResources(Me.btnCancelVoucher, "btnCancelVoucher")
        Me.btnCancelVoucher.Name = "btnCancelVoucher"
        '
        '
        '
        Me.btnCancelVoucher.RootElement.AccessibleDescription = resources.GetString("btnCancelVoucher.RootElement.AccessibleDescription")
        Me.btnCancelVoucher.RootElement.AccessibleName = resources.GetString("btnCancelVoucher.RootElement.AccessibleName")
        Me.btnCancelVoucher.RootElement.Alignment = CType(resources.GetObject("btnCancelVoucher.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnCancelVoucher.RootElement.AngleTransform = CType(resources.GetObject("btnCancelVoucher.RootElement.AngleTransform"), Single)
        Me.btnCancelVoucher.RootElement.FlipText = CType(resources.GetObject("btnCancelVoucher.RootElement.FlipText"), Boolean)
        Me.btnCancelVoucher.RootElement.Margin = CType(resources.GetObject("btnCancelVoucher.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnCancelVoucher.RootElement.Padding = CType(resources.GetObject("btnCancelVoucher.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnCancelVoucher.RootElement.Text = resources.GetString("btnCancelVoucher.RootElement.Text")
        Me.btnCancelVoucher.RootElement.TextOrientation = CType(resources.GetObject("btnCancelVoucher.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnCancelVoucher.TabStop = False
        Me.btnCancelVoucher.ThemeName = "ControlDefault"
        CType(Me.btnCancelVoucher.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text6")
        CType(Me.btnCancelVoucher.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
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
        'frmVoucherEdit
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.p3)
        Me.Controls.Add(Me.p1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "frmVoucherEdit"
        CType(Me.gvVoucherDetail.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvVoucherDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvVoucher.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p1.ResumeLayout(False)
        Me.p1.PerformLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPayee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p3.ResumeLayout(False)
        Me.p3.PerformLayout()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEditVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.p2.ResumeLayout(False)
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancelVoucher, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
