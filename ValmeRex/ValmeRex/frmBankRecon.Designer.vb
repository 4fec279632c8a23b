Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBankRecon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBankRecon))
        Me.RadPanel1 = New Telerik.WinControls.UI.RadPanel()
        Me.btnUpdate = New Telerik.WinControls.UI.RadButton()
        Me.btnSaveLayout = New Telerik.WinControls.UI.RadButton()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.chkchq = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkvou = New Telerik.WinControls.UI.RadCheckBox()
        Me.dtpReconDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.btnGenerate = New Telerik.WinControls.UI.RadButton()
        Me.dtpFrom = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.dtpTo = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlAccount = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.pnlWithDraw = New Telerik.WinControls.UI.RadPanel()
        Me.gvWithdrawal = New Telerik.WinControls.UI.RadGridView()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.pnlDeposit = New Telerik.WinControls.UI.RadPanel()
        Me.gvDeposit = New Telerik.WinControls.UI.RadGridView()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel1.SuspendLayout()
        CType(Me.btnUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.chkchq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkvou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReconDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGenerate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlWithDraw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWithDraw.SuspendLayout()
        CType(Me.gvWithdrawal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvWithdrawal.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDeposit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDeposit.SuspendLayout()
        CType(Me.gvDeposit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDeposit.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'RadPanel1
        Me.RadPanel1.BackColor = System.Drawing.Color.Transparent
        Me.RadPanel1.BackgroundImage = My.Resources.Resources.btnBackground
        resources.ApplyResources(Me.RadPanel1, "RadPanel1")
        Me.RadPanel1.Controls.Add(Me.btnUpdate)
        Me.RadPanel1.Controls.Add(Me.btnSaveLayout)
        Me.RadPanel1.Name = "RadPanel1"
        Me.RadPanel1.RootElement.AccessibleDescription = resources.GetString("RadPanel1.RootElement.AccessibleDescription")
        Me.RadPanel1.RootElement.AccessibleName = resources.GetString("RadPanel1.RootElement.AccessibleName")
        Me.RadPanel1.RootElement.Alignment = CType(resources.GetObject("RadPanel1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadPanel1.RootElement.AngleTransform = CType(resources.GetObject("RadPanel1.RootElement.AngleTransform"), Single)
        Me.RadPanel1.RootElement.FlipText = CType(resources.GetObject("RadPanel1.RootElement.FlipText"), Boolean)
        Me.RadPanel1.RootElement.Margin = CType(resources.GetObject("RadPanel1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadPanel1.RootElement.Padding = CType(resources.GetObject("RadPanel1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadPanel1.RootElement.Text = resources.GetString("RadPanel1.RootElement.Text")
        Me.RadPanel1.RootElement.TextOrientation = CType(resources.GetObject("RadPanel1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'btnUpdate
        resources.ApplyResources(Me.btnUpdate, "btnUpdate")
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.RootElement.AccessibleDescription = resources.GetString("btnUpdate.RootElement.AccessibleDescription")
        Me.btnUpdate.RootElement.AccessibleName = resources.GetString("btnUpdate.RootElement.AccessibleName")
        Me.btnUpdate.RootElement.Alignment = CType(resources.GetObject("btnUpdate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnUpdate.RootElement.AngleTransform = CType(resources.GetObject("btnUpdate.RootElement.AngleTransform"), Single)
        Me.btnUpdate.RootElement.FlipText = CType(resources.GetObject("btnUpdate.RootElement.FlipText"), Boolean)
        Me.btnUpdate.RootElement.Margin = CType(resources.GetObject("btnUpdate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnUpdate.RootElement.Padding = CType(resources.GetObject("btnUpdate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnUpdate.RootElement.Text = resources.GetString("btnUpdate.RootElement.Text")
        Me.btnUpdate.RootElement.TextOrientation = CType(resources.GetObject("btnUpdate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnUpdate.TextWrap = True
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment"), System.Drawing.ContentAlignment)
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0!
        CType(CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0!
        CType(CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.VisualElement).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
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
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment1"), System.Drawing.ContentAlignment)
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding1"), System.Windows.Forms.Padding)
        CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0!
        CType(CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0!
        CType(CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(CType(Me.btnSaveLayout.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).GetChildAt(2), Telerik.WinControls.VisualElement).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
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
        Me.pnlButtons.Controls.Add(Me.chkchq)
        Me.pnlButtons.Controls.Add(Me.chkvou)
        Me.pnlButtons.Controls.Add(Me.dtpReconDate)
        Me.pnlButtons.Controls.Add(Me.RadLabel6)
        Me.pnlButtons.Controls.Add(Me.btnGenerate)
        Me.pnlButtons.Controls.Add(Me.dtpFrom)
        Me.pnlButtons.Controls.Add(Me.dtpTo)
        Me.pnlButtons.Controls.Add(Me.RadLabel3)
        Me.pnlButtons.Controls.Add(Me.RadLabel1)
        Me.pnlButtons.Controls.Add(Me.ddlAccount)
        Me.pnlButtons.Controls.Add(Me.RadLabel2)
        Me.pnlButtons.Name = "pnlButtons"
        'chkchq
        resources.ApplyResources(Me.chkchq, "chkchq")
        Me.chkchq.ForeColor = System.Drawing.Color.Gray
        Me.chkchq.Name = "chkchq"
        Me.chkchq.RootElement.AccessibleDescription = resources.GetString("chkchq.RootElement.AccessibleDescription")
        Me.chkchq.RootElement.AccessibleName = resources.GetString("chkchq.RootElement.AccessibleName")
        Me.chkchq.RootElement.Alignment = CType(resources.GetObject("chkchq.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkchq.RootElement.AngleTransform = CType(resources.GetObject("chkchq.RootElement.AngleTransform"), Single)
        Me.chkchq.RootElement.FlipText = CType(resources.GetObject("chkchq.RootElement.FlipText"), Boolean)
        Me.chkchq.RootElement.Margin = CType(resources.GetObject("chkchq.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkchq.RootElement.Padding = CType(resources.GetObject("chkchq.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkchq.RootElement.Text = resources.GetString("chkchq.RootElement.Text")
        Me.chkchq.RootElement.TextOrientation = CType(resources.GetObject("chkchq.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'chkvou
        resources.ApplyResources(Me.chkvou, "chkvou")
        Me.chkvou.ForeColor = System.Drawing.Color.Gray
        Me.chkvou.Name = "chkvou"
        Me.chkvou.RootElement.AccessibleDescription = resources.GetString("chkvou.RootElement.AccessibleDescription")
        Me.chkvou.RootElement.AccessibleName = resources.GetString("chkvou.RootElement.AccessibleName")
        Me.chkvou.RootElement.Alignment = CType(resources.GetObject("chkvou.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkvou.RootElement.AngleTransform = CType(resources.GetObject("chkvou.RootElement.AngleTransform"), Single)
        Me.chkvou.RootElement.FlipText = CType(resources.GetObject("chkvou.RootElement.FlipText"), Boolean)
        Me.chkvou.RootElement.Margin = CType(resources.GetObject("chkvou.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkvou.RootElement.Padding = CType(resources.GetObject("chkvou.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkvou.RootElement.Text = resources.GetString("chkvou.RootElement.Text")
        Me.chkvou.RootElement.TextOrientation = CType(resources.GetObject("chkvou.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'dtpReconDate
        resources.ApplyResources(Me.dtpReconDate, "dtpReconDate")
        Me.dtpReconDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpReconDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpReconDate.MinDate = New Date(CType(0, Long))
        Me.dtpReconDate.Name = "dtpReconDate"
        Me.dtpReconDate.NullableValue = Nothing
        Me.dtpReconDate.NullDate = New Date(CType(0, Long))
        Me.dtpReconDate.RootElement.AccessibleDescription = resources.GetString("dtpReconDate.RootElement.AccessibleDescription")
        Me.dtpReconDate.RootElement.AccessibleName = resources.GetString("dtpReconDate.RootElement.AccessibleName")
        Me.dtpReconDate.RootElement.Alignment = CType(resources.GetObject("dtpReconDate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.dtpReconDate.RootElement.AngleTransform = CType(resources.GetObject("dtpReconDate.RootElement.AngleTransform"), Single)
        Me.dtpReconDate.RootElement.FlipText = CType(resources.GetObject("dtpReconDate.RootElement.FlipText"), Boolean)
        Me.dtpReconDate.RootElement.Margin = CType(resources.GetObject("dtpReconDate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.dtpReconDate.RootElement.Padding = CType(resources.GetObject("dtpReconDate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.dtpReconDate.RootElement.Text = resources.GetString("dtpReconDate.RootElement.Text")
        Me.dtpReconDate.RootElement.TextOrientation = CType(resources.GetObject("dtpReconDate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.dtpReconDate.TabStop = False
        Me.dtpReconDate.Value = New Date(CType(0, Long))
        'RadLabel6
        Me.RadLabel6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel6, "RadLabel6")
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
        'btnGenerate
        Me.btnGenerate.AllowShowFocusCues = False
        resources.ApplyResources(Me.btnGenerate, "btnGenerate")
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.RootElement.AccessibleDescription = resources.GetString("btnGenerate.RootElement.AccessibleDescription")
        Me.btnGenerate.RootElement.AccessibleName = resources.GetString("btnGenerate.RootElement.AccessibleName")
        Me.btnGenerate.RootElement.Alignment = CType(resources.GetObject("btnGenerate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnGenerate.RootElement.AngleTransform = CType(resources.GetObject("btnGenerate.RootElement.AngleTransform"), Single)
        Me.btnGenerate.RootElement.FlipText = CType(resources.GetObject("btnGenerate.RootElement.FlipText"), Boolean)
        Me.btnGenerate.RootElement.Margin = CType(resources.GetObject("btnGenerate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnGenerate.RootElement.Padding = CType(resources.GetObject("btnGenerate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnGenerate.RootElement.Text = resources.GetString("btnGenerate.RootElement.Text")
        Me.btnGenerate.RootElement.TextOrientation = CType(resources.GetObject("btnGenerate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnGenerate.TabStop = False
        Me.btnGenerate.ThemeName = "ControlDefault"
        CType(Me.btnGenerate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        CType(Me.btnGenerate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnGenerate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnGenerate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment2"), System.Drawing.ContentAlignment)
        CType(Me.btnGenerate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text2")
        CType(Me.btnGenerate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        'dtpFrom
        resources.ApplyResources(Me.dtpFrom, "dtpFrom")
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpFrom.MinDate = New Date(CType(0, Long))
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.NullableValue = Nothing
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
        Me.dtpFrom.Value = New Date(CType(0, Long))
        'dtpTo
        resources.ApplyResources(Me.dtpTo, "dtpTo")
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpTo.MinDate = New Date(CType(0, Long))
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.NullableValue = Nothing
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
        Me.dtpTo.Value = New Date(CType(0, Long))
        'RadLabel3
        Me.RadLabel3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel3, "RadLabel3")
        Me.RadLabel3.ForeColor = System.Drawing.Color.Gray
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
        'RadLabel1
        Me.RadLabel1.BackColor = System.Drawing.Color.Transparent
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
        'ddlAccount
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
        'RadLabel2
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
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
        'pnlWithDraw
        Me.pnlWithDraw.BackColor = System.Drawing.Color.Transparent
        Me.pnlWithDraw.Controls.Add(Me.gvWithdrawal)
        Me.pnlWithDraw.Controls.Add(Me.RadLabel4)
        resources.ApplyResources(Me.pnlWithDraw, "pnlWithDraw")
        Me.pnlWithDraw.Name = "pnlWithDraw"
        Me.pnlWithDraw.RootElement.AccessibleDescription = resources.GetString("pnlWithDraw.RootElement.AccessibleDescription")
        Me.pnlWithDraw.RootElement.AccessibleName = resources.GetString("pnlWithDraw.RootElement.AccessibleName")
        Me.pnlWithDraw.RootElement.Alignment = CType(resources.GetObject("pnlWithDraw.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.pnlWithDraw.RootElement.AngleTransform = CType(resources.GetObject("pnlWithDraw.RootElement.AngleTransform"), Single)
        Me.pnlWithDraw.RootElement.FlipText = CType(resources.GetObject("pnlWithDraw.RootElement.FlipText"), Boolean)
        Me.pnlWithDraw.RootElement.Margin = CType(resources.GetObject("pnlWithDraw.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.pnlWithDraw.RootElement.Padding = CType(resources.GetObject("pnlWithDraw.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.pnlWithDraw.RootElement.Text = resources.GetString("pnlWithDraw.RootElement.Text")
        Me.pnlWithDraw.RootElement.TextOrientation = CType(resources.GetObject("pnlWithDraw.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'gvWithdrawal
        Me.gvWithdrawal.BackColor = System.Drawing.SystemColors.Control
        Me.gvWithdrawal.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvWithdrawal, "gvWithdrawal")
        Me.gvWithdrawal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvWithdrawal.MasterTemplate.AllowAddNewRow = False
        Me.gvWithdrawal.MasterTemplate.AllowColumnReorder = False
        Me.gvWithdrawal.MasterTemplate.AllowDeleteRow = False
        Me.gvWithdrawal.MasterTemplate.AllowRowReorder = True
        Me.gvWithdrawal.MasterTemplate.AutoGenerateColumns = False
        Me.gvWithdrawal.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        Me.gvWithdrawal.MasterTemplate.EnableGrouping = False
        Me.gvWithdrawal.Name = "gvWithdrawal"
        Me.gvWithdrawal.RootElement.AccessibleDescription = resources.GetString("gvWithdrawal.RootElement.AccessibleDescription")
        Me.gvWithdrawal.RootElement.AccessibleName = resources.GetString("gvWithdrawal.RootElement.AccessibleName")
        Me.gvWithdrawal.RootElement.Alignment = CType(resources.GetObject("gvWithdrawal.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvWithdrawal.RootElement.AngleTransform = CType(resources.GetObject("gvWithdrawal.RootElement.AngleTransform"), Single)
        Me.gvWithdrawal.RootElement.FlipText = CType(resources.GetObject("gvWithdrawal.RootElement.FlipText"), Boolean)
        Me.gvWithdrawal.RootElement.Margin = CType(resources.GetObject("gvWithdrawal.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvWithdrawal.RootElement.Padding = CType(resources.GetObject("gvWithdrawal.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvWithdrawal.RootElement.Text = resources.GetString("gvWithdrawal.RootElement.Text")
        Me.gvWithdrawal.RootElement.TextOrientation = CType(resources.GetObject("gvWithdrawal.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.gvWithdrawal.ShowGroupPanel = False
        Me.gvWithdrawal.ThemeName = "ControlDefault"
        'RadLabel4
        resources.ApplyResources(Me.RadLabel4, "RadLabel4")
        Me.RadLabel4.BorderVisible = True
        Me.RadLabel4.ForeColor = System.Drawing.Color.Gray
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
        'pnlDeposit
        Me.pnlDeposit.BackColor = System.Drawing.Color.Transparent
        Me.pnlDeposit.Controls.Add(Me.gvDeposit)
        Me.pnlDeposit.Controls.Add(Me.RadLabel5)
        resources.ApplyResources(Me.pnlDeposit, "pnlDeposit")
        Me.pnlDeposit.Name = "pnlDeposit"
        Me.pnlDeposit.RootElement.AccessibleDescription = resources.GetString("pnlDeposit.RootElement.AccessibleDescription")
        Me.pnlDeposit.RootElement.AccessibleName = resources.GetString("pnlDeposit.RootElement.AccessibleName")
        Me.pnlDeposit.RootElement.Alignment = CType(resources.GetObject("pnlDeposit.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.pnlDeposit.RootElement.AngleTransform = CType(resources.GetObject("pnlDeposit.RootElement.AngleTransform"), Single)
        Me.pnlDeposit.RootElement.FlipText = CType(resources.GetObject("pnlDeposit.RootElement.FlipText"), Boolean)
        Me.pnlDeposit.RootElement.Margin = CType(resources.GetObject("pnlDeposit.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.pnlDeposit.RootElement.Padding = CType(resources.GetObject("pnlDeposit.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.pnlDeposit.RootElement.Text = resources.GetString("pnlDeposit.RootElement.Text")
        Me.pnlDeposit.RootElement.TextOrientation = CType(resources.GetObject("pnlDeposit.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        'gvDeposit
        Me.gvDeposit.BackColor = System.Drawing.SystemColors.Control
        Me.gvDeposit.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvDeposit, "gvDeposit")
        Me.gvDeposit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvDeposit.MasterTemplate.AllowAddNewRow = False
        Me.gvDeposit.MasterTemplate.AllowColumnReorder = False
        Me.gvDeposit.MasterTemplate.AllowDeleteRow = False
        Me.gvDeposit.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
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
        'RadLabel5
        resources.ApplyResources(Me.RadLabel5, "RadLabel5")
        Me.RadLabel5.BorderVisible = True
        Me.RadLabel5.ForeColor = System.Drawing.Color.Gray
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
        'frmBankRecon
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlDeposit)
        Me.Controls.Add(Me.pnlWithDraw)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.RadPanel1)
        Me.Name = "frmBankRecon"
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPanel1.ResumeLayout(False)
        CType(Me.btnUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlButtons.PerformLayout()
        CType(Me.chkchq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkvou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReconDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGenerate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlWithDraw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWithDraw.ResumeLayout(False)
        CType(Me.gvWithdrawal.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvWithdrawal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDeposit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDeposit.ResumeLayout(False)
        CType(Me.gvDeposit.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDeposit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents btnSaveLayout As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnGenerate As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkchq As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkvou As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents dtpFrom As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents dtpTo As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlAccount As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pnlWithDraw As Telerik.WinControls.UI.RadPanel
    Friend WithEvents gvWithdrawal As Telerik.WinControls.UI.RadGridView
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pnlDeposit As Telerik.WinControls.UI.RadPanel
    Friend WithEvents gvDeposit As Telerik.WinControls.UI.RadGridView
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnUpdate As Telerik.WinControls.UI.RadButton
    Friend WithEvents dtpReconDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
End Class
End Namespace
