Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEditCountry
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
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCountryCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCountryName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCurrencyName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.txtCurrencyCode = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.txtMainUnit = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.txtFractionUnit = New Telerik.WinControls.UI.RadTextBox()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.btnAdd = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(15, 20)
        Me.RadLabel1.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Text = "Country Code"
        '
        'txtCountryCode
        '
        Me.txtCountryCode.Location = New System.Drawing.Point(145, 18)
        Me.txtCountryCode.TabIndex = 0
        Me.txtCountryCode.Size = New System.Drawing.Size(250, 20)
        Me.txtCountryCode.Name = "txtCountryCode"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(15, 50)
        Me.RadLabel2.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Text = "Country Name"
        '
        'txtCountryName
        '
        Me.txtCountryName.Location = New System.Drawing.Point(145, 48)
        Me.txtCountryName.TabIndex = 1
        Me.txtCountryName.Size = New System.Drawing.Size(250, 20)
        Me.txtCountryName.Name = "txtCountryName"
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(15, 80)
        Me.RadLabel3.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Text = "Currency Name"
        '
        'txtCurrencyName
        '
        Me.txtCurrencyName.Location = New System.Drawing.Point(145, 78)
        Me.txtCurrencyName.TabIndex = 2
        Me.txtCurrencyName.Size = New System.Drawing.Size(250, 20)
        Me.txtCurrencyName.Name = "txtCurrencyName"
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(15, 110)
        Me.RadLabel4.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Text = "Currency Code"
        '
        'txtCurrencyCode
        '
        Me.txtCurrencyCode.Location = New System.Drawing.Point(145, 108)
        Me.txtCurrencyCode.TabIndex = 3
        Me.txtCurrencyCode.Size = New System.Drawing.Size(250, 20)
        Me.txtCurrencyCode.Name = "txtCurrencyCode"
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(15, 140)
        Me.RadLabel5.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Text = "Main Unit"
        '
        'txtMainUnit
        '
        Me.txtMainUnit.Location = New System.Drawing.Point(145, 138)
        Me.txtMainUnit.TabIndex = 4
        Me.txtMainUnit.Size = New System.Drawing.Size(250, 20)
        Me.txtMainUnit.Name = "txtMainUnit"
        '
        'RadLabel6
        '
        Me.RadLabel6.Location = New System.Drawing.Point(15, 170)
        Me.RadLabel6.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Text = "Fraction Unit"
        '
        'txtFractionUnit
        '
        Me.txtFractionUnit.Location = New System.Drawing.Point(145, 168)
        Me.txtFractionUnit.TabIndex = 5
        Me.txtFractionUnit.Size = New System.Drawing.Size(250, 20)
        Me.txtFractionUnit.Name = "txtFractionUnit"
        '
        'pButton
        '
        Me.pButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pButton.Size = New System.Drawing.Size(420, 42)
        Me.pButton.Name = "pButton"
        Me.pButton.TabIndex = 90
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(205, 8)
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Size = New System.Drawing.Size(90, 26)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "&Save"
        Me.pButton.Controls.Add(Me.btnAdd)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(305, 8)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Size = New System.Drawing.Size(90, 26)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "&Close"
        Me.pButton.Controls.Add(Me.btnClose)
        '
        'frmAddEditCountry
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 290)
        Me.Controls.Add(Me.pButton)
        Me.Controls.Add(Me.txtFractionUnit)
        Me.Controls.Add(Me.RadLabel6)
        Me.Controls.Add(Me.txtMainUnit)
        Me.Controls.Add(Me.RadLabel5)
        Me.Controls.Add(Me.txtCurrencyCode)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.txtCurrencyName)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.txtCountryName)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.txtCountryCode)
        Me.Controls.Add(Me.RadLabel1)
        Me.Name = "frmAddEditCountry"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Country"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCountryCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCountryName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCurrencyName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCurrencyCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMainUnit As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFractionUnit As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnAdd As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
End Namespace
