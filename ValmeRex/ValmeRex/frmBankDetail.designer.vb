Imports Telerik.WinControls

Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBankDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBankDetail))
        Me.BreezeTheme1 = New Telerik.WinControls.Themes.BreezeTheme()
        Me.pnlCountry = New Telerik.WinControls.UI.RadPanel()
        Me.txtFractionUnit = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.txtMainUnit = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCurrencyCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCurrencyName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCountry = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.btnAddCountry = New Telerik.WinControls.UI.RadButton()
        Me.RadPanel2 = New Telerik.WinControls.UI.RadPanel()
        Me.btnEdit = New Telerik.WinControls.UI.RadButton()
        Me.RadButton2 = New Telerik.WinControls.UI.RadButton()
        Me.btnAddBank = New Telerik.WinControls.UI.RadButton()
        Me.pnlBank = New Telerik.WinControls.UI.RadPanel()
        Me.txtBankDept = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel11 = New Telerik.WinControls.UI.RadLabel()
        Me.txtBankCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel12 = New Telerik.WinControls.UI.RadLabel()
        Me.pnlAccount = New Telerik.WinControls.UI.RadPanel()
        Me.txtOpeningBalance = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel16 = New Telerik.WinControls.UI.RadLabel()
        Me.rdoDeactive = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoActive = New Telerik.WinControls.UI.RadRadioButton()
        Me.txtEndChqNo = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCurrency = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        Me.txtStartChqNo = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel10 = New Telerik.WinControls.UI.RadLabel()
        Me.txtAccountNumber = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel13 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel14 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCompanyName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel15 = New Telerik.WinControls.UI.RadLabel()
        Me.pTreeView = New System.Windows.Forms.Panel()
        Me.tvAccounts = New Telerik.WinControls.UI.RadTreeView()
        Me.chkBankCountry = New Telerik.WinControls.UI.RadCheckBox()
        CType(Me.pnlCountry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCountry.SuspendLayout()
        CType(Me.txtFractionUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMainUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrencyCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrencyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAddCountry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel2.SuspendLayout()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAddBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBank.SuspendLayout()
        CType(Me.txtBankDept, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAccount.SuspendLayout()
        CType(Me.txtOpeningBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDeactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndChqNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartChqNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTreeView.SuspendLayout()
        CType(Me.tvAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBankCountry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlCountry
        '
        Me.pnlCountry.BackColor = System.Drawing.Color.Transparent
        Me.pnlCountry.Controls.Add(Me.txtFractionUnit)
        Me.pnlCountry.Controls.Add(Me.RadLabel5)
        Me.pnlCountry.Controls.Add(Me.txtMainUnit)
        Me.pnlCountry.Controls.Add(Me.RadLabel6)
        Me.pnlCountry.Controls.Add(Me.txtCurrencyCode)
        Me.pnlCountry.Controls.Add(Me.RadLabel4)
        Me.pnlCountry.Controls.Add(Me.txtCurrencyName)
        Me.pnlCountry.Controls.Add(Me.RadLabel3)
        Me.pnlCountry.Controls.Add(Me.RadLabel2)
        Me.pnlCountry.Controls.Add(Me.txtCountry)
        Me.pnlCountry.Controls.Add(Me.RadLabel1)
        resources.ApplyResources(Me.pnlCountry, "pnlCountry")
        Me.pnlCountry.ForeColor = System.Drawing.Color.Gray
        Me.pnlCountry.Name = "pnlCountry"
        '
        '
        '
        Me.pnlCountry.RootElement.AccessibleDescription = resources.GetString("pnlCountry.RootElement.AccessibleDescription")
        Me.pnlCountry.RootElement.AccessibleName = resources.GetString("pnlCountry.RootElement.AccessibleName")
        Me.pnlCountry.RootElement.Alignment = CType(resources.GetObject("pnlCountry.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.pnlCountry.RootElement.AngleTransform = CType(resources.GetObject("pnlCountry.RootElement.AngleTransform"), Single)
        Me.pnlCountry.RootElement.FlipText = CType(resources.GetObject("pnlCountry.RootElement.FlipText"), Boolean)
        Me.pnlCountry.RootElement.Margin = CType(resources.GetObject("pnlCountry.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.pnlCountry.RootElement.Padding = CType(resources.GetObject("pnlCountry.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.pnlCountry.RootElement.Text = resources.GetString("pnlCountry.RootElement.Text")
        Me.pnlCountry.RootElement.TextOrientation = CType(resources.GetObject("pnlCountry.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtFractionUnit
        '
        resources.ApplyResources(Me.txtFractionUnit, "txtFractionUnit")
        Me.txtFractionUnit.Name = "txtFractionUnit"
        '
        '
        '
        Me.txtFractionUnit.RootElement.AccessibleDescription = resources.GetString("txtFractionUnit.RootElement.AccessibleDescription")
        Me.txtFractionUnit.RootElement.AccessibleName = resources.GetString("txtFractionUnit.RootElement.AccessibleName")
        Me.txtFractionUnit.RootElement.Alignment = CType(resources.GetObject("txtFractionUnit.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtFractionUnit.RootElement.AngleTransform = CType(resources.GetObject("txtFractionUnit.RootElement.AngleTransform"), Single)
        Me.txtFractionUnit.RootElement.FlipText = CType(resources.GetObject("txtFractionUnit.RootElement.FlipText"), Boolean)
        Me.txtFractionUnit.RootElement.Margin = CType(resources.GetObject("txtFractionUnit.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtFractionUnit.RootElement.Padding = CType(resources.GetObject("txtFractionUnit.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtFractionUnit.RootElement.Text = resources.GetString("txtFractionUnit.RootElement.Text")
        Me.txtFractionUnit.RootElement.TextOrientation = CType(resources.GetObject("txtFractionUnit.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtFractionUnit.TabStop = False
        '
        'RadLabel5
        '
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
        'txtMainUnit
        '
        resources.ApplyResources(Me.txtMainUnit, "txtMainUnit")
        Me.txtMainUnit.Name = "txtMainUnit"
        '
        '
        '
        Me.txtMainUnit.RootElement.AccessibleDescription = resources.GetString("txtMainUnit.RootElement.AccessibleDescription")
        Me.txtMainUnit.RootElement.AccessibleName = resources.GetString("txtMainUnit.RootElement.AccessibleName")
        Me.txtMainUnit.RootElement.Alignment = CType(resources.GetObject("txtMainUnit.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtMainUnit.RootElement.AngleTransform = CType(resources.GetObject("txtMainUnit.RootElement.AngleTransform"), Single)
        Me.txtMainUnit.RootElement.FlipText = CType(resources.GetObject("txtMainUnit.RootElement.FlipText"), Boolean)
        Me.txtMainUnit.RootElement.Margin = CType(resources.GetObject("txtMainUnit.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtMainUnit.RootElement.Padding = CType(resources.GetObject("txtMainUnit.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtMainUnit.RootElement.Text = resources.GetString("txtMainUnit.RootElement.Text")
        Me.txtMainUnit.RootElement.TextOrientation = CType(resources.GetObject("txtMainUnit.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtMainUnit.TabStop = False
        '
        'RadLabel6
        '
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
        'txtCurrencyCode
        '
        resources.ApplyResources(Me.txtCurrencyCode, "txtCurrencyCode")
        Me.txtCurrencyCode.Name = "txtCurrencyCode"
        '
        '
        '
        Me.txtCurrencyCode.RootElement.AccessibleDescription = resources.GetString("txtCurrencyCode.RootElement.AccessibleDescription")
        Me.txtCurrencyCode.RootElement.AccessibleName = resources.GetString("txtCurrencyCode.RootElement.AccessibleName")
        Me.txtCurrencyCode.RootElement.Alignment = CType(resources.GetObject("txtCurrencyCode.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtCurrencyCode.RootElement.AngleTransform = CType(resources.GetObject("txtCurrencyCode.RootElement.AngleTransform"), Single)
        Me.txtCurrencyCode.RootElement.FlipText = CType(resources.GetObject("txtCurrencyCode.RootElement.FlipText"), Boolean)
        Me.txtCurrencyCode.RootElement.Margin = CType(resources.GetObject("txtCurrencyCode.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtCurrencyCode.RootElement.Padding = CType(resources.GetObject("txtCurrencyCode.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtCurrencyCode.RootElement.Text = resources.GetString("txtCurrencyCode.RootElement.Text")
        Me.txtCurrencyCode.RootElement.TextOrientation = CType(resources.GetObject("txtCurrencyCode.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtCurrencyCode.TabStop = False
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
        'txtCurrencyName
        '
        resources.ApplyResources(Me.txtCurrencyName, "txtCurrencyName")
        Me.txtCurrencyName.Name = "txtCurrencyName"
        '
        '
        '
        Me.txtCurrencyName.RootElement.AccessibleDescription = resources.GetString("txtCurrencyName.RootElement.AccessibleDescription")
        Me.txtCurrencyName.RootElement.AccessibleName = resources.GetString("txtCurrencyName.RootElement.AccessibleName")
        Me.txtCurrencyName.RootElement.Alignment = CType(resources.GetObject("txtCurrencyName.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtCurrencyName.RootElement.AngleTransform = CType(resources.GetObject("txtCurrencyName.RootElement.AngleTransform"), Single)
        Me.txtCurrencyName.RootElement.FlipText = CType(resources.GetObject("txtCurrencyName.RootElement.FlipText"), Boolean)
        Me.txtCurrencyName.RootElement.Margin = CType(resources.GetObject("txtCurrencyName.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtCurrencyName.RootElement.Padding = CType(resources.GetObject("txtCurrencyName.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtCurrencyName.RootElement.Text = resources.GetString("txtCurrencyName.RootElement.Text")
        Me.txtCurrencyName.RootElement.TextOrientation = CType(resources.GetObject("txtCurrencyName.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtCurrencyName.TabStop = False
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
        'RadLabel2
        '
        resources.ApplyResources(Me.RadLabel2, "RadLabel2")
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel2.BorderVisible = True
        Me.RadLabel2.ForeColor = System.Drawing.SystemColors.MenuHighlight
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
        'txtCountry
        '
        resources.ApplyResources(Me.txtCountry, "txtCountry")
        Me.txtCountry.Name = "txtCountry"
        '
        '
        '
        Me.txtCountry.RootElement.AccessibleDescription = resources.GetString("txtCountry.RootElement.AccessibleDescription")
        Me.txtCountry.RootElement.AccessibleName = resources.GetString("txtCountry.RootElement.AccessibleName")
        Me.txtCountry.RootElement.Alignment = CType(resources.GetObject("txtCountry.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtCountry.RootElement.AngleTransform = CType(resources.GetObject("txtCountry.RootElement.AngleTransform"), Single)
        Me.txtCountry.RootElement.FlipText = CType(resources.GetObject("txtCountry.RootElement.FlipText"), Boolean)
        Me.txtCountry.RootElement.Margin = CType(resources.GetObject("txtCountry.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtCountry.RootElement.Padding = CType(resources.GetObject("txtCountry.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtCountry.RootElement.Text = resources.GetString("txtCountry.RootElement.Text")
        Me.txtCountry.RootElement.TextOrientation = CType(resources.GetObject("txtCountry.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtCountry.TabStop = False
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
        'btnAddCountry
        '
        resources.ApplyResources(Me.btnAddCountry, "btnAddCountry")
        Me.btnAddCountry.Name = "btnAddCountry"
        '
        '
        '
        Me.btnAddCountry.RootElement.AccessibleDescription = resources.GetString("btnAddCountry.RootElement.AccessibleDescription")
        Me.btnAddCountry.RootElement.AccessibleName = resources.GetString("btnAddCountry.RootElement.AccessibleName")
        Me.btnAddCountry.RootElement.Alignment = CType(resources.GetObject("btnAddCountry.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnAddCountry.RootElement.AngleTransform = CType(resources.GetObject("btnAddCountry.RootElement.AngleTransform"), Single)
        Me.btnAddCountry.RootElement.FlipText = CType(resources.GetObject("btnAddCountry.RootElement.FlipText"), Boolean)
        Me.btnAddCountry.RootElement.Margin = CType(resources.GetObject("btnAddCountry.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnAddCountry.RootElement.Padding = CType(resources.GetObject("btnAddCountry.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnAddCountry.RootElement.Text = resources.GetString("btnAddCountry.RootElement.Text")
        Me.btnAddCountry.RootElement.TextOrientation = CType(resources.GetObject("btnAddCountry.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnAddCountry.ThemeName = "ControlDefault"
        CType(Me.btnAddCountry.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnAddCountry.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'RadPanel2
        '
        Me.RadPanel2.BackColor = System.Drawing.Color.Transparent
        Me.RadPanel2.Controls.Add(Me.btnEdit)
        Me.RadPanel2.Controls.Add(Me.RadButton2)
        Me.RadPanel2.Controls.Add(Me.btnAddBank)
        Me.RadPanel2.Controls.Add(Me.btnAddCountry)
        resources.ApplyResources(Me.RadPanel2, "RadPanel2")
        Me.RadPanel2.Name = "RadPanel2"
        '
        '
        '
        Me.RadPanel2.RootElement.AccessibleDescription = resources.GetString("RadPanel2.RootElement.AccessibleDescription")
        Me.RadPanel2.RootElement.AccessibleName = resources.GetString("RadPanel2.RootElement.AccessibleName")
        Me.RadPanel2.RootElement.Alignment = CType(resources.GetObject("RadPanel2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadPanel2.RootElement.AngleTransform = CType(resources.GetObject("RadPanel2.RootElement.AngleTransform"), Single)
        Me.RadPanel2.RootElement.FlipText = CType(resources.GetObject("RadPanel2.RootElement.FlipText"), Boolean)
        Me.RadPanel2.RootElement.Margin = CType(resources.GetObject("RadPanel2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadPanel2.RootElement.Padding = CType(resources.GetObject("RadPanel2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadPanel2.RootElement.Text = resources.GetString("RadPanel2.RootElement.Text")
        Me.RadPanel2.RootElement.TextOrientation = CType(resources.GetObject("RadPanel2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnEdit
        '
        resources.ApplyResources(Me.btnEdit, "btnEdit")
        Me.btnEdit.Name = "btnEdit"
        '
        '
        '
        Me.btnEdit.RootElement.AccessibleDescription = resources.GetString("btnEdit.RootElement.AccessibleDescription")
        Me.btnEdit.RootElement.AccessibleName = resources.GetString("btnEdit.RootElement.AccessibleName")
        Me.btnEdit.RootElement.Alignment = CType(resources.GetObject("btnEdit.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnEdit.RootElement.AngleTransform = CType(resources.GetObject("btnEdit.RootElement.AngleTransform"), Single)
        Me.btnEdit.RootElement.FlipText = CType(resources.GetObject("btnEdit.RootElement.FlipText"), Boolean)
        Me.btnEdit.RootElement.Margin = CType(resources.GetObject("btnEdit.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnEdit.RootElement.Padding = CType(resources.GetObject("btnEdit.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnEdit.RootElement.Text = resources.GetString("btnEdit.RootElement.Text")
        Me.btnEdit.RootElement.TextOrientation = CType(resources.GetObject("btnEdit.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnEdit.ThemeName = "ControlDefault"
        CType(Me.btnEdit.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnEdit.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'RadButton2
        '
        resources.ApplyResources(Me.RadButton2, "RadButton2")
        Me.RadButton2.Name = "RadButton2"
        '
        '
        '
        Me.RadButton2.RootElement.AccessibleDescription = resources.GetString("RadButton2.RootElement.AccessibleDescription")
        Me.RadButton2.RootElement.AccessibleName = resources.GetString("RadButton2.RootElement.AccessibleName")
        Me.RadButton2.RootElement.Alignment = CType(resources.GetObject("RadButton2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadButton2.RootElement.AngleTransform = CType(resources.GetObject("RadButton2.RootElement.AngleTransform"), Single)
        Me.RadButton2.RootElement.FlipText = CType(resources.GetObject("RadButton2.RootElement.FlipText"), Boolean)
        Me.RadButton2.RootElement.Margin = CType(resources.GetObject("RadButton2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadButton2.RootElement.Padding = CType(resources.GetObject("RadButton2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadButton2.RootElement.Text = resources.GetString("RadButton2.RootElement.Text")
        Me.RadButton2.RootElement.TextOrientation = CType(resources.GetObject("RadButton2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.RadButton2.ThemeName = "ControlDefault"
        CType(Me.RadButton2.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text2")
        CType(Me.RadButton2.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnAddBank
        '
        resources.ApplyResources(Me.btnAddBank, "btnAddBank")
        Me.btnAddBank.Name = "btnAddBank"
        '
        '
        '
        Me.btnAddBank.RootElement.AccessibleDescription = resources.GetString("btnAddBank.RootElement.AccessibleDescription")
        Me.btnAddBank.RootElement.AccessibleName = resources.GetString("btnAddBank.RootElement.AccessibleName")
        Me.btnAddBank.RootElement.Alignment = CType(resources.GetObject("btnAddBank.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnAddBank.RootElement.AngleTransform = CType(resources.GetObject("btnAddBank.RootElement.AngleTransform"), Single)
        Me.btnAddBank.RootElement.FlipText = CType(resources.GetObject("btnAddBank.RootElement.FlipText"), Boolean)
        Me.btnAddBank.RootElement.Margin = CType(resources.GetObject("btnAddBank.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnAddBank.RootElement.Padding = CType(resources.GetObject("btnAddBank.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnAddBank.RootElement.Text = resources.GetString("btnAddBank.RootElement.Text")
        Me.btnAddBank.RootElement.TextOrientation = CType(resources.GetObject("btnAddBank.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnAddBank.ThemeName = "ControlDefault"
        CType(Me.btnAddBank.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text3")
        CType(Me.btnAddBank.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'pnlBank
        '
        Me.pnlBank.BackColor = System.Drawing.Color.Transparent
        Me.pnlBank.Controls.Add(Me.txtBankDept)
        Me.pnlBank.Controls.Add(Me.RadLabel8)
        Me.pnlBank.Controls.Add(Me.RadLabel11)
        Me.pnlBank.Controls.Add(Me.txtBankCode)
        Me.pnlBank.Controls.Add(Me.RadLabel12)
        Me.pnlBank.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.pnlBank, "pnlBank")
        Me.pnlBank.Name = "pnlBank"
        '
        '
        '
        Me.pnlBank.RootElement.AccessibleDescription = resources.GetString("pnlBank.RootElement.AccessibleDescription")
        Me.pnlBank.RootElement.AccessibleName = resources.GetString("pnlBank.RootElement.AccessibleName")
        Me.pnlBank.RootElement.Alignment = CType(resources.GetObject("pnlBank.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.pnlBank.RootElement.AngleTransform = CType(resources.GetObject("pnlBank.RootElement.AngleTransform"), Single)
        Me.pnlBank.RootElement.FlipText = CType(resources.GetObject("pnlBank.RootElement.FlipText"), Boolean)
        Me.pnlBank.RootElement.Margin = CType(resources.GetObject("pnlBank.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.pnlBank.RootElement.Padding = CType(resources.GetObject("pnlBank.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.pnlBank.RootElement.Text = resources.GetString("pnlBank.RootElement.Text")
        Me.pnlBank.RootElement.TextOrientation = CType(resources.GetObject("pnlBank.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtBankDept
        '
        resources.ApplyResources(Me.txtBankDept, "txtBankDept")
        Me.txtBankDept.Name = "txtBankDept"
        '
        '
        '
        Me.txtBankDept.RootElement.AccessibleDescription = resources.GetString("txtBankDept.RootElement.AccessibleDescription")
        Me.txtBankDept.RootElement.AccessibleName = resources.GetString("txtBankDept.RootElement.AccessibleName")
        Me.txtBankDept.RootElement.Alignment = CType(resources.GetObject("txtBankDept.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtBankDept.RootElement.AngleTransform = CType(resources.GetObject("txtBankDept.RootElement.AngleTransform"), Single)
        Me.txtBankDept.RootElement.FlipText = CType(resources.GetObject("txtBankDept.RootElement.FlipText"), Boolean)
        Me.txtBankDept.RootElement.Margin = CType(resources.GetObject("txtBankDept.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtBankDept.RootElement.Padding = CType(resources.GetObject("txtBankDept.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtBankDept.RootElement.Text = resources.GetString("txtBankDept.RootElement.Text")
        Me.txtBankDept.RootElement.TextOrientation = CType(resources.GetObject("txtBankDept.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtBankDept.TabStop = False
        '
        'RadLabel8
        '
        resources.ApplyResources(Me.RadLabel8, "RadLabel8")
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
        'RadLabel11
        '
        resources.ApplyResources(Me.RadLabel11, "RadLabel11")
        Me.RadLabel11.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel11.BorderVisible = True
        Me.RadLabel11.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.RadLabel11.Name = "RadLabel11"
        '
        '
        '
        Me.RadLabel11.RootElement.AccessibleDescription = resources.GetString("RadLabel11.RootElement.AccessibleDescription")
        Me.RadLabel11.RootElement.AccessibleName = resources.GetString("RadLabel11.RootElement.AccessibleName")
        Me.RadLabel11.RootElement.Alignment = CType(resources.GetObject("RadLabel11.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel11.RootElement.AngleTransform = CType(resources.GetObject("RadLabel11.RootElement.AngleTransform"), Single)
        Me.RadLabel11.RootElement.FlipText = CType(resources.GetObject("RadLabel11.RootElement.FlipText"), Boolean)
        Me.RadLabel11.RootElement.Margin = CType(resources.GetObject("RadLabel11.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel11.RootElement.Padding = CType(resources.GetObject("RadLabel11.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel11.RootElement.Text = resources.GetString("RadLabel11.RootElement.Text")
        Me.RadLabel11.RootElement.TextOrientation = CType(resources.GetObject("RadLabel11.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtBankCode
        '
        resources.ApplyResources(Me.txtBankCode, "txtBankCode")
        Me.txtBankCode.Name = "txtBankCode"
        '
        '
        '
        Me.txtBankCode.RootElement.AccessibleDescription = resources.GetString("txtBankCode.RootElement.AccessibleDescription")
        Me.txtBankCode.RootElement.AccessibleName = resources.GetString("txtBankCode.RootElement.AccessibleName")
        Me.txtBankCode.RootElement.Alignment = CType(resources.GetObject("txtBankCode.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtBankCode.RootElement.AngleTransform = CType(resources.GetObject("txtBankCode.RootElement.AngleTransform"), Single)
        Me.txtBankCode.RootElement.FlipText = CType(resources.GetObject("txtBankCode.RootElement.FlipText"), Boolean)
        Me.txtBankCode.RootElement.Margin = CType(resources.GetObject("txtBankCode.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtBankCode.RootElement.Padding = CType(resources.GetObject("txtBankCode.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtBankCode.RootElement.Text = resources.GetString("txtBankCode.RootElement.Text")
        Me.txtBankCode.RootElement.TextOrientation = CType(resources.GetObject("txtBankCode.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtBankCode.TabStop = False
        '
        'RadLabel12
        '
        resources.ApplyResources(Me.RadLabel12, "RadLabel12")
        Me.RadLabel12.Name = "RadLabel12"
        '
        '
        '
        Me.RadLabel12.RootElement.AccessibleDescription = resources.GetString("RadLabel12.RootElement.AccessibleDescription")
        Me.RadLabel12.RootElement.AccessibleName = resources.GetString("RadLabel12.RootElement.AccessibleName")
        Me.RadLabel12.RootElement.Alignment = CType(resources.GetObject("RadLabel12.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel12.RootElement.AngleTransform = CType(resources.GetObject("RadLabel12.RootElement.AngleTransform"), Single)
        Me.RadLabel12.RootElement.FlipText = CType(resources.GetObject("RadLabel12.RootElement.FlipText"), Boolean)
        Me.RadLabel12.RootElement.Margin = CType(resources.GetObject("RadLabel12.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel12.RootElement.Padding = CType(resources.GetObject("RadLabel12.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel12.RootElement.Text = resources.GetString("RadLabel12.RootElement.Text")
        Me.RadLabel12.RootElement.TextOrientation = CType(resources.GetObject("RadLabel12.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'pnlAccount
        '
        Me.pnlAccount.BackColor = System.Drawing.Color.Transparent
        Me.pnlAccount.Controls.Add(Me.txtOpeningBalance)
        Me.pnlAccount.Controls.Add(Me.RadLabel16)
        Me.pnlAccount.Controls.Add(Me.rdoDeactive)
        Me.pnlAccount.Controls.Add(Me.rdoActive)
        Me.pnlAccount.Controls.Add(Me.txtEndChqNo)
        Me.pnlAccount.Controls.Add(Me.RadLabel7)
        Me.pnlAccount.Controls.Add(Me.txtCurrency)
        Me.pnlAccount.Controls.Add(Me.RadLabel9)
        Me.pnlAccount.Controls.Add(Me.txtStartChqNo)
        Me.pnlAccount.Controls.Add(Me.RadLabel10)
        Me.pnlAccount.Controls.Add(Me.txtAccountNumber)
        Me.pnlAccount.Controls.Add(Me.RadLabel13)
        Me.pnlAccount.Controls.Add(Me.RadLabel14)
        Me.pnlAccount.Controls.Add(Me.txtCompanyName)
        Me.pnlAccount.Controls.Add(Me.RadLabel15)
        Me.pnlAccount.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.pnlAccount, "pnlAccount")
        Me.pnlAccount.Name = "pnlAccount"
        '
        '
        '
        Me.pnlAccount.RootElement.AccessibleDescription = resources.GetString("pnlAccount.RootElement.AccessibleDescription")
        Me.pnlAccount.RootElement.AccessibleName = resources.GetString("pnlAccount.RootElement.AccessibleName")
        Me.pnlAccount.RootElement.Alignment = CType(resources.GetObject("pnlAccount.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.pnlAccount.RootElement.AngleTransform = CType(resources.GetObject("pnlAccount.RootElement.AngleTransform"), Single)
        Me.pnlAccount.RootElement.FlipText = CType(resources.GetObject("pnlAccount.RootElement.FlipText"), Boolean)
        Me.pnlAccount.RootElement.Margin = CType(resources.GetObject("pnlAccount.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.pnlAccount.RootElement.Padding = CType(resources.GetObject("pnlAccount.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.pnlAccount.RootElement.Text = resources.GetString("pnlAccount.RootElement.Text")
        Me.pnlAccount.RootElement.TextOrientation = CType(resources.GetObject("pnlAccount.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtOpeningBalance
        '
        resources.ApplyResources(Me.txtOpeningBalance, "txtOpeningBalance")
        Me.txtOpeningBalance.Name = "txtOpeningBalance"
        '
        '
        '
        Me.txtOpeningBalance.RootElement.AccessibleDescription = resources.GetString("txtOpeningBalance.RootElement.AccessibleDescription")
        Me.txtOpeningBalance.RootElement.AccessibleName = resources.GetString("txtOpeningBalance.RootElement.AccessibleName")
        Me.txtOpeningBalance.RootElement.Alignment = CType(resources.GetObject("txtOpeningBalance.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtOpeningBalance.RootElement.AngleTransform = CType(resources.GetObject("txtOpeningBalance.RootElement.AngleTransform"), Single)
        Me.txtOpeningBalance.RootElement.FlipText = CType(resources.GetObject("txtOpeningBalance.RootElement.FlipText"), Boolean)
        Me.txtOpeningBalance.RootElement.Margin = CType(resources.GetObject("txtOpeningBalance.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtOpeningBalance.RootElement.Padding = CType(resources.GetObject("txtOpeningBalance.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtOpeningBalance.RootElement.Text = resources.GetString("txtOpeningBalance.RootElement.Text")
        Me.txtOpeningBalance.RootElement.TextOrientation = CType(resources.GetObject("txtOpeningBalance.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtOpeningBalance.TabStop = False
        '
        'RadLabel16
        '
        resources.ApplyResources(Me.RadLabel16, "RadLabel16")
        Me.RadLabel16.Name = "RadLabel16"
        '
        '
        '
        Me.RadLabel16.RootElement.AccessibleDescription = resources.GetString("RadLabel16.RootElement.AccessibleDescription")
        Me.RadLabel16.RootElement.AccessibleName = resources.GetString("RadLabel16.RootElement.AccessibleName")
        Me.RadLabel16.RootElement.Alignment = CType(resources.GetObject("RadLabel16.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel16.RootElement.AngleTransform = CType(resources.GetObject("RadLabel16.RootElement.AngleTransform"), Single)
        Me.RadLabel16.RootElement.FlipText = CType(resources.GetObject("RadLabel16.RootElement.FlipText"), Boolean)
        Me.RadLabel16.RootElement.Margin = CType(resources.GetObject("RadLabel16.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel16.RootElement.Padding = CType(resources.GetObject("RadLabel16.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel16.RootElement.Text = resources.GetString("RadLabel16.RootElement.Text")
        Me.RadLabel16.RootElement.TextOrientation = CType(resources.GetObject("RadLabel16.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoDeactive
        '
        resources.ApplyResources(Me.rdoDeactive, "rdoDeactive")
        Me.rdoDeactive.Name = "rdoDeactive"
        '
        '
        '
        Me.rdoDeactive.RootElement.AccessibleDescription = resources.GetString("rdoDeactive.RootElement.AccessibleDescription")
        Me.rdoDeactive.RootElement.AccessibleName = resources.GetString("rdoDeactive.RootElement.AccessibleName")
        Me.rdoDeactive.RootElement.Alignment = CType(resources.GetObject("rdoDeactive.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.rdoDeactive.RootElement.AngleTransform = CType(resources.GetObject("rdoDeactive.RootElement.AngleTransform"), Single)
        Me.rdoDeactive.RootElement.FlipText = CType(resources.GetObject("rdoDeactive.RootElement.FlipText"), Boolean)
        Me.rdoDeactive.RootElement.Margin = CType(resources.GetObject("rdoDeactive.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.rdoDeactive.RootElement.Padding = CType(resources.GetObject("rdoDeactive.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.rdoDeactive.RootElement.Text = resources.GetString("rdoDeactive.RootElement.Text")
        Me.rdoDeactive.RootElement.TextOrientation = CType(resources.GetObject("rdoDeactive.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'rdoActive
        '
        resources.ApplyResources(Me.rdoActive, "rdoActive")
        Me.rdoActive.Name = "rdoActive"
        '
        '
        '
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
        'txtEndChqNo
        '
        resources.ApplyResources(Me.txtEndChqNo, "txtEndChqNo")
        Me.txtEndChqNo.Name = "txtEndChqNo"
        '
        '
        '
        Me.txtEndChqNo.RootElement.AccessibleDescription = resources.GetString("txtEndChqNo.RootElement.AccessibleDescription")
        Me.txtEndChqNo.RootElement.AccessibleName = resources.GetString("txtEndChqNo.RootElement.AccessibleName")
        Me.txtEndChqNo.RootElement.Alignment = CType(resources.GetObject("txtEndChqNo.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtEndChqNo.RootElement.AngleTransform = CType(resources.GetObject("txtEndChqNo.RootElement.AngleTransform"), Single)
        Me.txtEndChqNo.RootElement.FlipText = CType(resources.GetObject("txtEndChqNo.RootElement.FlipText"), Boolean)
        Me.txtEndChqNo.RootElement.Margin = CType(resources.GetObject("txtEndChqNo.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtEndChqNo.RootElement.Padding = CType(resources.GetObject("txtEndChqNo.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtEndChqNo.RootElement.Text = resources.GetString("txtEndChqNo.RootElement.Text")
        Me.txtEndChqNo.RootElement.TextOrientation = CType(resources.GetObject("txtEndChqNo.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtEndChqNo.TabStop = False
        '
        'RadLabel7
        '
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
        'txtCurrency
        '
        resources.ApplyResources(Me.txtCurrency, "txtCurrency")
        Me.txtCurrency.Name = "txtCurrency"
        '
        '
        '
        Me.txtCurrency.RootElement.AccessibleDescription = resources.GetString("txtCurrency.RootElement.AccessibleDescription")
        Me.txtCurrency.RootElement.AccessibleName = resources.GetString("txtCurrency.RootElement.AccessibleName")
        Me.txtCurrency.RootElement.Alignment = CType(resources.GetObject("txtCurrency.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtCurrency.RootElement.AngleTransform = CType(resources.GetObject("txtCurrency.RootElement.AngleTransform"), Single)
        Me.txtCurrency.RootElement.FlipText = CType(resources.GetObject("txtCurrency.RootElement.FlipText"), Boolean)
        Me.txtCurrency.RootElement.Margin = CType(resources.GetObject("txtCurrency.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtCurrency.RootElement.Padding = CType(resources.GetObject("txtCurrency.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtCurrency.RootElement.Text = resources.GetString("txtCurrency.RootElement.Text")
        Me.txtCurrency.RootElement.TextOrientation = CType(resources.GetObject("txtCurrency.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtCurrency.TabStop = False
        '
        'RadLabel9
        '
        resources.ApplyResources(Me.RadLabel9, "RadLabel9")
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
        'txtStartChqNo
        '
        resources.ApplyResources(Me.txtStartChqNo, "txtStartChqNo")
        Me.txtStartChqNo.Name = "txtStartChqNo"
        '
        '
        '
        Me.txtStartChqNo.RootElement.AccessibleDescription = resources.GetString("txtStartChqNo.RootElement.AccessibleDescription")
        Me.txtStartChqNo.RootElement.AccessibleName = resources.GetString("txtStartChqNo.RootElement.AccessibleName")
        Me.txtStartChqNo.RootElement.Alignment = CType(resources.GetObject("txtStartChqNo.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtStartChqNo.RootElement.AngleTransform = CType(resources.GetObject("txtStartChqNo.RootElement.AngleTransform"), Single)
        Me.txtStartChqNo.RootElement.FlipText = CType(resources.GetObject("txtStartChqNo.RootElement.FlipText"), Boolean)
        Me.txtStartChqNo.RootElement.Margin = CType(resources.GetObject("txtStartChqNo.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtStartChqNo.RootElement.Padding = CType(resources.GetObject("txtStartChqNo.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtStartChqNo.RootElement.Text = resources.GetString("txtStartChqNo.RootElement.Text")
        Me.txtStartChqNo.RootElement.TextOrientation = CType(resources.GetObject("txtStartChqNo.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtStartChqNo.TabStop = False
        '
        'RadLabel10
        '
        resources.ApplyResources(Me.RadLabel10, "RadLabel10")
        Me.RadLabel10.Name = "RadLabel10"
        '
        '
        '
        Me.RadLabel10.RootElement.AccessibleDescription = resources.GetString("RadLabel10.RootElement.AccessibleDescription")
        Me.RadLabel10.RootElement.AccessibleName = resources.GetString("RadLabel10.RootElement.AccessibleName")
        Me.RadLabel10.RootElement.Alignment = CType(resources.GetObject("RadLabel10.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel10.RootElement.AngleTransform = CType(resources.GetObject("RadLabel10.RootElement.AngleTransform"), Single)
        Me.RadLabel10.RootElement.FlipText = CType(resources.GetObject("RadLabel10.RootElement.FlipText"), Boolean)
        Me.RadLabel10.RootElement.Margin = CType(resources.GetObject("RadLabel10.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel10.RootElement.Padding = CType(resources.GetObject("RadLabel10.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel10.RootElement.Text = resources.GetString("RadLabel10.RootElement.Text")
        Me.RadLabel10.RootElement.TextOrientation = CType(resources.GetObject("RadLabel10.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtAccountNumber
        '
        resources.ApplyResources(Me.txtAccountNumber, "txtAccountNumber")
        Me.txtAccountNumber.Name = "txtAccountNumber"
        '
        '
        '
        Me.txtAccountNumber.RootElement.AccessibleDescription = resources.GetString("txtAccountNumber.RootElement.AccessibleDescription")
        Me.txtAccountNumber.RootElement.AccessibleName = resources.GetString("txtAccountNumber.RootElement.AccessibleName")
        Me.txtAccountNumber.RootElement.Alignment = CType(resources.GetObject("txtAccountNumber.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtAccountNumber.RootElement.AngleTransform = CType(resources.GetObject("txtAccountNumber.RootElement.AngleTransform"), Single)
        Me.txtAccountNumber.RootElement.FlipText = CType(resources.GetObject("txtAccountNumber.RootElement.FlipText"), Boolean)
        Me.txtAccountNumber.RootElement.Margin = CType(resources.GetObject("txtAccountNumber.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtAccountNumber.RootElement.Padding = CType(resources.GetObject("txtAccountNumber.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtAccountNumber.RootElement.Text = resources.GetString("txtAccountNumber.RootElement.Text")
        Me.txtAccountNumber.RootElement.TextOrientation = CType(resources.GetObject("txtAccountNumber.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtAccountNumber.TabStop = False
        '
        'RadLabel13
        '
        resources.ApplyResources(Me.RadLabel13, "RadLabel13")
        Me.RadLabel13.Name = "RadLabel13"
        '
        '
        '
        Me.RadLabel13.RootElement.AccessibleDescription = resources.GetString("RadLabel13.RootElement.AccessibleDescription")
        Me.RadLabel13.RootElement.AccessibleName = resources.GetString("RadLabel13.RootElement.AccessibleName")
        Me.RadLabel13.RootElement.Alignment = CType(resources.GetObject("RadLabel13.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel13.RootElement.AngleTransform = CType(resources.GetObject("RadLabel13.RootElement.AngleTransform"), Single)
        Me.RadLabel13.RootElement.FlipText = CType(resources.GetObject("RadLabel13.RootElement.FlipText"), Boolean)
        Me.RadLabel13.RootElement.Margin = CType(resources.GetObject("RadLabel13.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel13.RootElement.Padding = CType(resources.GetObject("RadLabel13.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel13.RootElement.Text = resources.GetString("RadLabel13.RootElement.Text")
        Me.RadLabel13.RootElement.TextOrientation = CType(resources.GetObject("RadLabel13.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'RadLabel14
        '
        resources.ApplyResources(Me.RadLabel14, "RadLabel14")
        Me.RadLabel14.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel14.BorderVisible = True
        Me.RadLabel14.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.RadLabel14.Name = "RadLabel14"
        '
        '
        '
        Me.RadLabel14.RootElement.AccessibleDescription = resources.GetString("RadLabel14.RootElement.AccessibleDescription")
        Me.RadLabel14.RootElement.AccessibleName = resources.GetString("RadLabel14.RootElement.AccessibleName")
        Me.RadLabel14.RootElement.Alignment = CType(resources.GetObject("RadLabel14.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel14.RootElement.AngleTransform = CType(resources.GetObject("RadLabel14.RootElement.AngleTransform"), Single)
        Me.RadLabel14.RootElement.FlipText = CType(resources.GetObject("RadLabel14.RootElement.FlipText"), Boolean)
        Me.RadLabel14.RootElement.Margin = CType(resources.GetObject("RadLabel14.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel14.RootElement.Padding = CType(resources.GetObject("RadLabel14.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel14.RootElement.Text = resources.GetString("RadLabel14.RootElement.Text")
        Me.RadLabel14.RootElement.TextOrientation = CType(resources.GetObject("RadLabel14.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtCompanyName
        '
        resources.ApplyResources(Me.txtCompanyName, "txtCompanyName")
        Me.txtCompanyName.Name = "txtCompanyName"
        '
        '
        '
        Me.txtCompanyName.RootElement.AccessibleDescription = resources.GetString("txtCompanyName.RootElement.AccessibleDescription")
        Me.txtCompanyName.RootElement.AccessibleName = resources.GetString("txtCompanyName.RootElement.AccessibleName")
        Me.txtCompanyName.RootElement.Alignment = CType(resources.GetObject("txtCompanyName.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtCompanyName.RootElement.AngleTransform = CType(resources.GetObject("txtCompanyName.RootElement.AngleTransform"), Single)
        Me.txtCompanyName.RootElement.FlipText = CType(resources.GetObject("txtCompanyName.RootElement.FlipText"), Boolean)
        Me.txtCompanyName.RootElement.Margin = CType(resources.GetObject("txtCompanyName.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtCompanyName.RootElement.Padding = CType(resources.GetObject("txtCompanyName.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtCompanyName.RootElement.Text = resources.GetString("txtCompanyName.RootElement.Text")
        Me.txtCompanyName.RootElement.TextOrientation = CType(resources.GetObject("txtCompanyName.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtCompanyName.TabStop = False
        '
        'RadLabel15
        '
        resources.ApplyResources(Me.RadLabel15, "RadLabel15")
        Me.RadLabel15.Name = "RadLabel15"
        '
        '
        '
        Me.RadLabel15.RootElement.AccessibleDescription = resources.GetString("RadLabel15.RootElement.AccessibleDescription")
        Me.RadLabel15.RootElement.AccessibleName = resources.GetString("RadLabel15.RootElement.AccessibleName")
        Me.RadLabel15.RootElement.Alignment = CType(resources.GetObject("RadLabel15.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel15.RootElement.AngleTransform = CType(resources.GetObject("RadLabel15.RootElement.AngleTransform"), Single)
        Me.RadLabel15.RootElement.FlipText = CType(resources.GetObject("RadLabel15.RootElement.FlipText"), Boolean)
        Me.RadLabel15.RootElement.Margin = CType(resources.GetObject("RadLabel15.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel15.RootElement.Padding = CType(resources.GetObject("RadLabel15.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel15.RootElement.Text = resources.GetString("RadLabel15.RootElement.Text")
        Me.RadLabel15.RootElement.TextOrientation = CType(resources.GetObject("RadLabel15.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'pTreeView
        '
        Me.pTreeView.BackColor = System.Drawing.Color.Transparent
        Me.pTreeView.Controls.Add(Me.tvAccounts)
        Me.pTreeView.Controls.Add(Me.chkBankCountry)
        resources.ApplyResources(Me.pTreeView, "pTreeView")
        Me.pTreeView.Name = "pTreeView"
        '
        'tvAccounts
        '
        resources.ApplyResources(Me.tvAccounts, "tvAccounts")
        Me.tvAccounts.Name = "tvAccounts"
        '
        '
        '
        Me.tvAccounts.RootElement.AccessibleDescription = resources.GetString("tvAccounts.RootElement.AccessibleDescription")
        Me.tvAccounts.RootElement.AccessibleName = resources.GetString("tvAccounts.RootElement.AccessibleName")
        Me.tvAccounts.RootElement.Alignment = CType(resources.GetObject("tvAccounts.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.tvAccounts.RootElement.AngleTransform = CType(resources.GetObject("tvAccounts.RootElement.AngleTransform"), Single)
        Me.tvAccounts.RootElement.FlipText = CType(resources.GetObject("tvAccounts.RootElement.FlipText"), Boolean)
        Me.tvAccounts.RootElement.Margin = CType(resources.GetObject("tvAccounts.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.tvAccounts.RootElement.Padding = CType(resources.GetObject("tvAccounts.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.tvAccounts.RootElement.Text = resources.GetString("tvAccounts.RootElement.Text")
        Me.tvAccounts.RootElement.TextOrientation = CType(resources.GetObject("tvAccounts.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.tvAccounts.SpacingBetweenNodes = -1
        Me.tvAccounts.ThemeName = "Office2010Blue"
        '
        'chkBankCountry
        '
        resources.ApplyResources(Me.chkBankCountry, "chkBankCountry")
        Me.chkBankCountry.Name = "chkBankCountry"
        '
        '
        '
        Me.chkBankCountry.RootElement.AccessibleDescription = resources.GetString("chkBankCountry.RootElement.AccessibleDescription")
        Me.chkBankCountry.RootElement.AccessibleName = resources.GetString("chkBankCountry.RootElement.AccessibleName")
        Me.chkBankCountry.RootElement.Alignment = CType(resources.GetObject("chkBankCountry.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.chkBankCountry.RootElement.AngleTransform = CType(resources.GetObject("chkBankCountry.RootElement.AngleTransform"), Single)
        Me.chkBankCountry.RootElement.FlipText = CType(resources.GetObject("chkBankCountry.RootElement.FlipText"), Boolean)
        Me.chkBankCountry.RootElement.Margin = CType(resources.GetObject("chkBankCountry.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.chkBankCountry.RootElement.Padding = CType(resources.GetObject("chkBankCountry.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.chkBankCountry.RootElement.Text = resources.GetString("chkBankCountry.RootElement.Text")
        Me.chkBankCountry.RootElement.TextOrientation = CType(resources.GetObject("chkBankCountry.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'frmBankDetail
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pTreeView)
        Me.Controls.Add(Me.pnlBank)
        Me.Controls.Add(Me.pnlAccount)
        Me.Controls.Add(Me.RadPanel2)
        Me.Controls.Add(Me.pnlCountry)
        Me.Name = "frmBankDetail"
        CType(Me.pnlCountry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCountry.ResumeLayout(False)
        Me.pnlCountry.PerformLayout()
        CType(Me.txtFractionUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMainUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrencyCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrencyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAddCountry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPanel2.ResumeLayout(False)
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAddBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBank.ResumeLayout(False)
        Me.pnlBank.PerformLayout()
        CType(Me.txtBankDept, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAccount.ResumeLayout(False)
        Me.pnlAccount.PerformLayout()
        CType(Me.txtOpeningBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDeactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndChqNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartChqNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTreeView.ResumeLayout(False)
        CType(Me.tvAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBankCountry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BreezeTheme1 As Telerik.WinControls.Themes.BreezeTheme
    Friend WithEvents pnlCountry As Telerik.WinControls.UI.RadPanel
    Friend WithEvents txtFractionUnit As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMainUnit As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCurrencyCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCurrencyName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCountry As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnAddCountry As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadPanel2 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents RadButton2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAddBank As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnlBank As Telerik.WinControls.UI.RadPanel
    Friend WithEvents txtBankDept As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBankCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pnlAccount As Telerik.WinControls.UI.RadPanel
    Friend WithEvents txtEndChqNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCurrency As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtStartChqNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAccountNumber As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel14 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCompanyName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel15 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents rdoDeactive As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoActive As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents pTreeView As System.Windows.Forms.Panel
    Friend WithEvents tvAccounts As Telerik.WinControls.UI.RadTreeView
    Friend WithEvents chkBankCountry As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtOpeningBalance As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel16 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnEdit As Telerik.WinControls.UI.RadButton
End Class
End Namespace
