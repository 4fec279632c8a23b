Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditCheque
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditCheque))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.dtpFrom = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.dtpTo = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlPayee = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.UCFromChq = New ValmeRex.NumericControl()
        Me.UCToChq = New ValmeRex.NumericControl()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlAccount = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel10 = New Telerik.WinControls.UI.RadLabel()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.btnExport = New Telerik.WinControls.UI.RadButton()
        Me.lblSeparator = New Telerik.WinControls.UI.RadLabel()
        Me.btnSaveLayout = New Telerik.WinControls.UI.RadButton()
        Me.gvChq = New Telerik.WinControls.UI.RadGridView()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPayee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvChq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvChq.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        'lblHearder2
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
        'lblHeader1
        resources.ApplyResources(Me.lblHeader1, "lblHeader1")
        Me.lblHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader1.ForeColor = System.Drawing.Color.Black
        Me.lblHeader1.Name = "lblHeader1"
        'PictureBox1
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        'pnlButtons
        resources.ApplyResources(Me.pnlButtons, "pnlButtons")
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlButtons.Controls.Add(Me.btnSearch)
        Me.pnlButtons.Controls.Add(Me.RadLabel7)
        Me.pnlButtons.Controls.Add(Me.dtpFrom)
        Me.pnlButtons.Controls.Add(Me.RadLabel8)
        Me.pnlButtons.Controls.Add(Me.dtpTo)
        Me.pnlButtons.Controls.Add(Me.RadLabel6)
        Me.pnlButtons.Controls.Add(Me.ddlPayee)
        Me.pnlButtons.Controls.Add(Me.RadLabel1)
        Me.pnlButtons.Controls.Add(Me.RadLabel2)
        Me.pnlButtons.Controls.Add(Me.UCFromChq)
        Me.pnlButtons.Controls.Add(Me.UCToChq)
        Me.pnlButtons.Controls.Add(Me.RadLabel5)
        Me.pnlButtons.Controls.Add(Me.RadLabel4)
        Me.pnlButtons.Controls.Add(Me.ddlAccount)
        Me.pnlButtons.Controls.Add(Me.RadLabel3)
        Me.pnlButtons.Name = "pnlButtons"
        'btnSearch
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
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 1.0!
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 1.0!
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(243, Byte), Integer))
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(224, Byte), Integer))
        CType(Me.btnSearch.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        'RadLabel7
        resources.ApplyResources(Me.RadLabel7, "RadLabel7")
        Me.RadLabel7.Name = "RadLabel7"
        Me.RadLabel7.RootElement.AccessibleDescription = resources.GetString("RadLabel7.RootElement.AccessibleDescription")
        Me.RadLabel7.RootElement.AccessibleName = resources.GetString("RadLabel7.RootElement.AccessibleName")
        Me.RadLabel7.RootElement.Alignment = CType(resources.GetObject("RadLabel7.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel7.RootElement.AngleTransform = CType(resources.GetObject("RadLabel7.RootElement.AngleTransform"), Single)
        Me.RadLabel7.RootElement.FlipText = CType(resources.GetObject("RadLabel7.RootElement.FlipText"), Boolean)
        Me.RadLabel7.RootElement.Margin = CType(resources.GetObject("RadLabel7.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel7.RootElement.Padding = CType(resources.GetObject("RadLabel7.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel7.RootElement.Text = resources.GetString("RadLabel7.RootElement.Text")
        Me.RadLabel7.RootElement.TextOrientation = CType(resources.GetObject("RadLabel7.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'dtpFrom
        resources.ApplyResources(Me.dtpFrom, "dtpFrom")
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpFrom.MinDate = New Date(CType(0, Long))
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.NullableValue = New Date(2011, 12, 19, 0, 0, 0, 0)
        Me.dtpFrom.NullDate = New Date(CType(0, Long))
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
        Me.dtpFrom.Value = New Date(2011, 12, 19, 0, 0, 0, 0)
        'RadLabel8
        resources.ApplyResources(Me.RadLabel8, "RadLabel8")
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.RootElement.AccessibleDescription = resources.GetString("RadLabel8.RootElement.AccessibleDescription")
        Me.RadLabel8.RootElement.AccessibleName = resources.GetString("RadLabel8.RootElement.AccessibleName")
        Me.RadLabel8.RootElement.Alignment = CType(resources.GetObject("RadLabel8.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel8.RootElement.AngleTransform = CType(resources.GetObject("RadLabel8.RootElement.AngleTransform"), Single)
        Me.RadLabel8.RootElement.FlipText = CType(resources.GetObject("RadLabel8.RootElement.FlipText"), Boolean)
        Me.RadLabel8.RootElement.Margin = CType(resources.GetObject("RadLabel8.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel8.RootElement.Padding = CType(resources.GetObject("RadLabel8.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel8.RootElement.Text = resources.GetString("RadLabel8.RootElement.Text")
        Me.RadLabel8.RootElement.TextOrientation = CType(resources.GetObject("RadLabel8.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'dtpTo
        resources.ApplyResources(Me.dtpTo, "dtpTo")
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpTo.MinDate = New Date(CType(0, Long))
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.NullableValue = New Date(2011, 12, 19, 0, 0, 0, 0)
        Me.dtpTo.NullDate = New Date(CType(0, Long))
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
        Me.dtpTo.Value = New Date(2011, 12, 19, 0, 0, 0, 0)
        'RadLabel6
        resources.ApplyResources(Me.RadLabel6, "RadLabel6")
        Me.RadLabel6.BackColor = System.Drawing.Color.Gray
        Me.RadLabel6.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.RootElement.AccessibleDescription = resources.GetString("RadLabel6.RootElement.AccessibleDescription")
        Me.RadLabel6.RootElement.AccessibleName = resources.GetString("RadLabel6.RootElement.AccessibleName")
        Me.RadLabel6.RootElement.Alignment = CType(resources.GetObject("RadLabel6.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel6.RootElement.AngleTransform = CType(resources.GetObject("RadLabel6.RootElement.AngleTransform"), Single)
        Me.RadLabel6.RootElement.FlipText = CType(resources.GetObject("RadLabel6.RootElement.FlipText"), Boolean)
        Me.RadLabel6.RootElement.Margin = CType(resources.GetObject("RadLabel6.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel6.RootElement.Padding = CType(resources.GetObject("RadLabel6.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel6.RootElement.Text = resources.GetString("RadLabel6.RootElement.Text")
        Me.RadLabel6.RootElement.TextOrientation = CType(resources.GetObject("RadLabel6.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'ddlPayee
        Me.ddlPayee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ddlPayee.DropDownAnimationEnabled = True
        resources.ApplyResources(Me.ddlPayee, "ddlPayee")
        Me.ddlPayee.Name = "ddlPayee"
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
        'RadLabel1
        resources.ApplyResources(Me.RadLabel1, "RadLabel1")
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
        'RadLabel2
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel2.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.RadLabel2, "RadLabel2")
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
        'UCFromChq
        resources.ApplyResources(Me.UCFromChq, "UCFromChq")
        Me.UCFromChq.Name = "UCFromChq"
        'UCToChq
        resources.ApplyResources(Me.UCToChq, "UCToChq")
        Me.UCToChq.Name = "UCToChq"
        'RadLabel5
        resources.ApplyResources(Me.RadLabel5, "RadLabel5")
        Me.RadLabel5.ForeColor = System.Drawing.Color.Black
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.RootElement.AccessibleDescription = resources.GetString("RadLabel5.RootElement.AccessibleDescription")
        Me.RadLabel5.RootElement.AccessibleName = resources.GetString("RadLabel5.RootElement.AccessibleName")
        Me.RadLabel5.RootElement.Alignment = CType(resources.GetObject("RadLabel5.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel5.RootElement.AngleTransform = CType(resources.GetObject("RadLabel5.RootElement.AngleTransform"), Single)
        Me.RadLabel5.RootElement.FlipText = CType(resources.GetObject("RadLabel5.RootElement.FlipText"), Boolean)
        Me.RadLabel5.RootElement.Margin = CType(resources.GetObject("RadLabel5.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel5.RootElement.Padding = CType(resources.GetObject("RadLabel5.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel5.RootElement.Text = resources.GetString("RadLabel5.RootElement.Text")
        Me.RadLabel5.RootElement.TextOrientation = CType(resources.GetObject("RadLabel5.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'RadLabel4
        resources.ApplyResources(Me.RadLabel4, "RadLabel4")
        Me.RadLabel4.ForeColor = System.Drawing.Color.Black
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.RootElement.AccessibleDescription = resources.GetString("RadLabel4.RootElement.AccessibleDescription")
        Me.RadLabel4.RootElement.AccessibleName = resources.GetString("RadLabel4.RootElement.AccessibleName")
        Me.RadLabel4.RootElement.Alignment = CType(resources.GetObject("RadLabel4.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel4.RootElement.AngleTransform = CType(resources.GetObject("RadLabel4.RootElement.AngleTransform"), Single)
        Me.RadLabel4.RootElement.FlipText = CType(resources.GetObject("RadLabel4.RootElement.FlipText"), Boolean)
        Me.RadLabel4.RootElement.Margin = CType(resources.GetObject("RadLabel4.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel4.RootElement.Padding = CType(resources.GetObject("RadLabel4.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel4.RootElement.Text = resources.GetString("RadLabel4.RootElement.Text")
        Me.RadLabel4.RootElement.TextOrientation = CType(resources.GetObject("RadLabel4.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'ddlAccount
        Me.ddlAccount.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ddlAccount.DropDownAnimationEnabled = True
        resources.ApplyResources(Me.ddlAccount, "ddlAccount")
        Me.ddlAccount.Name = "ddlAccount"
        Me.ddlAccount.RootElement.AccessibleDescription = resources.GetString("ddlAccount.RootElement.AccessibleDescription")
        Me.ddlAccount.RootElement.AccessibleName = resources.GetString("ddlAccount.RootElement.AccessibleName")
        Me.ddlAccount.RootElement.Alignment = CType(resources.GetObject("ddlAccount.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlAccount.RootElement.AngleTransform = CType(resources.GetObject("ddlAccount.RootElement.AngleTransform"), Single)
        Me.ddlAccount.RootElement.FlipText = CType(resources.GetObject("ddlAccount.RootElement.FlipText"), Boolean)
        Me.ddlAccount.RootElement.Margin = CType(resources.GetObject("ddlAccount.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlAccount.RootElement.Padding = CType(resources.GetObject("ddlAccount.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlAccount.RootElement.Text = resources.GetString("ddlAccount.RootElement.Text")
        Me.ddlAccount.RootElement.TextOrientation = CType(resources.GetObject("ddlAccount.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlAccount.ShowImageInEditorArea = True
        'RadLabel3
        Me.RadLabel3.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel3.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.RadLabel3, "RadLabel3")
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.RootElement.AccessibleDescription = resources.GetString("RadLabel3.RootElement.AccessibleDescription")
        Me.RadLabel3.RootElement.AccessibleName = resources.GetString("RadLabel3.RootElement.AccessibleName")
        Me.RadLabel3.RootElement.Alignment = CType(resources.GetObject("RadLabel3.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel3.RootElement.AngleTransform = CType(resources.GetObject("RadLabel3.RootElement.AngleTransform"), Single)
        Me.RadLabel3.RootElement.FlipText = CType(resources.GetObject("RadLabel3.RootElement.FlipText"), Boolean)
        Me.RadLabel3.RootElement.Margin = CType(resources.GetObject("RadLabel3.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel3.RootElement.Padding = CType(resources.GetObject("RadLabel3.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel3.RootElement.Text = resources.GetString("RadLabel3.RootElement.Text")
        Me.RadLabel3.RootElement.TextOrientation = CType(resources.GetObject("RadLabel3.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.btnBackground
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.RadLabel10)
        Me.Panel2.Controls.Add(Me.btnPrint)
        Me.Panel2.Controls.Add(Me.btnExport)
        Me.Panel2.Controls.Add(Me.lblSeparator)
        Me.Panel2.Controls.Add(Me.btnSaveLayout)
        Me.Panel2.Name = "Panel2"
        'btnDelete
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Image = My.Resources.Resources.update
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RootElement.AccessibleDescription = resources.GetString("btnDelete.RootElement.AccessibleDescription")
        Me.btnDelete.RootElement.AccessibleName = resources.GetString("btnDelete.RootElement.AccessibleName")
        Me.btnDelete.RootElement.Alignment = CType(resources.GetObject("btnDelete.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnDelete.RootElement.AngleTransform = CType(resources.GetObject("btnDelete.RootElement.AngleTransform"), Single)
        Me.btnDelete.RootElement.FlipText = CType(resources.GetObject("btnDelete.RootElement.FlipText"), Boolean)
        Me.btnDelete.RootElement.Margin = CType(resources.GetObject("btnDelete.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnDelete.RootElement.Padding = CType(resources.GetObject("btnDelete.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnDelete.RootElement.Text = resources.GetString("btnDelete.RootElement.Text")
        Me.btnDelete.RootElement.TextOrientation = CType(resources.GetObject("btnDelete.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnDelete.TextWrap = True
        CType(Me.btnDelete.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = My.Resources.Resources.update
        CType(Me.btnDelete.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnDelete.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnDelete.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment1"), System.Drawing.ContentAlignment)
        CType(Me.btnDelete.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnDelete.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding1"), System.Windows.Forms.Padding)
        CType(Me.btnDelete.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnDelete.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnDelete.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnDelete.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnDelete.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnDelete.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnDelete.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnDelete.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnDelete.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnDelete.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnDelete.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        'RadLabel10
        resources.ApplyResources(Me.RadLabel10, "RadLabel10")
        Me.RadLabel10.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel10.Name = "RadLabel10"
        Me.RadLabel10.RootElement.AccessibleDescription = resources.GetString("RadLabel10.RootElement.AccessibleDescription")
        Me.RadLabel10.RootElement.AccessibleName = resources.GetString("RadLabel10.RootElement.AccessibleName")
        Me.RadLabel10.RootElement.Alignment = CType(resources.GetObject("RadLabel10.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel10.RootElement.AngleTransform = CType(resources.GetObject("RadLabel10.RootElement.AngleTransform"), Single)
        Me.RadLabel10.RootElement.FlipText = CType(resources.GetObject("RadLabel10.RootElement.FlipText"), Boolean)
        Me.RadLabel10.RootElement.Margin = CType(resources.GetObject("RadLabel10.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel10.RootElement.Padding = CType(resources.GetObject("RadLabel10.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel10.RootElement.Text = resources.GetString("RadLabel10.RootElement.Text")
        Me.RadLabel10.RootElement.TextOrientation = CType(resources.GetObject("RadLabel10.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'btnPrint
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
        Me.btnPrint.TextWrap = True
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment2"), System.Drawing.ContentAlignment)
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text2")
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding2"), System.Windows.Forms.Padding)
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnPrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnPrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnPrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnPrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnPrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnPrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnPrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnPrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnPrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnPrint.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        'btnExport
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
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment3"), System.Drawing.ContentAlignment)
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text3")
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding3"), System.Windows.Forms.Padding)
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
        CType(Me.btnExport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        'lblSeparator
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
        'btnSaveLayout
        resources.ApplyResources(Me.btnSaveLayout, "btnSaveLayout")
        Me.btnSaveLayout.Name = "btnSaveLayout"
        Me.btnSaveLayout.RootElement.AccessibleDescription = resources.GetString("btnSaveLayout.RootElement.AccessibleDescription")
        Me.btnSaveLayout.RootElement.AccessibleName = resources.GetString("btnSaveLayout.RootElement.AccessibleName")
        Me.btnSaveLayout.RootElement.Alignment = CType(resources.GetObject("btnSaveLayout.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSaveLayout.RootElement.AngleTransform = CType(resources.GetObject("btnSaveLayout.RootElement.AngleTransform"), Single)
        Me.btnSaveLayout.RootElement.FlipText = CType(resources.GetObject("btnSaveLayout.RootElement.FlipText"), Boolean)
        Me.btnSaveLayout.RootElement.Margin = CType(resources.GetObject("btnSaveLayout.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSaveLayout.RootElement.Padding = CType(resources.GetObject("btnSaveLayout.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSaveLayout.RootElement.Text = resources.GetString("btnSaveLayout.RootElement.Text")
        Me.btnSaveLayout.RootElement.TextOrientation = CType(resources.GetObject("btnSaveLayout.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnSaveLayout.TextWrap = True
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment4"), System.Drawing.ContentAlignment)
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text4")
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding4"), System.Windows.Forms.Padding)
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnSaveLayout.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnSaveLayout.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnSaveLayout.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnSaveLayout.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnSaveLayout.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnSaveLayout.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnSaveLayout.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnSaveLayout.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnSaveLayout.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnSaveLayout.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        'gvChq
        Me.gvChq.BackColor = System.Drawing.SystemColors.Control
        Me.gvChq.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvChq, "gvChq")
        Me.gvChq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvChq.MasterTemplate.AllowAddNewRow = False
        Me.gvChq.MasterTemplate.AllowDeleteRow = False
        Me.gvChq.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        Me.gvChq.MasterTemplate.EnableGrouping = False
        Me.gvChq.Name = "gvChq"
        Me.gvChq.RootElement.AccessibleDescription = resources.GetString("gvChq.RootElement.AccessibleDescription")
        Me.gvChq.RootElement.AccessibleName = resources.GetString("gvChq.RootElement.AccessibleName")
        Me.gvChq.RootElement.Alignment = CType(resources.GetObject("gvChq.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvChq.RootElement.AngleTransform = CType(resources.GetObject("gvChq.RootElement.AngleTransform"), Single)
        Me.gvChq.RootElement.FlipText = CType(resources.GetObject("gvChq.RootElement.FlipText"), Boolean)
        Me.gvChq.RootElement.Margin = CType(resources.GetObject("gvChq.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvChq.RootElement.Padding = CType(resources.GetObject("gvChq.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvChq.RootElement.Text = resources.GetString("gvChq.RootElement.Text")
        Me.gvChq.RootElement.TextOrientation = CType(resources.GetObject("gvChq.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.gvChq.ShowGroupPanel = False
        Me.gvChq.ThemeName = "ControlDefault"
        'frmEditCheque
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gvChq)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.Panel3)
        Me.ForeColor = System.Drawing.Color.DimGray
        Me.Name = "frmEditCheque"
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlButtons.PerformLayout()
        CType(Me.btnSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPayee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvChq.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvChq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtpFrom As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtpTo As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlPayee As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCFromChq As ValmeRex.NumericControl
    Friend WithEvents UCToChq As ValmeRex.NumericControl
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlAccount As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents gvChq As Telerik.WinControls.UI.RadGridView
    Friend WithEvents lblSeparator As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnExport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Public WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSaveLayout As Telerik.WinControls.UI.RadButton

End Class
End Namespace
