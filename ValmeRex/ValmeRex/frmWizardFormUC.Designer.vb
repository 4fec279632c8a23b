Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWizardFormUC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizardFormUC))
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        Me.lnklblVideo = New System.Windows.Forms.LinkLabel()
        Me.txtCurrency = New Telerik.WinControls.UI.RadTextBox()
        Me.RoundRectShape1 = New Telerik.WinControls.RoundRectShape(Me.components)
        Me.lnkDownloadVideo = New System.Windows.Forms.LinkLabel()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtBankName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ddlBank = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel10 = New Telerik.WinControls.UI.RadLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadLabel12 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel11 = New Telerik.WinControls.UI.RadLabel()
        Me.UCEndChq = New ValmeRex.NumericControl()
        Me.UCStartChq = New ValmeRex.NumericControl()
        Me.UCNoChq = New ValmeRex.NumericControl()
        Me.rdoFixed = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoOpen = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadLabel13 = New Telerik.WinControls.UI.RadLabel()
        Me.txtAccNo = New Telerik.WinControls.UI.RadTextBox()
        Me.lnkUserGuide = New System.Windows.Forms.LinkLabel()
        Me.btnCreate = New Telerik.WinControls.UI.RadButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtBankCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlCountry = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.txtconfirmpassword = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.txtpassword = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.txtUserName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCompanyName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.UCsChqNo = New Telerik.WinControls.UI.RadTextBox()
        Me.UCNofChq = New Telerik.WinControls.UI.RadTextBox()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoFixed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtBankCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlCountry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtconfirmpassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UCsChqNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UCNofChq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadLabel9
        '
        Me.RadLabel9.Location = New System.Drawing.Point(332, 197)
        Me.RadLabel9.Name = "RadLabel9"
        Me.RadLabel9.Size = New System.Drawing.Size(66, 17)
        Me.RadLabel9.TabIndex = 15
        Me.RadLabel9.Text = "CURRENCY:"
        '
        'lnklblVideo
        '
        Me.lnklblVideo.AutoSize = True
        Me.lnklblVideo.BackColor = System.Drawing.Color.Transparent
        Me.lnklblVideo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnklblVideo.Location = New System.Drawing.Point(123, 436)
        Me.lnklblVideo.Name = "lnklblVideo"
        Me.lnklblVideo.Size = New System.Drawing.Size(111, 13)
        Me.lnklblVideo.TabIndex = 48
        Me.lnklblVideo.TabStop = True
        Me.lnklblVideo.Text = "Watch Tutorial Videos"
        '
        'txtCurrency
        '
        Me.txtCurrency.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrency.Location = New System.Drawing.Point(405, 195)
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Size = New System.Drawing.Size(134, 20)
        Me.txtCurrency.TabIndex = 14
        Me.txtCurrency.TabStop = False
        CType(Me.txtCurrency.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'lnkDownloadVideo
        '
        Me.lnkDownloadVideo.AutoSize = True
        Me.lnkDownloadVideo.BackColor = System.Drawing.Color.Transparent
        Me.lnkDownloadVideo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDownloadVideo.Location = New System.Drawing.Point(247, 436)
        Me.lnkDownloadVideo.Name = "lnkDownloadVideo"
        Me.lnkDownloadVideo.Size = New System.Drawing.Size(83, 13)
        Me.lnkDownloadVideo.TabIndex = 49
        Me.lnkDownloadVideo.TabStop = True
        Me.lnkDownloadVideo.Text = "Download Video"
        '
        'RadLabel8
        '
        Me.RadLabel8.Location = New System.Drawing.Point(38, 198)
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.Size = New System.Drawing.Size(79, 17)
        Me.RadLabel8.TabIndex = 14
        Me.RadLabel8.Text = "ACCOUNT NO:"
        '
        'lblHearder2
        '
        Me.lblHearder2.AutoSize = False
        Me.lblHearder2.BackColor = System.Drawing.Color.Transparent
        Me.lblHearder2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblHearder2.ForeColor = System.Drawing.Color.Black
        Me.lblHearder2.Location = New System.Drawing.Point(93, 28)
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
        Me.lblHearder2.Size = New System.Drawing.Size(520, 37)
        Me.lblHearder2.TabIndex = 51
        Me.lblHearder2.Text = "ValmeRex Registration"
        '
        'txtBankName
        '
        Me.txtBankName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankName.Location = New System.Drawing.Point(333, 164)
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Size = New System.Drawing.Size(206, 20)
        Me.txtBankName.TabIndex = 12
        Me.txtBankName.TabStop = False
        CType(Me.txtBankName.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel7
        '
        Me.RadLabel7.Location = New System.Drawing.Point(257, 166)
        Me.RadLabel7.Name = "RadLabel7"
        Me.RadLabel7.Size = New System.Drawing.Size(71, 17)
        Me.RadLabel7.TabIndex = 12
        Me.RadLabel7.Text = "BANK NAME:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(626, 71)
        Me.PictureBox1.TabIndex = 45
        Me.PictureBox1.TabStop = False
        '
        'ddlBank
        '
        Me.ddlBank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ddlBank.DropDownAnimationEnabled = True
        Me.ddlBank.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ddlBank.Location = New System.Drawing.Point(126, 165)
        Me.ddlBank.Name = "ddlBank"
        Me.ddlBank.ShowImageInEditorArea = True
        Me.ddlBank.Size = New System.Drawing.Size(129, 19)
        Me.ddlBank.TabIndex = 10
        Me.ddlBank.Text = "SELECT ....."
        Me.ddlBank.Visible = False
        '
        'RadLabel10
        '
        Me.RadLabel10.Location = New System.Drawing.Point(64, 233)
        Me.RadLabel10.Name = "RadLabel10"
        Me.RadLabel10.Size = New System.Drawing.Size(53, 17)
        Me.RadLabel10.TabIndex = 18
        Me.RadLabel10.Text = "CHEQUE:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UCsChqNo)
        Me.Panel1.Controls.Add(Me.RadLabel12)
        Me.Panel1.Controls.Add(Me.RadLabel11)
        Me.Panel1.Controls.Add(Me.UCEndChq)
        Me.Panel1.Controls.Add(Me.rdoFixed)
        Me.Panel1.Controls.Add(Me.rdoOpen)
        Me.Panel1.Controls.Add(Me.RadLabel13)
        Me.Panel1.Location = New System.Drawing.Point(126, 233)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(412, 84)
        Me.Panel1.TabIndex = 17
        '
        'RadLabel12
        '
        Me.RadLabel12.Location = New System.Drawing.Point(157, 35)
        Me.RadLabel12.Name = "RadLabel12"
        Me.RadLabel12.Size = New System.Drawing.Size(109, 17)
        Me.RadLabel12.TabIndex = 20
        Me.RadLabel12.Text = "START CHEQUE NO:"
        '
        'RadLabel11
        '
        Me.RadLabel11.Location = New System.Drawing.Point(23, 35)
        Me.RadLabel11.Name = "RadLabel11"
        Me.RadLabel11.Size = New System.Drawing.Size(93, 17)
        Me.RadLabel11.TabIndex = 19
        Me.RadLabel11.Text = "NO. OF CHEQUE:"
        '
        'UCEndChq
        '
        Me.UCEndChq.Enabled = False
        Me.UCEndChq.Location = New System.Drawing.Point(290, 55)
        Me.UCEndChq.Name = "UCEndChq"
        Me.UCEndChq.Size = New System.Drawing.Size(113, 21)
        Me.UCEndChq.TabIndex = 4
        '
        'UCStartChq
        '
        Me.UCStartChq.Location = New System.Drawing.Point(7, 291)
        Me.UCStartChq.Name = "UCStartChq"
        Me.UCStartChq.Size = New System.Drawing.Size(113, 21)
        Me.UCStartChq.TabIndex = 18
        Me.UCStartChq.Visible = False
        '
        'UCNoChq
        '
        Me.UCNoChq.Location = New System.Drawing.Point(6, 264)
        Me.UCNoChq.Name = "UCNoChq"
        Me.UCNoChq.Size = New System.Drawing.Size(113, 21)
        Me.UCNoChq.TabIndex = 17
        Me.UCNoChq.Visible = False
        '
        'rdoFixed
        '
        Me.rdoFixed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFixed.Location = New System.Drawing.Point(104, 10)
        Me.rdoFixed.Name = "rdoFixed"
        Me.rdoFixed.Size = New System.Drawing.Size(61, 18)
        Me.rdoFixed.TabIndex = 16
        Me.rdoFixed.Text = "FIXED"
        '
        'rdoOpen
        '
        Me.rdoOpen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoOpen.Location = New System.Drawing.Point(23, 10)
        Me.rdoOpen.Name = "rdoOpen"
        Me.rdoOpen.Size = New System.Drawing.Size(61, 18)
        Me.rdoOpen.TabIndex = 15
        Me.rdoOpen.TabStop = True
        Me.rdoOpen.Text = "OPEN"
        CType(Me.rdoOpen, Telerik.WinControls.UI.RadToggleButton).ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'RadLabel13
        '
        Me.RadLabel13.Location = New System.Drawing.Point(290, 35)
        Me.RadLabel13.Name = "RadLabel13"
        Me.RadLabel13.Size = New System.Drawing.Size(97, 17)
        Me.RadLabel13.TabIndex = 21
        Me.RadLabel13.Text = "END CHEQUE NO:"
        '
        'txtAccNo
        '
        Me.txtAccNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccNo.Location = New System.Drawing.Point(126, 195)
        Me.txtAccNo.Name = "txtAccNo"
        Me.txtAccNo.Size = New System.Drawing.Size(200, 20)
        Me.txtAccNo.TabIndex = 13
        Me.txtAccNo.TabStop = False
        CType(Me.txtAccNo.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'lnkUserGuide
        '
        Me.lnkUserGuide.AutoSize = True
        Me.lnkUserGuide.BackColor = System.Drawing.Color.Transparent
        Me.lnkUserGuide.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUserGuide.Location = New System.Drawing.Point(18, 436)
        Me.lnkUserGuide.Name = "lnkUserGuide"
        Me.lnkUserGuide.Size = New System.Drawing.Size(88, 13)
        Me.lnkUserGuide.TabIndex = 46
        Me.lnkUserGuide.TabStop = True
        Me.lnkUserGuide.Text = "Quick User Guide"
        '
        'btnCreate
        '
        Me.btnCreate.AllowShowFocusCues = False
        Me.btnCreate.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnCreate.ImageKey = "IssuedID"
        Me.btnCreate.Location = New System.Drawing.Point(510, 436)
        Me.btnCreate.Name = "btnCreate"
        '
        '
        '
        Me.btnCreate.RootElement.AccessibleDescription = Nothing
        Me.btnCreate.RootElement.AccessibleName = Nothing
        Me.btnCreate.RootElement.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.btnCreate.RootElement.AngleTransform = 0.0!
        Me.btnCreate.RootElement.FlipText = False
        Me.btnCreate.RootElement.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCreate.RootElement.Padding = New System.Windows.Forms.Padding(0)
        Me.btnCreate.RootElement.Text = Nothing
        Me.btnCreate.RootElement.TextOrientation = System.Windows.Forms.Orientation.Horizontal
        Me.btnCreate.Size = New System.Drawing.Size(86, 28)
        Me.btnCreate.TabIndex = 47
        Me.btnCreate.TabStop = False
        Me.btnCreate.Text = "&CREATE"
        Me.btnCreate.ThemeName = "ControlDefault"
        CType(Me.btnCreate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).ImageKey = "IssuedID"
        CType(Me.btnCreate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = "&CREATE"
        CType(Me.btnCreate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.UCNofChq)
        Me.GroupBox1.Controls.Add(Me.ddlBank)
        Me.GroupBox1.Controls.Add(Me.RadLabel10)
        Me.GroupBox1.Controls.Add(Me.UCStartChq)
        Me.GroupBox1.Controls.Add(Me.RadLabel9)
        Me.GroupBox1.Controls.Add(Me.UCNoChq)
        Me.GroupBox1.Controls.Add(Me.txtCurrency)
        Me.GroupBox1.Controls.Add(Me.txtAccNo)
        Me.GroupBox1.Controls.Add(Me.RadLabel8)
        Me.GroupBox1.Controls.Add(Me.txtBankName)
        Me.GroupBox1.Controls.Add(Me.RadLabel7)
        Me.GroupBox1.Controls.Add(Me.txtBankCode)
        Me.GroupBox1.Controls.Add(Me.RadLabel6)
        Me.GroupBox1.Controls.Add(Me.ddlCountry)
        Me.GroupBox1.Controls.Add(Me.RadLabel5)
        Me.GroupBox1.Controls.Add(Me.txtconfirmpassword)
        Me.GroupBox1.Controls.Add(Me.RadLabel4)
        Me.GroupBox1.Controls.Add(Me.txtpassword)
        Me.GroupBox1.Controls.Add(Me.RadLabel3)
        Me.GroupBox1.Controls.Add(Me.txtUserName)
        Me.GroupBox1.Controls.Add(Me.RadLabel2)
        Me.GroupBox1.Controls.Add(Me.txtCompanyName)
        Me.GroupBox1.Controls.Add(Me.RadLabel1)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(14, 86)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(582, 337)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "COMPANY SETUP"
        '
        'txtBankCode
        '
        Me.txtBankCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankCode.Location = New System.Drawing.Point(127, 164)
        Me.txtBankCode.Name = "txtBankCode"
        Me.txtBankCode.Size = New System.Drawing.Size(126, 20)
        Me.txtBankCode.TabIndex = 11
        Me.txtBankCode.TabStop = False
        CType(Me.txtBankCode.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel6
        '
        Me.RadLabel6.Location = New System.Drawing.Point(47, 167)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(70, 17)
        Me.RadLabel6.TabIndex = 10
        Me.RadLabel6.Text = "BANK CODE:"
        '
        'ddlCountry
        '
        Me.ddlCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ddlCountry.DropDownAnimationEnabled = True
        Me.ddlCountry.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ddlCountry.Location = New System.Drawing.Point(126, 129)
        Me.ddlCountry.Name = "ddlCountry"
        Me.ddlCountry.ShowImageInEditorArea = True
        Me.ddlCountry.Size = New System.Drawing.Size(412, 19)
        Me.ddlCountry.TabIndex = 9
        Me.ddlCountry.Text = "SELECT ....."
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(56, 132)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(60, 17)
        Me.RadLabel5.TabIndex = 8
        Me.RadLabel5.Text = "COUNTRY:"
        '
        'txtconfirmpassword
        '
        Me.txtconfirmpassword.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtconfirmpassword.Location = New System.Drawing.Point(402, 93)
        Me.txtconfirmpassword.Name = "txtconfirmpassword"
        Me.txtconfirmpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtconfirmpassword.Size = New System.Drawing.Size(136, 20)
        Me.txtconfirmpassword.TabIndex = 7
        Me.txtconfirmpassword.TabStop = False
        CType(Me.txtconfirmpassword.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(274, 95)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(121, 17)
        Me.RadLabel4.TabIndex = 6
        Me.RadLabel4.Text = "CONFIRM PASSWORD:"
        '
        'txtpassword
        '
        Me.txtpassword.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpassword.Location = New System.Drawing.Point(125, 93)
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassword.Size = New System.Drawing.Size(126, 20)
        Me.txtpassword.TabIndex = 5
        Me.txtpassword.TabStop = False
        CType(Me.txtpassword.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(47, 96)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(69, 17)
        Me.RadLabel3.TabIndex = 4
        Me.RadLabel3.Text = "PASSWORD:"
        '
        'txtUserName
        '
        Me.txtUserName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(126, 62)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(412, 20)
        Me.txtUserName.TabIndex = 3
        Me.txtUserName.TabStop = False
        CType(Me.txtUserName.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(46, 63)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(70, 17)
        Me.RadLabel2.TabIndex = 2
        Me.RadLabel2.Text = "USER NAME:"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.Location = New System.Drawing.Point(126, 33)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(412, 20)
        Me.txtCompanyName.TabIndex = 1
        Me.txtCompanyName.TabStop = False
        CType(Me.txtCompanyName.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = ""
        CType(Me.txtCompanyName.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(22, 34)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(94, 17)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "COMPANY NAME:"
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblHeader1.ForeColor = System.Drawing.Color.Black
        Me.lblHeader1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeader1.Location = New System.Drawing.Point(93, 10)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Size = New System.Drawing.Size(184, 18)
        Me.lblHeader1.TabIndex = 50
        Me.lblHeader1.Text = "REGISTER VALMEREX"
        '
        'UCsChqNo
        '
        Me.UCsChqNo.Enabled = False
        Me.UCsChqNo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCsChqNo.Location = New System.Drawing.Point(156, 55)
        Me.UCsChqNo.Name = "UCsChqNo"
        Me.UCsChqNo.Size = New System.Drawing.Size(113, 20)
        Me.UCsChqNo.TabIndex = 23
        Me.UCsChqNo.TabStop = False
        CType(Me.UCsChqNo.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'UCNofChq
        '
        Me.UCNofChq.Enabled = False
        Me.UCNofChq.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCNofChq.Location = New System.Drawing.Point(152, 288)
        Me.UCNofChq.Name = "UCNofChq"
        Me.UCNofChq.Size = New System.Drawing.Size(113, 20)
        Me.UCNofChq.TabIndex = 22
        Me.UCNofChq.TabStop = False
        CType(Me.UCNofChq.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'frmWizardFormUC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.qsfModuleTop2
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.lnklblVideo)
        Me.Controls.Add(Me.lnkDownloadVideo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lnkUserGuide)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmWizardFormUC"
        Me.Size = New System.Drawing.Size(626, 477)
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoFixed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCreate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtBankCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlCountry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtconfirmpassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UCsChqNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UCNofChq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lnklblVideo As System.Windows.Forms.LinkLabel
    Friend WithEvents txtCurrency As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
    Friend WithEvents lnkDownloadVideo As System.Windows.Forms.LinkLabel
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBankName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ddlBank As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCEndChq As ValmeRex.NumericControl
    Friend WithEvents UCStartChq As ValmeRex.NumericControl
    Friend WithEvents UCNoChq As ValmeRex.NumericControl
    Friend WithEvents rdoFixed As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoOpen As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAccNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lnkUserGuide As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCreate As Telerik.WinControls.UI.RadButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBankCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlCountry As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtconfirmpassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtpassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtUserName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCompanyName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents UCsChqNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents UCNofChq As Telerik.WinControls.UI.RadTextBox

End Class
End Namespace
