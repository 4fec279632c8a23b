Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCustomer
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddCustomer))
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtAdd2 = New Telerik.WinControls.UI.RadTextBox()
        Me.RoundRectShape1 = New Telerik.WinControls.RoundRectShape(Me.components)
        Me.txtAdd1 = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnAdd = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.txtCustName = New Telerik.WinControls.UI.RadTextBox()
        Me.ddlCountry = New Telerik.WinControls.UI.RadDropDownList()
        Me.chkShare = New Telerik.WinControls.UI.RadCheckBox()
        Me.UCPostalCode = New ValmeRex.NumericControl()
        Me.UCEmail = New ValmeRex.EmailControl()
        Me.UCFax = New ValmeRex.PhoneFaxControl()
        Me.UCPhone = New ValmeRex.PhoneFaxControl()
        Me.lblHeader = New Telerik.WinControls.UI.RadLabel()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCountry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lblHeader.SuspendLayout()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadLabel5
        '
        Me.RadLabel5.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel5, "RadLabel5")
        Me.RadLabel5.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel5.Name = "RadLabel5"
        '
        'RadLabel5.RootElement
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
        'RadLabel4
        '
        Me.RadLabel4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel4, "RadLabel4")
        Me.RadLabel4.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel4.Name = "RadLabel4"
        '
        'RadLabel4.RootElement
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
        'RadLabel3
        '
        Me.RadLabel3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel3, "RadLabel3")
        Me.RadLabel3.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel3.Name = "RadLabel3"
        '
        'RadLabel3.RootElement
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
        'RadLabel2
        '
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel2, "RadLabel2")
        Me.RadLabel2.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel2.Name = "RadLabel2"
        '
        'RadLabel2.RootElement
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
        'txtAdd2
        '
        resources.ApplyResources(Me.txtAdd2, "txtAdd2")
        Me.txtAdd2.Name = "txtAdd2"
        '
        'txtAdd2.RootElement
        '
        Me.txtAdd2.RootElement.AccessibleDescription = resources.GetString("txtAdd2.RootElement.AccessibleDescription")
        Me.txtAdd2.RootElement.AccessibleName = resources.GetString("txtAdd2.RootElement.AccessibleName")
        Me.txtAdd2.RootElement.Alignment = CType(resources.GetObject("txtAdd2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtAdd2.RootElement.AngleTransform = CType(resources.GetObject("txtAdd2.RootElement.AngleTransform"), Single)
        Me.txtAdd2.RootElement.FlipText = CType(resources.GetObject("txtAdd2.RootElement.FlipText"), Boolean)
        Me.txtAdd2.RootElement.Margin = CType(resources.GetObject("txtAdd2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtAdd2.RootElement.Padding = CType(resources.GetObject("txtAdd2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtAdd2.RootElement.Text = resources.GetString("txtAdd2.RootElement.Text")
        Me.txtAdd2.RootElement.TextOrientation = CType(resources.GetObject("txtAdd2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtAdd2.TabStop = False
        CType(Me.txtAdd2.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'txtAdd1
        '
        resources.ApplyResources(Me.txtAdd1, "txtAdd1")
        Me.txtAdd1.Name = "txtAdd1"
        '
        'txtAdd1.RootElement
        '
        Me.txtAdd1.RootElement.AccessibleDescription = resources.GetString("txtAdd1.RootElement.AccessibleDescription")
        Me.txtAdd1.RootElement.AccessibleName = resources.GetString("txtAdd1.RootElement.AccessibleName")
        Me.txtAdd1.RootElement.Alignment = CType(resources.GetObject("txtAdd1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtAdd1.RootElement.AngleTransform = CType(resources.GetObject("txtAdd1.RootElement.AngleTransform"), Single)
        Me.txtAdd1.RootElement.FlipText = CType(resources.GetObject("txtAdd1.RootElement.FlipText"), Boolean)
        Me.txtAdd1.RootElement.Margin = CType(resources.GetObject("txtAdd1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtAdd1.RootElement.Padding = CType(resources.GetObject("txtAdd1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtAdd1.RootElement.Text = resources.GetString("txtAdd1.RootElement.Text")
        Me.txtAdd1.RootElement.TextOrientation = CType(resources.GetObject("txtAdd1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtAdd1.TabStop = False
        CType(Me.txtAdd1.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel1
        '
        Me.RadLabel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel1, "RadLabel1")
        Me.RadLabel1.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel1.Name = "RadLabel1"
        '
        'RadLabel1.RootElement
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
        'RadLabel6
        '
        Me.RadLabel6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel6, "RadLabel6")
        Me.RadLabel6.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel6.Name = "RadLabel6"
        '
        'RadLabel6.RootElement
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
        'RadLabel7
        '
        Me.RadLabel7.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel7, "RadLabel7")
        Me.RadLabel7.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel7.Name = "RadLabel7"
        '
        'RadLabel7.RootElement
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
        'RadLabel8
        '
        Me.RadLabel8.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadLabel8, "RadLabel8")
        Me.RadLabel8.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel8.Name = "RadLabel8"
        '
        'RadLabel8.RootElement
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
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.BackgroundImage = My.Resources.Resources.btnBackground
        resources.ApplyResources(Me.pnlButtons, "pnlButtons")
        Me.pnlButtons.Controls.Add(Me.btnAdd)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Name = "pnlButtons"
        '
        'btnAdd
        '
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.Name = "btnAdd"
        '
        'btnAdd.RootElement
        '
        Me.btnAdd.RootElement.AccessibleDescription = resources.GetString("btnAdd.RootElement.AccessibleDescription")
        Me.btnAdd.RootElement.AccessibleName = resources.GetString("btnAdd.RootElement.AccessibleName")
        Me.btnAdd.RootElement.Alignment = CType(resources.GetObject("btnAdd.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnAdd.RootElement.AngleTransform = CType(resources.GetObject("btnAdd.RootElement.AngleTransform"), Single)
        Me.btnAdd.RootElement.FlipText = CType(resources.GetObject("btnAdd.RootElement.FlipText"), Boolean)
        Me.btnAdd.RootElement.Margin = CType(resources.GetObject("btnAdd.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnAdd.RootElement.Padding = CType(resources.GetObject("btnAdd.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnAdd.RootElement.Text = resources.GetString("btnAdd.RootElement.Text")
        Me.btnAdd.RootElement.TextOrientation = CType(resources.GetObject("btnAdd.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnAdd.TextWrap = True
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment"), System.Drawing.ContentAlignment)
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnAdd.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        '
        'btnClose.RootElement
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
        CType(Me.btnClose.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'txtCustName
        '
        resources.ApplyResources(Me.txtCustName, "txtCustName")
        Me.txtCustName.Name = "txtCustName"
        '
        'txtCustName.RootElement
        '
        Me.txtCustName.RootElement.AccessibleDescription = resources.GetString("txtCustName.RootElement.AccessibleDescription")
        Me.txtCustName.RootElement.AccessibleName = resources.GetString("txtCustName.RootElement.AccessibleName")
        Me.txtCustName.RootElement.Alignment = CType(resources.GetObject("txtCustName.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtCustName.RootElement.AngleTransform = CType(resources.GetObject("txtCustName.RootElement.AngleTransform"), Single)
        Me.txtCustName.RootElement.FlipText = CType(resources.GetObject("txtCustName.RootElement.FlipText"), Boolean)
        Me.txtCustName.RootElement.Margin = CType(resources.GetObject("txtCustName.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtCustName.RootElement.Padding = CType(resources.GetObject("txtCustName.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtCustName.RootElement.Text = resources.GetString("txtCustName.RootElement.Text")
        Me.txtCustName.RootElement.TextOrientation = CType(resources.GetObject("txtCustName.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtCustName.TabStop = False
        CType(Me.txtCustName.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'ddlCountry
        '
        Me.ddlCountry.DropDownAnimationEnabled = True
        Me.ddlCountry.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        resources.ApplyResources(Me.ddlCountry, "ddlCountry")
        Me.ddlCountry.Name = "ddlCountry"
        '
        'ddlCountry.RootElement
        '
        Me.ddlCountry.RootElement.AccessibleDescription = resources.GetString("ddlCountry.RootElement.AccessibleDescription")
        Me.ddlCountry.RootElement.AccessibleName = resources.GetString("ddlCountry.RootElement.AccessibleName")
        Me.ddlCountry.RootElement.Alignment = CType(resources.GetObject("ddlCountry.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlCountry.RootElement.AngleTransform = CType(resources.GetObject("ddlCountry.RootElement.AngleTransform"), Single)
        Me.ddlCountry.RootElement.FlipText = CType(resources.GetObject("ddlCountry.RootElement.FlipText"), Boolean)
        Me.ddlCountry.RootElement.Margin = CType(resources.GetObject("ddlCountry.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlCountry.RootElement.Padding = CType(resources.GetObject("ddlCountry.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlCountry.RootElement.Text = resources.GetString("ddlCountry.RootElement.Text")
        Me.ddlCountry.RootElement.TextOrientation = CType(resources.GetObject("ddlCountry.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlCountry.ShowImageInEditorArea = True
        '
        'chkShare
        '
        Me.chkShare.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.chkShare, "chkShare")
        Me.chkShare.ForeColor = System.Drawing.Color.Gray
        Me.chkShare.Name = "chkShare"
        '
        'chkShare.RootElement
        '
        Me.chkShare.RootElement.AccessibleDescription = resources.GetString("chkShare.RootElement.AccessibleDescription")
        Me.chkShare.RootElement.AccessibleName = resources.GetString("chkShare.RootElement.AccessibleName")
        Me.chkShare.RootElement.Alignment = CType(resources.GetObject("chkShare.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkShare.RootElement.AngleTransform = CType(resources.GetObject("chkShare.RootElement.AngleTransform"), Single)
        Me.chkShare.RootElement.FlipText = CType(resources.GetObject("chkShare.RootElement.FlipText"), Boolean)
        Me.chkShare.RootElement.Margin = CType(resources.GetObject("chkShare.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkShare.RootElement.Padding = CType(resources.GetObject("chkShare.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkShare.RootElement.Text = resources.GetString("chkShare.RootElement.Text")
        Me.chkShare.RootElement.TextOrientation = CType(resources.GetObject("chkShare.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'UCPostalCode
        '
        resources.ApplyResources(Me.UCPostalCode, "UCPostalCode")
        Me.UCPostalCode.Name = "UCPostalCode"
        '
        'UCEmail
        '
        resources.ApplyResources(Me.UCEmail, "UCEmail")
        Me.UCEmail.Name = "UCEmail"
        '
        'UCFax
        '
        resources.ApplyResources(Me.UCFax, "UCFax")
        Me.UCFax.Name = "UCFax"
        '
        'UCPhone
        '
        resources.ApplyResources(Me.UCPhone, "UCPhone")
        Me.UCPhone.Name = "UCPhone"
        '
        'lblHeader
        '
        resources.ApplyResources(Me.lblHeader, "lblHeader")
        Me.lblHeader.Controls.Add(Me.lblHearder2)
        Me.lblHeader.Controls.Add(Me.lblHeader1)
        Me.lblHeader.Name = "lblHeader"
        '
        'lblHeader.RootElement
        '
        Me.lblHeader.RootElement.AccessibleDescription = resources.GetString("lblHeader.RootElement.AccessibleDescription")
        Me.lblHeader.RootElement.AccessibleName = resources.GetString("lblHeader.RootElement.AccessibleName")
        Me.lblHeader.RootElement.Alignment = CType(resources.GetObject("lblHeader.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblHeader.RootElement.AngleTransform = CType(resources.GetObject("lblHeader.RootElement.AngleTransform"), Single)
        Me.lblHeader.RootElement.FlipText = CType(resources.GetObject("lblHeader.RootElement.FlipText"), Boolean)
        Me.lblHeader.RootElement.Margin = CType(resources.GetObject("lblHeader.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblHeader.RootElement.Padding = CType(resources.GetObject("lblHeader.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblHeader.RootElement.Text = resources.GetString("lblHeader.RootElement.Text")
        Me.lblHeader.RootElement.TextOrientation = CType(resources.GetObject("lblHeader.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'lblHearder2
        '
        resources.ApplyResources(Me.lblHearder2, "lblHearder2")
        Me.lblHearder2.BackColor = System.Drawing.Color.Transparent
        Me.lblHearder2.ForeColor = System.Drawing.Color.Black
        Me.lblHearder2.Name = "lblHearder2"
        '
        'lblHearder2.RootElement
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
        'frmAddCustomer
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.chkShare)
        Me.Controls.Add(Me.ddlCountry)
        Me.Controls.Add(Me.txtCustName)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.UCPostalCode)
        Me.Controls.Add(Me.UCEmail)
        Me.Controls.Add(Me.UCFax)
        Me.Controls.Add(Me.UCPhone)
        Me.Controls.Add(Me.txtAdd2)
        Me.Controls.Add(Me.txtAdd1)
        Me.Controls.Add(Me.RadLabel5)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.RadLabel8)
        Me.Controls.Add(Me.RadLabel7)
        Me.Controls.Add(Me.RadLabel6)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.RadLabel2)
        Me.DoubleBuffered = True
        Me.Name = "frmAddCustomer"
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCountry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblHeader.ResumeLayout(False)
        Me.lblHeader.PerformLayout()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAdd2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtAdd1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCPhone As PhoneFaxControl
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCFax As PhoneFaxControl
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCEmail As EmailControl
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCPostalCode As NumericControl
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents txtCustName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents ddlCountry As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
    Friend WithEvents chkShare As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnAdd As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblHeader As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
End Class
End Namespace
