Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepositReceipt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDepositReceipt))
        Me.ddlCustomer = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.dtpReceiptDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlDepositType = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.txtBank_ChqNo = New Telerik.WinControls.UI.RadTextBox()
        Me.RoundRectShape1 = New Telerik.WinControls.RoundRectShape(Me.components)
        Me.RadPanel1 = New Telerik.WinControls.UI.RadPanel()
        Me.rdoCheque = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoNets = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoCash = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlBankAccount = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnPrintRange = New Telerik.WinControls.UI.RadButton()
        Me.lblSeparator = New Telerik.WinControls.UI.RadLabel()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UCAmount = New ValmeRex.NumericControl()
        Me.rdoDatabase = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoNew = New Telerik.WinControls.UI.RadRadioButton()
        Me.txtCustomer = New Telerik.WinControls.UI.RadTextBox()
        CType(Me.ddlCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReceiptDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlDepositType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBank_ChqNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel1.SuspendLayout()
        CType(Me.rdoCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoNets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoCash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlBankAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.btnPrintRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ddlCustomer
        '
        Me.ddlCustomer.DropDownAnimationEnabled = True
        Me.ddlCustomer.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        resources.ApplyResources(Me.ddlCustomer, "ddlCustomer")
        Me.ddlCustomer.Name = "ddlCustomer"
        '
        '
        '
        Me.ddlCustomer.RootElement.AccessibleDescription = resources.GetString("ddlCustomer.RootElement.AccessibleDescription")
        Me.ddlCustomer.RootElement.AccessibleName = resources.GetString("ddlCustomer.RootElement.AccessibleName")
        Me.ddlCustomer.RootElement.Alignment = CType(resources.GetObject("ddlCustomer.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlCustomer.RootElement.AngleTransform = CType(resources.GetObject("ddlCustomer.RootElement.AngleTransform"), Single)
        Me.ddlCustomer.RootElement.FlipText = CType(resources.GetObject("ddlCustomer.RootElement.FlipText"), Boolean)
        Me.ddlCustomer.RootElement.Margin = CType(resources.GetObject("ddlCustomer.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlCustomer.RootElement.Padding = CType(resources.GetObject("ddlCustomer.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlCustomer.RootElement.Text = resources.GetString("ddlCustomer.RootElement.Text")
        Me.ddlCustomer.RootElement.TextOrientation = CType(resources.GetObject("ddlCustomer.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlCustomer.ShowImageInEditorArea = True
        '
        'RadLabel2
        '
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel2.ForeColor = System.Drawing.Color.Gray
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
        'dtpReceiptDate
        '
        resources.ApplyResources(Me.dtpReceiptDate, "dtpReceiptDate")
        Me.dtpReceiptDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpReceiptDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpReceiptDate.MinDate = New Date(CType(0, Long))
        Me.dtpReceiptDate.Name = "dtpReceiptDate"
        Me.dtpReceiptDate.NullableValue = New Date(2011, 12, 20, 14, 43, 3, 921)
        Me.dtpReceiptDate.NullDate = New Date(CType(0, Long))
        '
        '
        '
        Me.dtpReceiptDate.RootElement.AccessibleDescription = resources.GetString("dtpReceiptDate.RootElement.AccessibleDescription")
        Me.dtpReceiptDate.RootElement.AccessibleName = resources.GetString("dtpReceiptDate.RootElement.AccessibleName")
        Me.dtpReceiptDate.RootElement.Alignment = CType(resources.GetObject("dtpReceiptDate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.dtpReceiptDate.RootElement.AngleTransform = CType(resources.GetObject("dtpReceiptDate.RootElement.AngleTransform"), Single)
        Me.dtpReceiptDate.RootElement.FlipText = CType(resources.GetObject("dtpReceiptDate.RootElement.FlipText"), Boolean)
        Me.dtpReceiptDate.RootElement.Margin = CType(resources.GetObject("dtpReceiptDate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.dtpReceiptDate.RootElement.Padding = CType(resources.GetObject("dtpReceiptDate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.dtpReceiptDate.RootElement.Text = resources.GetString("dtpReceiptDate.RootElement.Text")
        Me.dtpReceiptDate.RootElement.TextOrientation = CType(resources.GetObject("dtpReceiptDate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.dtpReceiptDate.TabStop = False
        Me.dtpReceiptDate.Value = New Date(2011, 12, 20, 14, 43, 3, 921)
        '
        'RadLabel3
        '
        Me.RadLabel3.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel3.ForeColor = System.Drawing.Color.Gray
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
        'ddlDepositType
        '
        Me.ddlDepositType.DropDownAnimationEnabled = True
        Me.ddlDepositType.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        resources.ApplyResources(Me.ddlDepositType, "ddlDepositType")
        Me.ddlDepositType.Name = "ddlDepositType"
        '
        '
        '
        Me.ddlDepositType.RootElement.AccessibleDescription = resources.GetString("ddlDepositType.RootElement.AccessibleDescription")
        Me.ddlDepositType.RootElement.AccessibleName = resources.GetString("ddlDepositType.RootElement.AccessibleName")
        Me.ddlDepositType.RootElement.Alignment = CType(resources.GetObject("ddlDepositType.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlDepositType.RootElement.AngleTransform = CType(resources.GetObject("ddlDepositType.RootElement.AngleTransform"), Single)
        Me.ddlDepositType.RootElement.FlipText = CType(resources.GetObject("ddlDepositType.RootElement.FlipText"), Boolean)
        Me.ddlDepositType.RootElement.Margin = CType(resources.GetObject("ddlDepositType.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlDepositType.RootElement.Padding = CType(resources.GetObject("ddlDepositType.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlDepositType.RootElement.Text = resources.GetString("ddlDepositType.RootElement.Text")
        Me.ddlDepositType.RootElement.TextOrientation = CType(resources.GetObject("ddlDepositType.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlDepositType.ShowImageInEditorArea = True
        '
        'RadLabel4
        '
        Me.RadLabel4.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel4.ForeColor = System.Drawing.Color.Gray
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
        'RadLabel5
        '
        Me.RadLabel5.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel5.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.RadLabel5, "RadLabel5")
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
        'txtBank_ChqNo
        '
        resources.ApplyResources(Me.txtBank_ChqNo, "txtBank_ChqNo")
        Me.txtBank_ChqNo.Name = "txtBank_ChqNo"
        '
        '
        '
        Me.txtBank_ChqNo.RootElement.AccessibleDescription = resources.GetString("txtBank_ChqNo.RootElement.AccessibleDescription")
        Me.txtBank_ChqNo.RootElement.AccessibleName = resources.GetString("txtBank_ChqNo.RootElement.AccessibleName")
        Me.txtBank_ChqNo.RootElement.Alignment = CType(resources.GetObject("txtBank_ChqNo.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtBank_ChqNo.RootElement.AngleTransform = CType(resources.GetObject("txtBank_ChqNo.RootElement.AngleTransform"), Single)
        Me.txtBank_ChqNo.RootElement.FlipText = CType(resources.GetObject("txtBank_ChqNo.RootElement.FlipText"), Boolean)
        Me.txtBank_ChqNo.RootElement.Margin = CType(resources.GetObject("txtBank_ChqNo.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtBank_ChqNo.RootElement.Padding = CType(resources.GetObject("txtBank_ChqNo.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtBank_ChqNo.RootElement.Text = resources.GetString("txtBank_ChqNo.RootElement.Text")
        Me.txtBank_ChqNo.RootElement.TextOrientation = CType(resources.GetObject("txtBank_ChqNo.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtBank_ChqNo.TabStop = False
        CType(Me.txtBank_ChqNo.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadPanel1
        '
        Me.RadPanel1.BackColor = System.Drawing.Color.Transparent
        Me.RadPanel1.Controls.Add(Me.rdoCheque)
        Me.RadPanel1.Controls.Add(Me.rdoNets)
        Me.RadPanel1.Controls.Add(Me.rdoCash)
        resources.ApplyResources(Me.RadPanel1, "RadPanel1")
        Me.RadPanel1.ForeColor = System.Drawing.Color.Black
        Me.RadPanel1.Name = "RadPanel1"
        '
        '
        '
        Me.RadPanel1.RootElement.AccessibleDescription = resources.GetString("RadPanel1.RootElement.AccessibleDescription")
        Me.RadPanel1.RootElement.AccessibleName = resources.GetString("RadPanel1.RootElement.AccessibleName")
        Me.RadPanel1.RootElement.Alignment = CType(resources.GetObject("RadPanel1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadPanel1.RootElement.AngleTransform = CType(resources.GetObject("RadPanel1.RootElement.AngleTransform"), Single)
        Me.RadPanel1.RootElement.FlipText = CType(resources.GetObject("RadPanel1.RootElement.FlipText"), Boolean)
        Me.RadPanel1.RootElement.Margin = CType(resources.GetObject("RadPanel1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadPanel1.RootElement.Padding = CType(resources.GetObject("RadPanel1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadPanel1.RootElement.Text = resources.GetString("RadPanel1.RootElement.Text")
        Me.RadPanel1.RootElement.TextOrientation = CType(resources.GetObject("RadPanel1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoCheque
        '
        resources.ApplyResources(Me.rdoCheque, "rdoCheque")
        Me.rdoCheque.Name = "rdoCheque"
        '
        '
        '
        Me.rdoCheque.RootElement.AccessibleDescription = resources.GetString("rdoCheque.RootElement.AccessibleDescription")
        Me.rdoCheque.RootElement.AccessibleName = resources.GetString("rdoCheque.RootElement.AccessibleName")
        Me.rdoCheque.RootElement.Alignment = CType(resources.GetObject("rdoCheque.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoCheque.RootElement.AngleTransform = CType(resources.GetObject("rdoCheque.RootElement.AngleTransform"), Single)
        Me.rdoCheque.RootElement.FlipText = CType(resources.GetObject("rdoCheque.RootElement.FlipText"), Boolean)
        Me.rdoCheque.RootElement.Margin = CType(resources.GetObject("rdoCheque.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoCheque.RootElement.Padding = CType(resources.GetObject("rdoCheque.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoCheque.RootElement.Text = resources.GetString("rdoCheque.RootElement.Text")
        Me.rdoCheque.RootElement.TextOrientation = CType(resources.GetObject("rdoCheque.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoNets
        '
        resources.ApplyResources(Me.rdoNets, "rdoNets")
        Me.rdoNets.Name = "rdoNets"
        '
        '
        '
        Me.rdoNets.RootElement.AccessibleDescription = resources.GetString("rdoNets.RootElement.AccessibleDescription")
        Me.rdoNets.RootElement.AccessibleName = resources.GetString("rdoNets.RootElement.AccessibleName")
        Me.rdoNets.RootElement.Alignment = CType(resources.GetObject("rdoNets.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoNets.RootElement.AngleTransform = CType(resources.GetObject("rdoNets.RootElement.AngleTransform"), Single)
        Me.rdoNets.RootElement.FlipText = CType(resources.GetObject("rdoNets.RootElement.FlipText"), Boolean)
        Me.rdoNets.RootElement.Margin = CType(resources.GetObject("rdoNets.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoNets.RootElement.Padding = CType(resources.GetObject("rdoNets.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoNets.RootElement.Text = resources.GetString("rdoNets.RootElement.Text")
        Me.rdoNets.RootElement.TextOrientation = CType(resources.GetObject("rdoNets.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoCash
        '
        resources.ApplyResources(Me.rdoCash, "rdoCash")
        Me.rdoCash.Name = "rdoCash"
        '
        '
        '
        Me.rdoCash.RootElement.AccessibleDescription = resources.GetString("rdoCash.RootElement.AccessibleDescription")
        Me.rdoCash.RootElement.AccessibleName = resources.GetString("rdoCash.RootElement.AccessibleName")
        Me.rdoCash.RootElement.Alignment = CType(resources.GetObject("rdoCash.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoCash.RootElement.AngleTransform = CType(resources.GetObject("rdoCash.RootElement.AngleTransform"), Single)
        Me.rdoCash.RootElement.FlipText = CType(resources.GetObject("rdoCash.RootElement.FlipText"), Boolean)
        Me.rdoCash.RootElement.Margin = CType(resources.GetObject("rdoCash.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoCash.RootElement.Padding = CType(resources.GetObject("rdoCash.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoCash.RootElement.Text = resources.GetString("rdoCash.RootElement.Text")
        Me.rdoCash.RootElement.TextOrientation = CType(resources.GetObject("rdoCash.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.rdoCash.TabStop = True
        Me.rdoCash.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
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
        'ddlBankAccount
        '
        Me.ddlBankAccount.DropDownAnimationEnabled = True
        Me.ddlBankAccount.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        resources.ApplyResources(Me.ddlBankAccount, "ddlBankAccount")
        Me.ddlBankAccount.Name = "ddlBankAccount"
        '
        '
        '
        Me.ddlBankAccount.RootElement.AccessibleDescription = resources.GetString("ddlBankAccount.RootElement.AccessibleDescription")
        Me.ddlBankAccount.RootElement.AccessibleName = resources.GetString("ddlBankAccount.RootElement.AccessibleName")
        Me.ddlBankAccount.RootElement.Alignment = CType(resources.GetObject("ddlBankAccount.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlBankAccount.RootElement.AngleTransform = CType(resources.GetObject("ddlBankAccount.RootElement.AngleTransform"), Single)
        Me.ddlBankAccount.RootElement.FlipText = CType(resources.GetObject("ddlBankAccount.RootElement.FlipText"), Boolean)
        Me.ddlBankAccount.RootElement.Margin = CType(resources.GetObject("ddlBankAccount.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlBankAccount.RootElement.Padding = CType(resources.GetObject("ddlBankAccount.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlBankAccount.RootElement.Text = resources.GetString("ddlBankAccount.RootElement.Text")
        Me.ddlBankAccount.RootElement.TextOrientation = CType(resources.GetObject("ddlBankAccount.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlBankAccount.ShowImageInEditorArea = True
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
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.btnBackground
        Me.Panel3.Controls.Add(Me.btnPrintRange)
        Me.Panel3.Controls.Add(Me.lblSeparator)
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Name = "Panel3"
        '
        'btnPrintRange
        '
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
        Me.btnPrintRange.TextWrap = True
        CType(CType(Me.btnPrintRange.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CType(CType(Me.btnPrintRange.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(CType(Me.btnPrintRange.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(CType(Me.btnPrintRange.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).TextAlignment = CType(resources.GetObject("resource.TextAlignment"), System.Drawing.ContentAlignment)
        CType(Me.btnPrintRange.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnPrintRange.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding"), System.Windows.Forms.Padding)
        CType(Me.btnPrintRange.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnPrintRange.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnPrintRange.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnPrintRange.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnPrintRange.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnPrintRange.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnPrintRange.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnPrintRange.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnPrintRange.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnPrintRange.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnPrintRange.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'lblSeparator
        '
        resources.ApplyResources(Me.lblSeparator, "lblSeparator")
        Me.lblSeparator.BackColor = System.Drawing.Color.Transparent
        Me.lblSeparator.Name = "lblSeparator"
        '
        '
        '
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
        'btnSave
        '
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        '
        '
        '
        Me.btnSave.RootElement.AccessibleDescription = resources.GetString("btnSave.RootElement.AccessibleDescription")
        Me.btnSave.RootElement.AccessibleName = resources.GetString("btnSave.RootElement.AccessibleName")
        Me.btnSave.RootElement.Alignment = CType(resources.GetObject("btnSave.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnSave.RootElement.AngleTransform = CType(resources.GetObject("btnSave.RootElement.AngleTransform"), Single)
        Me.btnSave.RootElement.FlipText = CType(resources.GetObject("btnSave.RootElement.FlipText"), Boolean)
        Me.btnSave.RootElement.Margin = CType(resources.GetObject("btnSave.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnSave.RootElement.Padding = CType(resources.GetObject("btnSave.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnSave.RootElement.Text = resources.GetString("btnSave.RootElement.Text")
        Me.btnSave.RootElement.TextOrientation = CType(resources.GetObject("btnSave.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnSave.TextWrap = True
        CType(CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        CType(CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).TextAlignment = CType(resources.GetObject("resource.TextAlignment1"), System.Drawing.ContentAlignment)
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Padding = CType(resources.GetObject("resource.Padding1"), System.Windows.Forms.Padding)
        CType(Me.btnSave.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).Width = 0.0!
        CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftWidth = 0.0!
        CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopWidth = 1.0!
        CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightWidth = 1.0!
        CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomWidth = 1.0!
        CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).LeftColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).TopColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).RightColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).BottomColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(205, Byte), Integer))
        CType(Me.btnSave.GetChildAt(0).GetChildAt(2), Telerik.WinControls.Primitives.BorderPrimitive).ForeColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(246, Byte), Integer))
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        '
        '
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
        CType(CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        CType(CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CType(CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        CType(CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement), Telerik.WinControls.UI.RadButtonItem).TextAlignment = CType(resources.GetObject("resource.TextAlignment2"), System.Drawing.ContentAlignment)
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
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'UCAmount
        '
        resources.ApplyResources(Me.UCAmount, "UCAmount")
        Me.UCAmount.Name = "UCAmount"
        '
        'rdoDatabase
        '
        Me.rdoDatabase.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoDatabase, "rdoDatabase")
        Me.rdoDatabase.ForeColor = System.Drawing.Color.Gray
        Me.rdoDatabase.Name = "rdoDatabase"
        '
        '
        '
        Me.rdoDatabase.RootElement.AccessibleDescription = resources.GetString("rdoDatabase.RootElement.AccessibleDescription")
        Me.rdoDatabase.RootElement.AccessibleName = resources.GetString("rdoDatabase.RootElement.AccessibleName")
        Me.rdoDatabase.RootElement.Alignment = CType(resources.GetObject("rdoDatabase.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDatabase.RootElement.AngleTransform = CType(resources.GetObject("rdoDatabase.RootElement.AngleTransform"), Single)
        Me.rdoDatabase.RootElement.FlipText = CType(resources.GetObject("rdoDatabase.RootElement.FlipText"), Boolean)
        Me.rdoDatabase.RootElement.Margin = CType(resources.GetObject("rdoDatabase.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDatabase.RootElement.Padding = CType(resources.GetObject("rdoDatabase.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDatabase.RootElement.Text = resources.GetString("rdoDatabase.RootElement.Text")
        Me.rdoDatabase.RootElement.TextOrientation = CType(resources.GetObject("rdoDatabase.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.rdoDatabase.TabStop = True
        Me.rdoDatabase.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'rdoNew
        '
        Me.rdoNew.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rdoNew, "rdoNew")
        Me.rdoNew.ForeColor = System.Drawing.Color.Gray
        Me.rdoNew.Name = "rdoNew"
        '
        '
        '
        Me.rdoNew.RootElement.AccessibleDescription = resources.GetString("rdoNew.RootElement.AccessibleDescription")
        Me.rdoNew.RootElement.AccessibleName = resources.GetString("rdoNew.RootElement.AccessibleName")
        Me.rdoNew.RootElement.Alignment = CType(resources.GetObject("rdoNew.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoNew.RootElement.AngleTransform = CType(resources.GetObject("rdoNew.RootElement.AngleTransform"), Single)
        Me.rdoNew.RootElement.FlipText = CType(resources.GetObject("rdoNew.RootElement.FlipText"), Boolean)
        Me.rdoNew.RootElement.Margin = CType(resources.GetObject("rdoNew.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoNew.RootElement.Padding = CType(resources.GetObject("rdoNew.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoNew.RootElement.Text = resources.GetString("rdoNew.RootElement.Text")
        Me.rdoNew.RootElement.TextOrientation = CType(resources.GetObject("rdoNew.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtCustomer
        '
        resources.ApplyResources(Me.txtCustomer, "txtCustomer")
        Me.txtCustomer.Name = "txtCustomer"
        '
        '
        '
        Me.txtCustomer.RootElement.AccessibleDescription = resources.GetString("txtCustomer.RootElement.AccessibleDescription")
        Me.txtCustomer.RootElement.AccessibleName = resources.GetString("txtCustomer.RootElement.AccessibleName")
        Me.txtCustomer.RootElement.Alignment = CType(resources.GetObject("txtCustomer.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtCustomer.RootElement.AngleTransform = CType(resources.GetObject("txtCustomer.RootElement.AngleTransform"), Single)
        Me.txtCustomer.RootElement.FlipText = CType(resources.GetObject("txtCustomer.RootElement.FlipText"), Boolean)
        Me.txtCustomer.RootElement.Margin = CType(resources.GetObject("txtCustomer.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtCustomer.RootElement.Padding = CType(resources.GetObject("txtCustomer.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtCustomer.RootElement.Text = resources.GetString("txtCustomer.RootElement.Text")
        Me.txtCustomer.RootElement.TextOrientation = CType(resources.GetObject("txtCustomer.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtCustomer.TabStop = False
        CType(Me.txtCustomer.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text3")
        CType(Me.txtCustomer.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'frmDepositReceipt
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rdoDatabase)
        Me.Controls.Add(Me.rdoNew)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.UCAmount)
        Me.Controls.Add(Me.RadPanel1)
        Me.Controls.Add(Me.ddlBankAccount)
        Me.Controls.Add(Me.ddlDepositType)
        Me.Controls.Add(Me.RadLabel6)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.dtpReceiptDate)
        Me.Controls.Add(Me.ddlCustomer)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.txtBank_ChqNo)
        Me.Controls.Add(Me.RadLabel7)
        Me.Controls.Add(Me.RadLabel5)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.txtCustomer)
        Me.Name = "frmDepositReceipt"
        CType(Me.ddlCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReceiptDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlDepositType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBank_ChqNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPanel1.ResumeLayout(False)
        CType(Me.rdoCheque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoNets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlBankAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.btnPrintRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ddlCustomer As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtpReceiptDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlDepositType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBank_ChqNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents rdoCheque As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoNets As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoCash As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlBankAccount As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCAmount As ValmeRex.NumericControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSeparator As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnPrintRange As Telerik.WinControls.UI.RadButton
    Friend WithEvents rdoDatabase As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoNew As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtCustomer As Telerik.WinControls.UI.RadTextBox

End Class
End Namespace
