Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddUser))
        Me.chkSelectAll = New Telerik.WinControls.UI.RadCheckBox()
        Me.txtConfirmPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.RoundRectShape1 = New Telerik.WinControls.RoundRectShape(Me.components)
        Me.txtPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.txtUserName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.tvCompany = New Telerik.WinControls.UI.RadTreeView()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.lblHeader = New Telerik.WinControls.UI.RadLabel()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.btnAdd = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.Office2010BlueTheme1 = New Telerik.WinControls.Themes.Office2010BlueTheme()
        CType(Me.chkSelectAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfirmPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lblHeader.SuspendLayout()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkSelectAll
        '
        Me.chkSelectAll.BackColor = System.Drawing.Color.Transparent
        Me.chkSelectAll.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkSelectAll.ForeColor = System.Drawing.Color.Gray
        Me.chkSelectAll.Location = New System.Drawing.Point(287, 318)
        Me.chkSelectAll.Name = "chkSelectAll"
        '
        '
        '
        Me.chkSelectAll.RootElement.AccessibleDescription = Nothing
        Me.chkSelectAll.RootElement.AccessibleName = Nothing
        Me.chkSelectAll.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.chkSelectAll.RootElement.AngleTransform = 0.0!
        Me.chkSelectAll.RootElement.FlipText = False
        Me.chkSelectAll.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.chkSelectAll.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.chkSelectAll.RootElement.Text = Nothing
        Me.chkSelectAll.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.chkSelectAll.Size = New System.Drawing.Size(156, 18)
        Me.chkSelectAll.TabIndex = 50
        Me.chkSelectAll.Text = "SELECT ALL COMPANIES"
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtConfirmPassword.Location = New System.Drawing.Point(40, 267)
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        '
        '
        Me.txtConfirmPassword.RootElement.AccessibleDescription = Nothing
        Me.txtConfirmPassword.RootElement.AccessibleName = Nothing
        Me.txtConfirmPassword.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.txtConfirmPassword.RootElement.AngleTransform = 0.0!
        Me.txtConfirmPassword.RootElement.FlipText = False
        Me.txtConfirmPassword.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.txtConfirmPassword.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.txtConfirmPassword.RootElement.Text = Nothing
        Me.txtConfirmPassword.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.txtConfirmPassword.Size = New System.Drawing.Size(230, 20)
        Me.txtConfirmPassword.TabIndex = 49
        Me.txtConfirmPassword.TabStop = False
        CType(Me.txtConfirmPassword.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = Nothing
        CType(Me.txtConfirmPassword.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtPassword.Location = New System.Drawing.Point(40, 202)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        '
        '
        Me.txtPassword.RootElement.AccessibleDescription = Nothing
        Me.txtPassword.RootElement.AccessibleName = Nothing
        Me.txtPassword.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.txtPassword.RootElement.AngleTransform = 0.0!
        Me.txtPassword.RootElement.FlipText = False
        Me.txtPassword.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPassword.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.txtPassword.RootElement.Text = Nothing
        Me.txtPassword.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.txtPassword.Size = New System.Drawing.Size(230, 20)
        Me.txtPassword.TabIndex = 48
        Me.txtPassword.TabStop = False
        CType(Me.txtPassword.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = ""
        CType(Me.txtPassword.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'txtUserName
        '
        Me.txtUserName.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.txtUserName.Location = New System.Drawing.Point(40, 141)
        Me.txtUserName.Name = "txtUserName"
        '
        '
        '
        Me.txtUserName.RootElement.AccessibleDescription = Nothing
        Me.txtUserName.RootElement.AccessibleName = Nothing
        Me.txtUserName.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.txtUserName.RootElement.AngleTransform = 0.0!
        Me.txtUserName.RootElement.FlipText = False
        Me.txtUserName.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.txtUserName.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.txtUserName.RootElement.Text = Nothing
        Me.txtUserName.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.txtUserName.Size = New System.Drawing.Size(230, 20)
        Me.txtUserName.TabIndex = 47
        Me.txtUserName.TabStop = False
        CType(Me.txtUserName.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = ""
        CType(Me.txtUserName.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel3
        '
        Me.RadLabel3.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RadLabel3.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel3.Location = New System.Drawing.Point(39, 249)
        Me.RadLabel3.Name = "RadLabel3"
        '
        '
        '
        Me.RadLabel3.RootElement.AccessibleDescription = Nothing
        Me.RadLabel3.RootElement.AccessibleName = Nothing
        Me.RadLabel3.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadLabel3.RootElement.AngleTransform = 0.0!
        Me.RadLabel3.RootElement.FlipText = False
        Me.RadLabel3.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadLabel3.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadLabel3.RootElement.Text = Nothing
        Me.RadLabel3.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadLabel3.Size = New System.Drawing.Size(131, 18)
        Me.RadLabel3.TabIndex = 46
        Me.RadLabel3.Text = "CONFIRM PASSWORD:"
        Me.RadLabel3.TextWrap = False
        '
        'RadLabel1
        '
        Me.RadLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RadLabel1.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel1.Location = New System.Drawing.Point(39, 184)
        Me.RadLabel1.Name = "RadLabel1"
        '
        '
        '
        Me.RadLabel1.RootElement.AccessibleDescription = Nothing
        Me.RadLabel1.RootElement.AccessibleName = Nothing
        Me.RadLabel1.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadLabel1.RootElement.AngleTransform = 0.0!
        Me.RadLabel1.RootElement.FlipText = False
        Me.RadLabel1.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadLabel1.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadLabel1.RootElement.Text = Nothing
        Me.RadLabel1.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadLabel1.Size = New System.Drawing.Size(75, 18)
        Me.RadLabel1.TabIndex = 45
        Me.RadLabel1.Text = "PASSWORD:"
        Me.RadLabel1.TextWrap = False
        '
        'tvCompany
        '
        Me.tvCompany.AutoScroll = True
        Me.tvCompany.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.tvCompany.Location = New System.Drawing.Point(287, 122)
        Me.tvCompany.MultiSelect = True
        Me.tvCompany.Name = "tvCompany"
        '
        '
        '
        Me.tvCompany.RootElement.AccessibleDescription = Nothing
        Me.tvCompany.RootElement.AccessibleName = Nothing
        Me.tvCompany.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.tvCompany.RootElement.AngleTransform = 0.0!
        Me.tvCompany.RootElement.FlipText = False
        Me.tvCompany.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.tvCompany.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.tvCompany.RootElement.Text = Nothing
        Me.tvCompany.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.tvCompany.Size = New System.Drawing.Size(223, 189)
        Me.tvCompany.SpacingBetweenNodes = -1
        Me.tvCompany.TabIndex = 44
        Me.tvCompany.Text = "RadTreeView1"
        Me.tvCompany.ThemeName = "Office2010Blue"
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.btnClose.Location = New System.Drawing.Point(422, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
        '
        '
        '
        Me.btnClose.RootElement.AccessibleDescription = Nothing
        Me.btnClose.RootElement.AccessibleName = Nothing
        Me.btnClose.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnClose.RootElement.AngleTransform = 0.0!
        Me.btnClose.RootElement.FlipText = False
        Me.btnClose.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClose.RootElement.Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
        Me.btnClose.RootElement.Text = Nothing
        Me.btnClose.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnClose.Size = New System.Drawing.Size(116, 26)
        Me.btnClose.TabIndex = 60
        Me.btnClose.Text = "C&ANCEL | CLOSE"
        Me.btnClose.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClose.TextWrap = True
        Me.btnClose.Visible = False
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = "C&ANCEL | CLOSE"
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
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
        'lblHeader
        '
        Me.lblHeader.AutoSize = False
        Me.lblHeader.BackgroundImage = CType(resources.GetObject("lblHeader.BackgroundImage"), System.Drawing.Image)
        Me.lblHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.lblHeader.Controls.Add(Me.lblHearder2)
        Me.lblHeader.Controls.Add(Me.lblHeader1)
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Location = New System.Drawing.Point(0, 30)
        Me.lblHeader.Name = "lblHeader"
        '
        '
        '
        Me.lblHeader.RootElement.AccessibleDescription = Nothing
        Me.lblHeader.RootElement.AccessibleName = Nothing
        Me.lblHeader.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.lblHeader.RootElement.AngleTransform = 0.0!
        Me.lblHeader.RootElement.FlipText = False
        Me.lblHeader.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHeader.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.lblHeader.RootElement.Text = Nothing
        Me.lblHeader.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.lblHeader.Size = New System.Drawing.Size(541, 67)
        Me.lblHeader.TabIndex = 41
        Me.lblHeader.TextWrap = False
        '
        'lblHearder2
        '
        Me.lblHearder2.AutoSize = False
        Me.lblHearder2.BackColor = System.Drawing.Color.Transparent
        Me.lblHearder2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblHearder2.ForeColor = System.Drawing.Color.Black
        Me.lblHearder2.Location = New System.Drawing.Point(100, 33)
        Me.lblHearder2.Name = "lblHearder2"
        '
        '
        '
        Me.lblHearder2.RootElement.AccessibleDescription = Nothing
        Me.lblHearder2.RootElement.AccessibleName = Nothing
        Me.lblHearder2.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.lblHearder2.RootElement.AngleTransform = 0.0!
        Me.lblHearder2.RootElement.FlipText = False
        Me.lblHearder2.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHearder2.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.lblHearder2.RootElement.Text = Nothing
        Me.lblHearder2.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.lblHearder2.Size = New System.Drawing.Size(313, 22)
        Me.lblHearder2.TabIndex = 43
        Me.lblHearder2.Text = "Add user's company for login"
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader1.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lblHeader1.ForeColor = System.Drawing.Color.Black
        Me.lblHeader1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeader1.Location = New System.Drawing.Point(100, 15)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Size = New System.Drawing.Size(85, 18)
        Me.lblHeader1.TabIndex = 42
        Me.lblHeader1.Text = "ADD USERS"
        '
        'btnAdd
        '
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.btnAdd.Location = New System.Drawing.Point(1, 1)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
        '
        '
        '
        Me.btnAdd.RootElement.AccessibleDescription = Nothing
        Me.btnAdd.RootElement.AccessibleName = Nothing
        Me.btnAdd.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnAdd.RootElement.AngleTransform = 0.0!
        Me.btnAdd.RootElement.FlipText = False
        Me.btnAdd.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd.RootElement.Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
        Me.btnAdd.RootElement.Text = Nothing
        Me.btnAdd.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnAdd.Size = New System.Drawing.Size(61, 26)
        Me.btnAdd.TabIndex = 58
        Me.btnAdd.Text = "&ADD"
        Me.btnAdd.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAdd.TextWrap = True
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = "&ADD"
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = New System.Windows.Forms.Padding(0, 2, 1, 2)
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
        'RadLabel2
        '
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RadLabel2.ForeColor = System.Drawing.Color.Gray
        Me.RadLabel2.Location = New System.Drawing.Point(39, 122)
        Me.RadLabel2.Name = "RadLabel2"
        '
        '
        '
        Me.RadLabel2.RootElement.AccessibleDescription = Nothing
        Me.RadLabel2.RootElement.AccessibleName = Nothing
        Me.RadLabel2.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadLabel2.RootElement.AngleTransform = 0.0!
        Me.RadLabel2.RootElement.FlipText = False
        Me.RadLabel2.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.RadLabel2.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.RadLabel2.RootElement.Text = Nothing
        Me.RadLabel2.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadLabel2.Size = New System.Drawing.Size(76, 18)
        Me.RadLabel2.TabIndex = 43
        Me.RadLabel2.Text = "USER NAME:"
        Me.RadLabel2.TextWrap = False
        '
        'pButton
        '
        Me.pButton.BackColor = System.Drawing.Color.Transparent
        Me.pButton.BackgroundImage = My.Resources.Resources.btnBackground
        Me.pButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pButton.Controls.Add(Me.btnClose)
        Me.pButton.Controls.Add(Me.btnAdd)
        Me.pButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.pButton.Location = New System.Drawing.Point(0, 0)
        Me.pButton.Name = "pButton"
        Me.pButton.Padding = New System.Windows.Forms.Padding(1)
        Me.pButton.Size = New System.Drawing.Size(541, 30)
        Me.pButton.TabIndex = 42
        '
        'frmAddUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.qsfModuleTop2
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.txtConfirmPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.tvCompany)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.pButton)
        Me.Name = "frmAddUser"
        Me.Size = New System.Drawing.Size(541, 382)
        CType(Me.chkSelectAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfirmPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblHeader.ResumeLayout(False)
        Me.lblHeader.PerformLayout()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkSelectAll As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtConfirmPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
    Friend WithEvents txtPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtUserName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents tvCompany As Telerik.WinControls.UI.RadTreeView
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblHeader As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents Office2010BlueTheme1 As Telerik.WinControls.Themes.Office2010BlueTheme
End Class
End Namespace
