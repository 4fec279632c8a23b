Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBatchPrinting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBatchPrinting))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnExport = New Telerik.WinControls.UI.RadButton()
        Me.btnSaveLayout = New Telerik.WinControls.UI.RadButton()
        Me.btnPrint = New Telerik.WinControls.UI.RadButton()
        Me.lblSeparator = New Telerik.WinControls.UI.RadLabel()
        Me.btnImport = New Telerik.WinControls.UI.RadButton()
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ddlChequeBook = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlAccount = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.gvBatchChq = New Telerik.WinControls.UI.RadGridView()
        Me.Panel2.SuspendLayout()
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ddlChequeBook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBatchChq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.btnBackground
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.btnSaveLayout)
        Me.Panel2.Controls.Add(Me.btnExport)
        Me.Panel2.Controls.Add(Me.btnPrint)
        Me.Panel2.Controls.Add(Me.lblSeparator)
        Me.Panel2.Controls.Add(Me.btnImport)
        Me.Panel2.Name = "Panel2"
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
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment"), System.Drawing.ContentAlignment)
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnExport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding"), System.Windows.Forms.Padding)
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
        '
        'btnSaveLayout
        '
        resources.ApplyResources(Me.btnSaveLayout, "btnSaveLayout")
        Me.btnSaveLayout.Name = "btnSaveLayout"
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
        Me.btnPrint.TextWrap = True
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment1"), System.Drawing.ContentAlignment)
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnPrint.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding1"), System.Windows.Forms.Padding)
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
        'btnImport
        '
        resources.ApplyResources(Me.btnImport, "btnImport")
        Me.btnImport.Name = "btnImport"
        Me.btnImport.RootElement.AccessibleDescription = resources.GetString("btnImport.RootElement.AccessibleDescription")
        Me.btnImport.RootElement.AccessibleName = resources.GetString("btnImport.RootElement.AccessibleName")
        Me.btnImport.RootElement.Alignment = CType(resources.GetObject("btnImport.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnImport.RootElement.AngleTransform = CType(resources.GetObject("btnImport.RootElement.AngleTransform"), Single)
        Me.btnImport.RootElement.FlipText = CType(resources.GetObject("btnImport.RootElement.FlipText"), Boolean)
        Me.btnImport.RootElement.Margin = CType(resources.GetObject("btnImport.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnImport.RootElement.Padding = CType(resources.GetObject("btnImport.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnImport.RootElement.Text = resources.GetString("btnImport.RootElement.Text")
        Me.btnImport.RootElement.TextOrientation = CType(resources.GetObject("btnImport.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnImport.TextWrap = True
        CType(Me.btnImport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        CType(Me.btnImport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnImport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnImport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment2"), System.Drawing.ContentAlignment)
        CType(Me.btnImport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text2")
        CType(Me.btnImport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding2"), System.Windows.Forms.Padding)
        CType(Me.btnImport.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnImport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnImport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnImport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnImport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnImport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnImport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnImport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnImport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnImport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnImport.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'OpenFile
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
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ddlChequeBook)
        Me.Panel1.Controls.Add(Me.RadLabel1)
        Me.Panel1.Controls.Add(Me.ddlAccount)
        Me.Panel1.Controls.Add(Me.RadLabel2)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'ddlChequeBook
        '
        Me.ddlChequeBook.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ddlChequeBook.DropDownAnimationEnabled = True
        Me.ddlChequeBook.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        resources.ApplyResources(Me.ddlChequeBook, "ddlChequeBook")
        Me.ddlChequeBook.Name = "ddlChequeBook"
        Me.ddlChequeBook.RootElement.AccessibleDescription = resources.GetString("ddlChequeBook.RootElement.AccessibleDescription")
        Me.ddlChequeBook.RootElement.AccessibleName = resources.GetString("ddlChequeBook.RootElement.AccessibleName")
        Me.ddlChequeBook.RootElement.Alignment = CType(resources.GetObject("ddlChequeBook.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlChequeBook.RootElement.AngleTransform = CType(resources.GetObject("ddlChequeBook.RootElement.AngleTransform"), Single)
        Me.ddlChequeBook.RootElement.FlipText = CType(resources.GetObject("ddlChequeBook.RootElement.FlipText"), Boolean)
        Me.ddlChequeBook.RootElement.Margin = CType(resources.GetObject("ddlChequeBook.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlChequeBook.RootElement.Padding = CType(resources.GetObject("ddlChequeBook.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlChequeBook.RootElement.Text = resources.GetString("ddlChequeBook.RootElement.Text")
        Me.ddlChequeBook.RootElement.TextOrientation = CType(resources.GetObject("ddlChequeBook.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlChequeBook.ShowImageInEditorArea = True
        '
        'RadLabel1
        '
        Me.RadLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel1.ForeColor = System.Drawing.Color.Gray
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
        '
        'ddlAccount
        '
        Me.ddlAccount.DropDownAnimationEnabled = True
        Me.ddlAccount.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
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
        '
        'RadLabel2
        '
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
        '
        'gvBatchChq
        '
        Me.gvBatchChq.BackColor = System.Drawing.SystemColors.Control
        Me.gvBatchChq.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.gvBatchChq, "gvBatchChq")
        Me.gvBatchChq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvBatchChq.MasterTemplate.AllowDragToGroup = False
        Me.gvBatchChq.MasterTemplate.EnableGrouping = False
        Me.gvBatchChq.Name = "gvBatchChq"
        Me.gvBatchChq.RootElement.AccessibleDescription = resources.GetString("gvBatchChq.RootElement.AccessibleDescription")
        Me.gvBatchChq.RootElement.AccessibleName = resources.GetString("gvBatchChq.RootElement.AccessibleName")
        Me.gvBatchChq.RootElement.Alignment = CType(resources.GetObject("gvBatchChq.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gvBatchChq.RootElement.AngleTransform = CType(resources.GetObject("gvBatchChq.RootElement.AngleTransform"), Single)
        Me.gvBatchChq.RootElement.FlipText = CType(resources.GetObject("gvBatchChq.RootElement.FlipText"), Boolean)
        Me.gvBatchChq.RootElement.Margin = CType(resources.GetObject("gvBatchChq.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gvBatchChq.RootElement.Padding = CType(resources.GetObject("gvBatchChq.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gvBatchChq.RootElement.Text = resources.GetString("gvBatchChq.RootElement.Text")
        Me.gvBatchChq.RootElement.TextOrientation = CType(resources.GetObject("gvBatchChq.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'frmBatchPrinting
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gvBatchChq)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmBatchPrinting"
        Me.Panel2.ResumeLayout(False)
        CType(Me.btnExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSaveLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ddlChequeBook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBatchChq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents btnImport As Telerik.WinControls.UI.RadButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ddlChequeBook As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlAccount As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSeparator As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnPrint As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnExport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSaveLayout As Telerik.WinControls.UI.RadButton
    Friend WithEvents gvBatchChq As Telerik.WinControls.UI.RadGridView
End Class
End Namespace
