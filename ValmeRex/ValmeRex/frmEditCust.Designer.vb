Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditCust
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
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblSelect = New Telerik.WinControls.UI.RadLabel()
        Me.ddlName = New Telerik.WinControls.UI.RadDropDownList()
        Me.lblName = New Telerik.WinControls.UI.RadLabel()
        Me.txtName = New Telerik.WinControls.UI.RadTextBox()
        Me.lblAdd1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtAdd1 = New Telerik.WinControls.UI.RadTextBox()
        Me.lblAdd2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtAdd2 = New Telerik.WinControls.UI.RadTextBox()
        Me.lblCountry = New Telerik.WinControls.UI.RadLabel()
        Me.ddlCountry = New Telerik.WinControls.UI.RadDropDownList()
        Me.lblPostalCode = New Telerik.WinControls.UI.RadLabel()
        Me.UCPostalCode = New ValmeRex.NumericControl()
        Me.lblPhone = New Telerik.WinControls.UI.RadLabel()
        Me.UCPhone = New ValmeRex.PhoneFaxControl()
        Me.lblFax = New Telerik.WinControls.UI.RadLabel()
        Me.UCFax = New ValmeRex.PhoneFaxControl()
        Me.lblEmail = New Telerik.WinControls.UI.RadLabel()
        Me.UCEmail = New ValmeRex.EmailControl()
        Me.chkShare = New Telerik.WinControls.UI.RadCheckBox()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnUpdate = New Telerik.WinControls.UI.RadButton()
        Me.btnDelete = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader1.Location = New System.Drawing.Point(20, 15)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Text = "EDIT PAYEE"
        '
        'lblHearder2
        '
        Me.lblHearder2.Location = New System.Drawing.Point(20, 40)
        Me.lblHearder2.Name = "lblHearder2"
        Me.lblHearder2.Text = "Pick a name, change its details and press Update, or Delete it."
        '
        'lblSelect
        '
        Me.lblSelect.Location = New System.Drawing.Point(30, 82)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Text = "Select Payee"
        '
        'ddlName
        '
        Me.ddlName.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.ddlName.Location = New System.Drawing.Point(180, 80)
        Me.ddlName.Name = "ddlName"
        Me.ddlName.Size = New System.Drawing.Size(300, 20)
        Me.ddlName.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(30, 122)
        Me.lblName.Name = "lblName"
        Me.lblName.Text = ""
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(180, 120)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(300, 20)
        Me.txtName.TabIndex = 1
        '
        'lblAdd1
        '
        Me.lblAdd1.Location = New System.Drawing.Point(30, 152)
        Me.lblAdd1.Name = "lblAdd1"
        Me.lblAdd1.Text = "Address 1"
        '
        'txtAdd1
        '
        Me.txtAdd1.Location = New System.Drawing.Point(180, 150)
        Me.txtAdd1.Name = "txtAdd1"
        Me.txtAdd1.Size = New System.Drawing.Size(300, 20)
        Me.txtAdd1.TabIndex = 2
        '
        'lblAdd2
        '
        Me.lblAdd2.Location = New System.Drawing.Point(30, 182)
        Me.lblAdd2.Name = "lblAdd2"
        Me.lblAdd2.Text = "Address 2"
        '
        'txtAdd2
        '
        Me.txtAdd2.Location = New System.Drawing.Point(180, 180)
        Me.txtAdd2.Name = "txtAdd2"
        Me.txtAdd2.Size = New System.Drawing.Size(300, 20)
        Me.txtAdd2.TabIndex = 3
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(30, 212)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Text = "Country"
        '
        'ddlCountry
        '
        Me.ddlCountry.Location = New System.Drawing.Point(180, 210)
        Me.ddlCountry.Name = "ddlCountry"
        Me.ddlCountry.Size = New System.Drawing.Size(300, 20)
        Me.ddlCountry.TabIndex = 4
        '
        'lblPostalCode
        '
        Me.lblPostalCode.Location = New System.Drawing.Point(30, 242)
        Me.lblPostalCode.Name = "lblPostalCode"
        Me.lblPostalCode.Text = "Postal Code"
        '
        'UCPostalCode
        '
        Me.UCPostalCode.Location = New System.Drawing.Point(180, 240)
        Me.UCPostalCode.Name = "UCPostalCode"
        Me.UCPostalCode.Size = New System.Drawing.Size(300, 20)
        Me.UCPostalCode.TabIndex = 5
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(30, 272)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Text = "Phone"
        '
        'UCPhone
        '
        Me.UCPhone.Location = New System.Drawing.Point(180, 270)
        Me.UCPhone.Name = "UCPhone"
        Me.UCPhone.Size = New System.Drawing.Size(300, 20)
        Me.UCPhone.TabIndex = 6
        '
        'lblFax
        '
        Me.lblFax.Location = New System.Drawing.Point(30, 302)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Text = "Fax"
        '
        'UCFax
        '
        Me.UCFax.Location = New System.Drawing.Point(180, 300)
        Me.UCFax.Name = "UCFax"
        Me.UCFax.Size = New System.Drawing.Size(300, 20)
        Me.UCFax.TabIndex = 7
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(30, 332)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Text = "Email"
        '
        'UCEmail
        '
        Me.UCEmail.Location = New System.Drawing.Point(180, 330)
        Me.UCEmail.Name = "UCEmail"
        Me.UCEmail.Size = New System.Drawing.Size(300, 20)
        Me.UCEmail.TabIndex = 8
        '
        'chkShare
        '
        Me.chkShare.Location = New System.Drawing.Point(180, 360)
        Me.chkShare.Name = "chkShare"
        Me.chkShare.Size = New System.Drawing.Size(300, 18)
        Me.chkShare.TabIndex = 10
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlButtons.Controls.Add(Me.btnUpdate)
        Me.pnlButtons.Controls.Add(Me.btnDelete)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(900, 40)
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(10, 7)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 26)
        Me.btnUpdate.TabIndex = 20
        Me.btnUpdate.Text = "Update"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(114, 7)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 26)
        Me.btnDelete.TabIndex = 21
        Me.btnDelete.Text = "Delete"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(218, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.TabIndex = 22
        Me.btnClose.Text = "Close"
        '
        'frmEditCust
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblSelect)
        Me.Controls.Add(Me.ddlName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblAdd1)
        Me.Controls.Add(Me.txtAdd1)
        Me.Controls.Add(Me.lblAdd2)
        Me.Controls.Add(Me.txtAdd2)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.ddlCountry)
        Me.Controls.Add(Me.lblPostalCode)
        Me.Controls.Add(Me.UCPostalCode)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.UCPhone)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.UCFax)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.UCEmail)
        Me.Controls.Add(Me.chkShare)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "frmEditCust"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSelect As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlName As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lblName As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblAdd1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAdd1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblAdd2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAdd2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblCountry As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlCountry As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lblPostalCode As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCPostalCode As ValmeRex.NumericControl
    Friend WithEvents lblPhone As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCPhone As ValmeRex.PhoneFaxControl
    Friend WithEvents lblFax As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCFax As ValmeRex.PhoneFaxControl
    Friend WithEvents lblEmail As Telerik.WinControls.UI.RadLabel
    Friend WithEvents UCEmail As ValmeRex.EmailControl
    Friend WithEvents chkShare As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnUpdate As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
End Namespace
