Namespace GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddEditBank
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddEditBank))
        Me.txtCountryName = New Telerik.WinControls.UI.RadTextBox()
        Me.RoundRectShape1 = New Telerik.WinControls.RoundRectShape(Me.components)
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.btnAdd = New Telerik.WinControls.UI.RadButton()
        Me.txtBankCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtBankName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        CType(Me.txtCountryName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCountryName
        '
        resources.ApplyResources(Me.txtCountryName, "txtCountryName")
        Me.txtCountryName.Name = "txtCountryName"
        '
        '
        '
        Me.txtCountryName.RootElement.AccessibleDescription = resources.GetString("txtCountryName.RootElement.AccessibleDescription")
        Me.txtCountryName.RootElement.AccessibleName = resources.GetString("txtCountryName.RootElement.AccessibleName")
        Me.txtCountryName.RootElement.Alignment = CType(resources.GetObject("txtCountryName.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtCountryName.RootElement.AngleTransform = CType(resources.GetObject("txtCountryName.RootElement.AngleTransform"), Single)
        Me.txtCountryName.RootElement.FlipText = CType(resources.GetObject("txtCountryName.RootElement.FlipText"), Boolean)
        Me.txtCountryName.RootElement.Margin = CType(resources.GetObject("txtCountryName.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtCountryName.RootElement.Padding = CType(resources.GetObject("txtCountryName.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtCountryName.RootElement.Text = resources.GetString("txtCountryName.RootElement.Text")
        Me.txtCountryName.RootElement.TextOrientation = CType(resources.GetObject("txtCountryName.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtCountryName.TabStop = False
        CType(Me.txtCountryName.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel1
        '
        Me.RadLabel1.BackColor = System.Drawing.Color.Transparent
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
        'pButton
        '
        Me.pButton.BackColor = System.Drawing.Color.Transparent
        Me.pButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pButton.Controls.Add(Me.btnClose)
        Me.pButton.Controls.Add(Me.btnAdd)
        resources.ApplyResources(Me.pButton, "pButton")
        Me.pButton.Name = "pButton"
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
        Me.btnClose.ThemeName = "ControlDefault"
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnAdd
        '
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.Name = "btnAdd"
        '
        '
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
        Me.btnAdd.ThemeName = "ControlDefault"
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text1")
        CType(Me.btnAdd.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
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
        CType(Me.txtBankCode.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel2
        '
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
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
        'txtBankName
        '
        resources.ApplyResources(Me.txtBankName, "txtBankName")
        Me.txtBankName.Name = "txtBankName"
        '
        '
        '
        Me.txtBankName.RootElement.AccessibleDescription = resources.GetString("txtBankName.RootElement.AccessibleDescription")
        Me.txtBankName.RootElement.AccessibleName = resources.GetString("txtBankName.RootElement.AccessibleName")
        Me.txtBankName.RootElement.Alignment = CType(resources.GetObject("txtBankName.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtBankName.RootElement.AngleTransform = CType(resources.GetObject("txtBankName.RootElement.AngleTransform"), Single)
        Me.txtBankName.RootElement.FlipText = CType(resources.GetObject("txtBankName.RootElement.FlipText"), Boolean)
        Me.txtBankName.RootElement.Margin = CType(resources.GetObject("txtBankName.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtBankName.RootElement.Padding = CType(resources.GetObject("txtBankName.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtBankName.RootElement.Text = resources.GetString("txtBankName.RootElement.Text")
        Me.txtBankName.RootElement.TextOrientation = CType(resources.GetObject("txtBankName.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtBankName.TabStop = False
        CType(Me.txtBankName.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel3
        '
        Me.RadLabel3.BackColor = System.Drawing.Color.Transparent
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
        'FrmAddEditBank
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtBankName)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.txtBankCode)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.pButton)
        Me.Controls.Add(Me.txtCountryName)
        Me.Controls.Add(Me.RadLabel1)
        Me.MaximizeBox = False
        Me.Name = "FrmAddEditBank"
        '
        '
        '
        Me.RootElement.AccessibleDescription = resources.GetString("FrmAddEditBank.RootElement.AccessibleDescription")
        Me.RootElement.AccessibleName = resources.GetString("FrmAddEditBank.RootElement.AccessibleName")
        Me.RootElement.Alignment = CType(resources.GetObject("FrmAddEditBank.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RootElement.AngleTransform = CType(resources.GetObject("FrmAddEditBank.RootElement.AngleTransform"), Single)
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.FlipText = CType(resources.GetObject("FrmAddEditBank.RootElement.FlipText"), Boolean)
        Me.RootElement.Margin = CType(resources.GetObject("FrmAddEditBank.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RootElement.Padding = CType(resources.GetObject("FrmAddEditBank.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RootElement.Text = resources.GetString("FrmAddEditBank.RootElement.Text")
        Me.RootElement.TextOrientation = CType(resources.GetObject("FrmAddEditBank.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        CType(Me.txtCountryName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCountryName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAdd As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtBankCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBankName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
End Class
End Namespace
