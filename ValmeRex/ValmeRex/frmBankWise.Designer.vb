Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBankWise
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.dtFromDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.dtToDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.ddlAccount = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnGenerate = New Telerik.WinControls.UI.RadButton()
        Me.rdlcViewer = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(900, 50)
        '
        'lblHeader1
        '
        Me.lblHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader1.Location = New System.Drawing.Point(100, 15)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Size = New System.Drawing.Size(400, 25)
        Me.lblHeader1.Text = "Bank-Wise Report"
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(10, 12)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Text = "From Date"
        '
        'dtFromDate
        '
        Me.dtFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFromDate.Location = New System.Drawing.Point(83, 10)
        Me.dtFromDate.Name = "dtFromDate"
        Me.dtFromDate.Size = New System.Drawing.Size(110, 20)
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(203, 12)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Text = "To Date"
        '
        'dtToDate
        '
        Me.dtToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtToDate.Location = New System.Drawing.Point(262, 10)
        Me.dtToDate.Name = "dtToDate"
        Me.dtToDate.Size = New System.Drawing.Size(110, 20)
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(382, 12)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Text = "Bank Account"
        '
        'ddlAccount
        '
        Me.ddlAccount.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.ddlAccount.Location = New System.Drawing.Point(476, 10)
        Me.ddlAccount.Name = "ddlAccount"
        Me.ddlAccount.Size = New System.Drawing.Size(160, 20)
        '
        'btnGenerate
        '
        Me.btnGenerate.Location = New System.Drawing.Point(646, 8)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(90, 26)
        Me.btnGenerate.Text = "Generate"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.RadLabel1)
        Me.Panel1.Controls.Add(Me.dtFromDate)
        Me.Panel1.Controls.Add(Me.RadLabel2)
        Me.Panel1.Controls.Add(Me.dtToDate)
        Me.Panel1.Controls.Add(Me.RadLabel3)
        Me.Panel1.Controls.Add(Me.ddlAccount)
        Me.Panel1.Controls.Add(Me.btnGenerate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 42)
        '
        'rdlcViewer
        '
        Me.rdlcViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdlcViewer.Name = "rdlcViewer"
        '
        'frmBankWise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rdlcViewer)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "frmBankWise"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtFromDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtToDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlAccount As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnGenerate As Telerik.WinControls.UI.RadButton
    Friend WithEvents rdlcViewer As Microsoft.Reporting.WinForms.ReportViewer
End Class
End Namespace
