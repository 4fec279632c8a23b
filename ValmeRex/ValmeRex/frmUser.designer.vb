Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUser))
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnAddUser = New Telerik.WinControls.UI.RadButton()
        Me.lblSeparator = New Telerik.WinControls.UI.RadLabel()
        Me.btnUpdate = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.Office2010BlueTheme1 = New Telerik.WinControls.Themes.Office2010BlueTheme()
        Me.chkSelectAll = New Telerik.WinControls.UI.RadCheckBox()
        Me.gCompany = New Telerik.WinControls.UI.RadGroupBox()
        Me.tvCompany = New Telerik.WinControls.UI.RadTreeView()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gUserRight = New Telerik.WinControls.UI.RadGroupBox()
        Me.tvUserRight = New Telerik.WinControls.UI.RadTreeView()
        Me.chkUserRights = New Telerik.WinControls.UI.RadCheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlUser = New Telerik.WinControls.UI.RadDropDownList()
        Me.gUserInfo = New Telerik.WinControls.UI.RadGroupBox()
        Me.gUserType = New Telerik.WinControls.UI.RadGroupBox()
        Me.chkDigistalSignature = New Telerik.WinControls.UI.RadCheckBox()
        Me.rdoChecker = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoMaker = New Telerik.WinControls.UI.RadRadioButton()
        Me.gUserStatus = New Telerik.WinControls.UI.RadGroupBox()
        Me.rdoInactive = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoActive = New Telerik.WinControls.UI.RadRadioButton()
        Me.txtConfirmPwd = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtUserName = New Telerik.WinControls.UI.RadTextBox()
        Me.txtPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.pnlButtons.SuspendLayout()
        CType(Me.btnAddUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelectAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gCompany.SuspendLayout()
        CType(Me.tvCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.gUserRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gUserRight.SuspendLayout()
        CType(Me.tvUserRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUserRights, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gUserInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gUserInfo.SuspendLayout()
        CType(Me.gUserType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gUserType.SuspendLayout()
        CType(Me.chkDigistalSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoChecker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoMaker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gUserStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gUserStatus.SuspendLayout()
        CType(Me.rdoInactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfirmPwd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.BackgroundImage = My.Resources.Resources.btnBackground
        resources.ApplyResources(Me.pnlButtons, "pnlButtons")
        Me.pnlButtons.Controls.Add(Me.btnAddUser)
        Me.pnlButtons.Controls.Add(Me.lblSeparator)
        Me.pnlButtons.Controls.Add(Me.btnUpdate)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Name = "pnlButtons"
        '
        'btnAddUser
        '
        resources.ApplyResources(Me.btnAddUser, "btnAddUser")
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.RootElement.AccessibleDescription = resources.GetString("btnAddUser.RootElement.AccessibleDescription")
        Me.btnAddUser.RootElement.AccessibleName = resources.GetString("btnAddUser.RootElement.AccessibleName")
        Me.btnAddUser.RootElement.Alignment = CType(resources.GetObject("btnAddUser.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnAddUser.RootElement.AngleTransform = CType(resources.GetObject("btnAddUser.RootElement.AngleTransform"), Single)
        Me.btnAddUser.RootElement.FlipText = CType(resources.GetObject("btnAddUser.RootElement.FlipText"), Boolean)
        Me.btnAddUser.RootElement.Margin = CType(resources.GetObject("btnAddUser.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnAddUser.RootElement.Padding = CType(resources.GetObject("btnAddUser.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnAddUser.RootElement.Text = resources.GetString("btnAddUser.RootElement.Text")
        Me.btnAddUser.RootElement.TextOrientation = CType(resources.GetObject("btnAddUser.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnAddUser.TextWrap = True
        CType(Me.btnAddUser.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(Me.btnAddUser.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnAddUser.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnAddUser.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment"), System.Drawing.ContentAlignment)
        CType(Me.btnAddUser.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnAddUser.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnAddUser.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnAddUser.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnAddUser.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnAddUser.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnAddUser.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnAddUser.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnAddUser.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnAddUser.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnAddUser.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnAddUser.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnAddUser.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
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
        'btnUpdate
        '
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
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment1"), System.Drawing.ContentAlignment)
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding1"), System.Windows.Forms.Padding)
        CType(Me.btnUpdate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnUpdate.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnUpdate.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnUpdate.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnUpdate.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnUpdate.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnUpdate.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnUpdate.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnUpdate.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnUpdate.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnUpdate.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RootElement.Padding = CType(resources.GetObject("btnClose.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnClose.TextWrap = True
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = CType(resources.GetObject("resource.TextAlignment2"), System.Drawing.ContentAlignment)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text2")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding2"), System.Windows.Forms.Padding)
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
        'chkSelectAll
        '
        Me.chkSelectAll.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.chkSelectAll, "chkSelectAll")
        Me.chkSelectAll.ForeColor = System.Drawing.Color.Gray
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.RootElement.AccessibleDescription = resources.GetString("chkSelectAll.RootElement.AccessibleDescription")
        Me.chkSelectAll.RootElement.AccessibleName = resources.GetString("chkSelectAll.RootElement.AccessibleName")
        Me.chkSelectAll.RootElement.Alignment = CType(resources.GetObject("chkSelectAll.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkSelectAll.RootElement.AngleTransform = CType(resources.GetObject("chkSelectAll.RootElement.AngleTransform"), Single)
        Me.chkSelectAll.RootElement.FlipText = CType(resources.GetObject("chkSelectAll.RootElement.FlipText"), Boolean)
        Me.chkSelectAll.RootElement.Margin = CType(resources.GetObject("chkSelectAll.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkSelectAll.RootElement.Padding = CType(resources.GetObject("chkSelectAll.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkSelectAll.RootElement.Text = resources.GetString("chkSelectAll.RootElement.Text")
        Me.chkSelectAll.RootElement.TextOrientation = CType(resources.GetObject("chkSelectAll.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'gCompany
        '
        Me.gCompany.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gCompany.BackColor = System.Drawing.Color.Transparent
        Me.gCompany.Controls.Add(Me.tvCompany)
        Me.gCompany.Controls.Add(Me.chkSelectAll)
        resources.ApplyResources(Me.gCompany, "gCompany")
        Me.gCompany.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gCompany.Name = "gCompany"
        Me.gCompany.RootElement.AccessibleDescription = resources.GetString("gCompany.RootElement.AccessibleDescription")
        Me.gCompany.RootElement.AccessibleName = resources.GetString("gCompany.RootElement.AccessibleName")
        Me.gCompany.RootElement.Alignment = CType(resources.GetObject("gCompany.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gCompany.RootElement.AngleTransform = CType(resources.GetObject("gCompany.RootElement.AngleTransform"), Single)
        Me.gCompany.RootElement.FlipText = CType(resources.GetObject("gCompany.RootElement.FlipText"), Boolean)
        Me.gCompany.RootElement.Margin = CType(resources.GetObject("gCompany.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gCompany.RootElement.Padding = CType(resources.GetObject("gCompany.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gCompany.RootElement.Text = resources.GetString("gCompany.RootElement.Text")
        Me.gCompany.RootElement.TextOrientation = CType(resources.GetObject("gCompany.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'tvCompany
        '
        resources.ApplyResources(Me.tvCompany, "tvCompany")
        Me.tvCompany.MultiSelect = True
        Me.tvCompany.Name = "tvCompany"
        Me.tvCompany.RootElement.AccessibleDescription = resources.GetString("tvCompany.RootElement.AccessibleDescription")
        Me.tvCompany.RootElement.AccessibleName = resources.GetString("tvCompany.RootElement.AccessibleName")
        Me.tvCompany.RootElement.Alignment = CType(resources.GetObject("tvCompany.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.tvCompany.RootElement.AngleTransform = CType(resources.GetObject("tvCompany.RootElement.AngleTransform"), Single)
        Me.tvCompany.RootElement.FlipText = CType(resources.GetObject("tvCompany.RootElement.FlipText"), Boolean)
        Me.tvCompany.RootElement.Margin = CType(resources.GetObject("tvCompany.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.tvCompany.RootElement.Padding = CType(resources.GetObject("tvCompany.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.tvCompany.RootElement.Text = resources.GetString("tvCompany.RootElement.Text")
        Me.tvCompany.RootElement.TextOrientation = CType(resources.GetObject("tvCompany.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.tvCompany.SpacingBetweenNodes = -1
        Me.tvCompany.ThemeName = "Office2010Blue"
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
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.gUserRight)
        Me.Panel2.Controls.Add(Me.gCompany)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'gUserRight
        '
        Me.gUserRight.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gUserRight.BackColor = System.Drawing.Color.Transparent
        Me.gUserRight.Controls.Add(Me.tvUserRight)
        Me.gUserRight.Controls.Add(Me.chkUserRights)
        resources.ApplyResources(Me.gUserRight, "gUserRight")
        Me.gUserRight.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gUserRight.Name = "gUserRight"
        Me.gUserRight.RootElement.AccessibleDescription = resources.GetString("gUserRight.RootElement.AccessibleDescription")
        Me.gUserRight.RootElement.AccessibleName = resources.GetString("gUserRight.RootElement.AccessibleName")
        Me.gUserRight.RootElement.Alignment = CType(resources.GetObject("gUserRight.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gUserRight.RootElement.AngleTransform = CType(resources.GetObject("gUserRight.RootElement.AngleTransform"), Single)
        Me.gUserRight.RootElement.FlipText = CType(resources.GetObject("gUserRight.RootElement.FlipText"), Boolean)
        Me.gUserRight.RootElement.Margin = CType(resources.GetObject("gUserRight.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gUserRight.RootElement.Padding = CType(resources.GetObject("gUserRight.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gUserRight.RootElement.Text = resources.GetString("gUserRight.RootElement.Text")
        Me.gUserRight.RootElement.TextOrientation = CType(resources.GetObject("gUserRight.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'tvUserRight
        '
        resources.ApplyResources(Me.tvUserRight, "tvUserRight")
        Me.tvUserRight.MultiSelect = True
        Me.tvUserRight.Name = "tvUserRight"
        Me.tvUserRight.RootElement.AccessibleDescription = resources.GetString("tvUserRight.RootElement.AccessibleDescription")
        Me.tvUserRight.RootElement.AccessibleName = resources.GetString("tvUserRight.RootElement.AccessibleName")
        Me.tvUserRight.RootElement.Alignment = CType(resources.GetObject("tvUserRight.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.tvUserRight.RootElement.AngleTransform = CType(resources.GetObject("tvUserRight.RootElement.AngleTransform"), Single)
        Me.tvUserRight.RootElement.FlipText = CType(resources.GetObject("tvUserRight.RootElement.FlipText"), Boolean)
        Me.tvUserRight.RootElement.Margin = CType(resources.GetObject("tvUserRight.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.tvUserRight.RootElement.Padding = CType(resources.GetObject("tvUserRight.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.tvUserRight.RootElement.Text = resources.GetString("tvUserRight.RootElement.Text")
        Me.tvUserRight.RootElement.TextOrientation = CType(resources.GetObject("tvUserRight.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.tvUserRight.SpacingBetweenNodes = -1
        Me.tvUserRight.ThemeName = "Office2010Blue"
        '
        'chkUserRights
        '
        Me.chkUserRights.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.chkUserRights, "chkUserRights")
        Me.chkUserRights.ForeColor = System.Drawing.Color.Gray
        Me.chkUserRights.Name = "chkUserRights"
        Me.chkUserRights.RootElement.AccessibleDescription = resources.GetString("chkUserRights.RootElement.AccessibleDescription")
        Me.chkUserRights.RootElement.AccessibleName = resources.GetString("chkUserRights.RootElement.AccessibleName")
        Me.chkUserRights.RootElement.Alignment = CType(resources.GetObject("chkUserRights.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkUserRights.RootElement.AngleTransform = CType(resources.GetObject("chkUserRights.RootElement.AngleTransform"), Single)
        Me.chkUserRights.RootElement.FlipText = CType(resources.GetObject("chkUserRights.RootElement.FlipText"), Boolean)
        Me.chkUserRights.RootElement.Margin = CType(resources.GetObject("chkUserRights.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkUserRights.RootElement.Padding = CType(resources.GetObject("chkUserRights.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkUserRights.RootElement.Text = resources.GetString("chkUserRights.RootElement.Text")
        Me.chkUserRights.RootElement.TextOrientation = CType(resources.GetObject("chkUserRights.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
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
        Me.Panel1.Controls.Add(Me.RadLabel4)
        Me.Panel1.Controls.Add(Me.ddlUser)
        Me.Panel1.Controls.Add(Me.gUserInfo)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'RadLabel4
        '
        Me.RadLabel4.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel4.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.RadLabel4, "RadLabel4")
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
        '
        'ddlUser
        '
        Me.ddlUser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ddlUser.DropDownAnimationEnabled = True
        Me.ddlUser.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        resources.ApplyResources(Me.ddlUser, "ddlUser")
        Me.ddlUser.Name = "ddlUser"
        Me.ddlUser.RootElement.AccessibleDescription = resources.GetString("ddlUser.RootElement.AccessibleDescription")
        Me.ddlUser.RootElement.AccessibleName = resources.GetString("ddlUser.RootElement.AccessibleName")
        Me.ddlUser.RootElement.Alignment = CType(resources.GetObject("ddlUser.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlUser.RootElement.AngleTransform = CType(resources.GetObject("ddlUser.RootElement.AngleTransform"), Single)
        Me.ddlUser.RootElement.FlipText = CType(resources.GetObject("ddlUser.RootElement.FlipText"), Boolean)
        Me.ddlUser.RootElement.Margin = CType(resources.GetObject("ddlUser.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlUser.RootElement.Padding = CType(resources.GetObject("ddlUser.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlUser.RootElement.Text = resources.GetString("ddlUser.RootElement.Text")
        Me.ddlUser.RootElement.TextOrientation = CType(resources.GetObject("ddlUser.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlUser.ShowImageInEditorArea = True
        '
        'gUserInfo
        '
        Me.gUserInfo.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gUserInfo.BackColor = System.Drawing.Color.Transparent
        Me.gUserInfo.Controls.Add(Me.gUserType)
        Me.gUserInfo.Controls.Add(Me.gUserStatus)
        Me.gUserInfo.Controls.Add(Me.txtConfirmPwd)
        Me.gUserInfo.Controls.Add(Me.RadLabel2)
        Me.gUserInfo.Controls.Add(Me.txtUserName)
        Me.gUserInfo.Controls.Add(Me.txtPassword)
        Me.gUserInfo.Controls.Add(Me.RadLabel3)
        Me.gUserInfo.Controls.Add(Me.RadLabel1)
        resources.ApplyResources(Me.gUserInfo, "gUserInfo")
        Me.gUserInfo.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gUserInfo.Name = "gUserInfo"
        Me.gUserInfo.RootElement.AccessibleDescription = resources.GetString("gUserInfo.RootElement.AccessibleDescription")
        Me.gUserInfo.RootElement.AccessibleName = resources.GetString("gUserInfo.RootElement.AccessibleName")
        Me.gUserInfo.RootElement.Alignment = CType(resources.GetObject("gUserInfo.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gUserInfo.RootElement.AngleTransform = CType(resources.GetObject("gUserInfo.RootElement.AngleTransform"), Single)
        Me.gUserInfo.RootElement.FlipText = CType(resources.GetObject("gUserInfo.RootElement.FlipText"), Boolean)
        Me.gUserInfo.RootElement.Margin = CType(resources.GetObject("gUserInfo.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gUserInfo.RootElement.Padding = CType(resources.GetObject("gUserInfo.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gUserInfo.RootElement.Text = resources.GetString("gUserInfo.RootElement.Text")
        Me.gUserInfo.RootElement.TextOrientation = CType(resources.GetObject("gUserInfo.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'gUserType
        '
        Me.gUserType.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gUserType.BackColor = System.Drawing.Color.Transparent
        Me.gUserType.Controls.Add(Me.chkDigistalSignature)
        Me.gUserType.Controls.Add(Me.rdoChecker)
        Me.gUserType.Controls.Add(Me.rdoMaker)
        resources.ApplyResources(Me.gUserType, "gUserType")
        Me.gUserType.ForeColor = System.Drawing.Color.Gray
        Me.gUserType.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gUserType.Name = "gUserType"
        Me.gUserType.RootElement.AccessibleDescription = resources.GetString("gUserType.RootElement.AccessibleDescription")
        Me.gUserType.RootElement.AccessibleName = resources.GetString("gUserType.RootElement.AccessibleName")
        Me.gUserType.RootElement.Alignment = CType(resources.GetObject("gUserType.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gUserType.RootElement.AngleTransform = CType(resources.GetObject("gUserType.RootElement.AngleTransform"), Single)
        Me.gUserType.RootElement.FlipText = CType(resources.GetObject("gUserType.RootElement.FlipText"), Boolean)
        Me.gUserType.RootElement.Margin = CType(resources.GetObject("gUserType.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gUserType.RootElement.Padding = CType(resources.GetObject("gUserType.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gUserType.RootElement.Text = resources.GetString("gUserType.RootElement.Text")
        Me.gUserType.RootElement.TextOrientation = CType(resources.GetObject("gUserType.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'chkDigistalSignature
        '
        resources.ApplyResources(Me.chkDigistalSignature, "chkDigistalSignature")
        Me.chkDigistalSignature.BackColor = System.Drawing.Color.Transparent
        Me.chkDigistalSignature.ForeColor = System.Drawing.Color.Gray
        Me.chkDigistalSignature.Name = "chkDigistalSignature"
        Me.chkDigistalSignature.RootElement.AccessibleDescription = resources.GetString("chkDigistalSignature.RootElement.AccessibleDescription")
        Me.chkDigistalSignature.RootElement.AccessibleName = resources.GetString("chkDigistalSignature.RootElement.AccessibleName")
        Me.chkDigistalSignature.RootElement.Alignment = CType(resources.GetObject("chkDigistalSignature.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkDigistalSignature.RootElement.AngleTransform = CType(resources.GetObject("chkDigistalSignature.RootElement.AngleTransform"), Single)
        Me.chkDigistalSignature.RootElement.FlipText = CType(resources.GetObject("chkDigistalSignature.RootElement.FlipText"), Boolean)
        Me.chkDigistalSignature.RootElement.Margin = CType(resources.GetObject("chkDigistalSignature.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkDigistalSignature.RootElement.Padding = CType(resources.GetObject("chkDigistalSignature.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkDigistalSignature.RootElement.Text = resources.GetString("chkDigistalSignature.RootElement.Text")
        Me.chkDigistalSignature.RootElement.TextOrientation = CType(resources.GetObject("chkDigistalSignature.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.chkDigistalSignature.TextWrap = True
        '
        'rdoChecker
        '
        resources.ApplyResources(Me.rdoChecker, "rdoChecker")
        Me.rdoChecker.Name = "rdoChecker"
        Me.rdoChecker.RootElement.AccessibleDescription = resources.GetString("rdoChecker.RootElement.AccessibleDescription")
        Me.rdoChecker.RootElement.AccessibleName = resources.GetString("rdoChecker.RootElement.AccessibleName")
        Me.rdoChecker.RootElement.Alignment = CType(resources.GetObject("rdoChecker.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoChecker.RootElement.AngleTransform = CType(resources.GetObject("rdoChecker.RootElement.AngleTransform"), Single)
        Me.rdoChecker.RootElement.FlipText = CType(resources.GetObject("rdoChecker.RootElement.FlipText"), Boolean)
        Me.rdoChecker.RootElement.Margin = CType(resources.GetObject("rdoChecker.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoChecker.RootElement.Padding = CType(resources.GetObject("rdoChecker.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoChecker.RootElement.Text = resources.GetString("rdoChecker.RootElement.Text")
        Me.rdoChecker.RootElement.TextOrientation = CType(resources.GetObject("rdoChecker.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoMaker
        '
        resources.ApplyResources(Me.rdoMaker, "rdoMaker")
        Me.rdoMaker.Name = "rdoMaker"
        Me.rdoMaker.RootElement.AccessibleDescription = resources.GetString("rdoMaker.RootElement.AccessibleDescription")
        Me.rdoMaker.RootElement.AccessibleName = resources.GetString("rdoMaker.RootElement.AccessibleName")
        Me.rdoMaker.RootElement.Alignment = CType(resources.GetObject("rdoMaker.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoMaker.RootElement.AngleTransform = CType(resources.GetObject("rdoMaker.RootElement.AngleTransform"), Single)
        Me.rdoMaker.RootElement.FlipText = CType(resources.GetObject("rdoMaker.RootElement.FlipText"), Boolean)
        Me.rdoMaker.RootElement.Margin = CType(resources.GetObject("rdoMaker.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoMaker.RootElement.Padding = CType(resources.GetObject("rdoMaker.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoMaker.RootElement.Text = resources.GetString("rdoMaker.RootElement.Text")
        Me.rdoMaker.RootElement.TextOrientation = CType(resources.GetObject("rdoMaker.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'gUserStatus
        '
        Me.gUserStatus.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gUserStatus.BackColor = System.Drawing.Color.Transparent
        Me.gUserStatus.Controls.Add(Me.rdoInactive)
        Me.gUserStatus.Controls.Add(Me.rdoActive)
        resources.ApplyResources(Me.gUserStatus, "gUserStatus")
        Me.gUserStatus.ForeColor = System.Drawing.Color.Gray
        Me.gUserStatus.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.gUserStatus.Name = "gUserStatus"
        Me.gUserStatus.RootElement.AccessibleDescription = resources.GetString("gUserStatus.RootElement.AccessibleDescription")
        Me.gUserStatus.RootElement.AccessibleName = resources.GetString("gUserStatus.RootElement.AccessibleName")
        Me.gUserStatus.RootElement.Alignment = CType(resources.GetObject("gUserStatus.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.gUserStatus.RootElement.AngleTransform = CType(resources.GetObject("gUserStatus.RootElement.AngleTransform"), Single)
        Me.gUserStatus.RootElement.FlipText = CType(resources.GetObject("gUserStatus.RootElement.FlipText"), Boolean)
        Me.gUserStatus.RootElement.Margin = CType(resources.GetObject("gUserStatus.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.gUserStatus.RootElement.Padding = CType(resources.GetObject("gUserStatus.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.gUserStatus.RootElement.Text = resources.GetString("gUserStatus.RootElement.Text")
        Me.gUserStatus.RootElement.TextOrientation = CType(resources.GetObject("gUserStatus.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoInactive
        '
        resources.ApplyResources(Me.rdoInactive, "rdoInactive")
        Me.rdoInactive.Name = "rdoInactive"
        Me.rdoInactive.RootElement.AccessibleDescription = resources.GetString("rdoInactive.RootElement.AccessibleDescription")
        Me.rdoInactive.RootElement.AccessibleName = resources.GetString("rdoInactive.RootElement.AccessibleName")
        Me.rdoInactive.RootElement.Alignment = CType(resources.GetObject("rdoInactive.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoInactive.RootElement.AngleTransform = CType(resources.GetObject("rdoInactive.RootElement.AngleTransform"), Single)
        Me.rdoInactive.RootElement.FlipText = CType(resources.GetObject("rdoInactive.RootElement.FlipText"), Boolean)
        Me.rdoInactive.RootElement.Margin = CType(resources.GetObject("rdoInactive.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoInactive.RootElement.Padding = CType(resources.GetObject("rdoInactive.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoInactive.RootElement.Text = resources.GetString("rdoInactive.RootElement.Text")
        Me.rdoInactive.RootElement.TextOrientation = CType(resources.GetObject("rdoInactive.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoActive
        '
        resources.ApplyResources(Me.rdoActive, "rdoActive")
        Me.rdoActive.Name = "rdoActive"
        Me.rdoActive.RootElement.AccessibleDescription = resources.GetString("rdoActive.RootElement.AccessibleDescription")
        Me.rdoActive.RootElement.AccessibleName = resources.GetString("rdoActive.RootElement.AccessibleName")
        Me.rdoActive.RootElement.Alignment = CType(resources.GetObject("rdoActive.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoActive.RootElement.AngleTransform = CType(resources.GetObject("rdoActive.RootElement.AngleTransform"), Single)
        Me.rdoActive.RootElement.FlipText = CType(resources.GetObject("rdoActive.RootElement.FlipText"), Boolean)
        Me.rdoActive.RootElement.Margin = CType(resources.GetObject("rdoActive.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoActive.RootElement.Padding = CType(resources.GetObject("rdoActive.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoActive.RootElement.Text = resources.GetString("rdoActive.RootElement.Text")
        Me.rdoActive.RootElement.TextOrientation = CType(resources.GetObject("rdoActive.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtConfirmPwd
        '
        resources.ApplyResources(Me.txtConfirmPwd, "txtConfirmPwd")
        Me.txtConfirmPwd.Name = "txtConfirmPwd"
        Me.txtConfirmPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmPwd.RootElement.AccessibleDescription = resources.GetString("txtConfirmPwd.RootElement.AccessibleDescription")
        Me.txtConfirmPwd.RootElement.AccessibleName = resources.GetString("txtConfirmPwd.RootElement.AccessibleName")
        Me.txtConfirmPwd.RootElement.Alignment = CType(resources.GetObject("txtConfirmPwd.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtConfirmPwd.RootElement.AngleTransform = CType(resources.GetObject("txtConfirmPwd.RootElement.AngleTransform"), Single)
        Me.txtConfirmPwd.RootElement.FlipText = CType(resources.GetObject("txtConfirmPwd.RootElement.FlipText"), Boolean)
        Me.txtConfirmPwd.RootElement.Margin = CType(resources.GetObject("txtConfirmPwd.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtConfirmPwd.RootElement.Padding = CType(resources.GetObject("txtConfirmPwd.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtConfirmPwd.RootElement.Text = resources.GetString("txtConfirmPwd.RootElement.Text")
        Me.txtConfirmPwd.RootElement.TextOrientation = CType(resources.GetObject("txtConfirmPwd.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtConfirmPwd.TabStop = False
        CType(Me.txtConfirmPwd.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text3")
        '
        'RadLabel2
        '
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
        '
        'txtUserName
        '
        resources.ApplyResources(Me.txtUserName, "txtUserName")
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.ReadOnly = True
        Me.txtUserName.RootElement.AccessibleDescription = resources.GetString("txtUserName.RootElement.AccessibleDescription")
        Me.txtUserName.RootElement.AccessibleName = resources.GetString("txtUserName.RootElement.AccessibleName")
        Me.txtUserName.RootElement.Alignment = CType(resources.GetObject("txtUserName.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtUserName.RootElement.AngleTransform = CType(resources.GetObject("txtUserName.RootElement.AngleTransform"), Single)
        Me.txtUserName.RootElement.FlipText = CType(resources.GetObject("txtUserName.RootElement.FlipText"), Boolean)
        Me.txtUserName.RootElement.Margin = CType(resources.GetObject("txtUserName.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtUserName.RootElement.Padding = CType(resources.GetObject("txtUserName.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtUserName.RootElement.Text = resources.GetString("txtUserName.RootElement.Text")
        Me.txtUserName.RootElement.TextOrientation = CType(resources.GetObject("txtUserName.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtUserName.TabStop = False
        CType(Me.txtUserName.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text4")
        '
        'txtPassword
        '
        resources.ApplyResources(Me.txtPassword, "txtPassword")
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.RootElement.AccessibleDescription = resources.GetString("txtPassword.RootElement.AccessibleDescription")
        Me.txtPassword.RootElement.AccessibleName = resources.GetString("txtPassword.RootElement.AccessibleName")
        Me.txtPassword.RootElement.Alignment = CType(resources.GetObject("txtPassword.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtPassword.RootElement.AngleTransform = CType(resources.GetObject("txtPassword.RootElement.AngleTransform"), Single)
        Me.txtPassword.RootElement.FlipText = CType(resources.GetObject("txtPassword.RootElement.FlipText"), Boolean)
        Me.txtPassword.RootElement.Margin = CType(resources.GetObject("txtPassword.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtPassword.RootElement.Padding = CType(resources.GetObject("txtPassword.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtPassword.RootElement.Text = resources.GetString("txtPassword.RootElement.Text")
        Me.txtPassword.RootElement.TextOrientation = CType(resources.GetObject("txtPassword.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtPassword.TabStop = False
        CType(Me.txtPassword.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text5")
        '
        'RadLabel3
        '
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
        'frmUser
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "frmUser"
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.btnAddUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelectAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gCompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gCompany.ResumeLayout(False)
        Me.gCompany.PerformLayout()
        CType(Me.tvCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.gUserRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gUserRight.ResumeLayout(False)
        Me.gUserRight.PerformLayout()
        CType(Me.tvUserRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUserRights, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gUserInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gUserInfo.ResumeLayout(False)
        Me.gUserInfo.PerformLayout()
        CType(Me.gUserType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gUserType.ResumeLayout(False)
        CType(Me.chkDigistalSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoChecker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoMaker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gUserStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gUserStatus.ResumeLayout(False)
        CType(Me.rdoInactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfirmPwd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents Office2010BlueTheme1 As Telerik.WinControls.Themes.Office2010BlueTheme
    Friend WithEvents chkSelectAll As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents gCompany As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents tvCompany As Telerik.WinControls.UI.RadTreeView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents gUserRight As Telerik.WinControls.UI.RadGroupBox
    Public WithEvents tvUserRight As Telerik.WinControls.UI.RadTreeView
    Friend WithEvents chkUserRights As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnUpdate As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlUser As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents gUserInfo As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents gUserStatus As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents rdoInactive As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoActive As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtConfirmPwd As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtUserName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSeparator As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnAddUser As Telerik.WinControls.UI.RadButton
    Friend WithEvents gUserType As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents rdoChecker As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoMaker As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents chkDigistalSignature As Telerik.WinControls.UI.RadCheckBox

End Class
End Namespace
