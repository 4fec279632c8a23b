Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompany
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
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.lblCompanyName = New Telerik.WinControls.UI.RadLabel()
        Me.txtCompanyName = New Telerik.WinControls.UI.RadTextBox()
        Me.lblAddress1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtAddress1 = New Telerik.WinControls.UI.RadTextBox()
        Me.lblAddress2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtAddress2 = New Telerik.WinControls.UI.RadTextBox()
        Me.lblPhone = New Telerik.WinControls.UI.RadLabel()
        Me.txtPhone = New Telerik.WinControls.UI.RadTextBox()
        Me.lblFax = New Telerik.WinControls.UI.RadLabel()
        Me.txtFax = New Telerik.WinControls.UI.RadTextBox()
        Me.lblPostalCode = New Telerik.WinControls.UI.RadLabel()
        Me.txtPostalCode = New Telerik.WinControls.UI.RadTextBox()
        Me.lblEmail = New Telerik.WinControls.UI.RadLabel()
        Me.txtEmail = New Telerik.WinControls.UI.RadTextBox()
        Me.lblCountry = New Telerik.WinControls.UI.RadLabel()
        Me.ddlCountry = New Telerik.WinControls.UI.RadDropDownList()
        Me.lblAmountFormat = New Telerik.WinControls.UI.RadLabel()
        Me.ddlAmountFormat = New Telerik.WinControls.UI.RadDropDownList()
        Me.lblTaxRef1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtTaxRef1 = New Telerik.WinControls.UI.RadTextBox()
        Me.lblTaxRef2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtTaxRef2 = New Telerik.WinControls.UI.RadTextBox()
        Me.lblTaxRef3 = New Telerik.WinControls.UI.RadLabel()
        Me.txtTaxRef3 = New Telerik.WinControls.UI.RadTextBox()
        Me.btnUpdate = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader1.Location = New System.Drawing.Point(20, 20)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Text = "EDIT COMPANY"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Location = New System.Drawing.Point(20, 83)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Text = "Company Name"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(150, 80)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(300, 20)
        Me.txtCompanyName.TabIndex = 0
        '
        'lblAddress1
        '
        Me.lblAddress1.Location = New System.Drawing.Point(20, 113)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Text = "Address 1"
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(150, 110)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(300, 20)
        Me.txtAddress1.TabIndex = 1
        '
        'lblAddress2
        '
        Me.lblAddress2.Location = New System.Drawing.Point(20, 143)
        Me.lblAddress2.Name = "lblAddress2"
        Me.lblAddress2.Text = "Address 2"
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(150, 140)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(300, 20)
        Me.txtAddress2.TabIndex = 2
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(20, 173)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Text = "Phone"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(150, 170)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(300, 20)
        Me.txtPhone.TabIndex = 3
        '
        'lblFax
        '
        Me.lblFax.Location = New System.Drawing.Point(20, 203)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Text = "Fax"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(150, 200)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(300, 20)
        Me.txtFax.TabIndex = 4
        '
        'lblPostalCode
        '
        Me.lblPostalCode.Location = New System.Drawing.Point(20, 233)
        Me.lblPostalCode.Name = "lblPostalCode"
        Me.lblPostalCode.Text = "Postal Code"
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Location = New System.Drawing.Point(150, 230)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(300, 20)
        Me.txtPostalCode.TabIndex = 5
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(20, 263)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(150, 260)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(300, 20)
        Me.txtEmail.TabIndex = 6
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(20, 293)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Text = "Country"
        '
        'ddlCountry
        '
        Me.ddlCountry.Location = New System.Drawing.Point(150, 290)
        Me.ddlCountry.Name = "ddlCountry"
        Me.ddlCountry.Size = New System.Drawing.Size(300, 20)
        Me.ddlCountry.TabIndex = 7
        '
        'lblAmountFormat
        '
        Me.lblAmountFormat.Location = New System.Drawing.Point(20, 323)
        Me.lblAmountFormat.Name = "lblAmountFormat"
        Me.lblAmountFormat.Text = "Amount Format"
        '
        'ddlAmountFormat
        '
        Me.ddlAmountFormat.Location = New System.Drawing.Point(150, 320)
        Me.ddlAmountFormat.Name = "ddlAmountFormat"
        Me.ddlAmountFormat.Size = New System.Drawing.Size(300, 20)
        Me.ddlAmountFormat.TabIndex = 8
        Me.ddlAmountFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblTaxRef1
        '
        Me.lblTaxRef1.Location = New System.Drawing.Point(20, 353)
        Me.lblTaxRef1.Name = "lblTaxRef1"
        Me.lblTaxRef1.Text = "Tax Reference 1"
        '
        'txtTaxRef1
        '
        Me.txtTaxRef1.Location = New System.Drawing.Point(150, 350)
        Me.txtTaxRef1.Name = "txtTaxRef1"
        Me.txtTaxRef1.Size = New System.Drawing.Size(300, 20)
        Me.txtTaxRef1.TabIndex = 9
        '
        'lblTaxRef2
        '
        Me.lblTaxRef2.Location = New System.Drawing.Point(20, 383)
        Me.lblTaxRef2.Name = "lblTaxRef2"
        Me.lblTaxRef2.Text = "Tax Reference 2"
        '
        'txtTaxRef2
        '
        Me.txtTaxRef2.Location = New System.Drawing.Point(150, 380)
        Me.txtTaxRef2.Name = "txtTaxRef2"
        Me.txtTaxRef2.Size = New System.Drawing.Size(300, 20)
        Me.txtTaxRef2.TabIndex = 10
        '
        'lblTaxRef3
        '
        Me.lblTaxRef3.Location = New System.Drawing.Point(20, 413)
        Me.lblTaxRef3.Name = "lblTaxRef3"
        Me.lblTaxRef3.Text = "Tax Reference 3"
        '
        'txtTaxRef3
        '
        Me.txtTaxRef3.Location = New System.Drawing.Point(150, 410)
        Me.txtTaxRef3.Name = "txtTaxRef3"
        Me.txtTaxRef3.Size = New System.Drawing.Size(300, 20)
        Me.txtTaxRef3.TabIndex = 11
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(150, 450)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 26)
        Me.btnUpdate.TabIndex = 12
        Me.btnUpdate.Text = "Update"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(260, 450)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.TabIndex = 13
        Me.btnClose.Text = "Close"
        '
        'frmCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.lblCompanyName)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.lblAddress1)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.lblAddress2)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.lblPostalCode)
        Me.Controls.Add(Me.txtPostalCode)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.ddlCountry)
        Me.Controls.Add(Me.lblAmountFormat)
        Me.Controls.Add(Me.ddlAmountFormat)
        Me.Controls.Add(Me.lblTaxRef1)
        Me.Controls.Add(Me.txtTaxRef1)
        Me.Controls.Add(Me.lblTaxRef2)
        Me.Controls.Add(Me.txtTaxRef2)
        Me.Controls.Add(Me.lblTaxRef3)
        Me.Controls.Add(Me.txtTaxRef3)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Name = "frmCompany"
        Me.Size = New System.Drawing.Size(800, 510)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents lblCompanyName As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCompanyName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblAddress1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAddress1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblAddress2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAddress2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblPhone As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPhone As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblFax As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFax As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblPostalCode As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPostalCode As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblEmail As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtEmail As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblCountry As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlCountry As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lblAmountFormat As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlAmountFormat As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lblTaxRef1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtTaxRef1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblTaxRef2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtTaxRef2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblTaxRef3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtTaxRef3 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnUpdate As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton

End Class
End Namespace
