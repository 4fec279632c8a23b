Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdvancedSearch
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
        Me.rdoCheque = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoDeposit = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.txtName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.dtFromDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.dtToDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.lblCount = New Telerik.WinControls.UI.RadLabel()
        Me.gvSearch = New Telerik.WinControls.UI.RadGridView()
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
        Me.lblHeader1.Text = "Advanced Search"
        '
        'rdoCheque
        '
        Me.rdoCheque.Checked = True
        Me.rdoCheque.Location = New System.Drawing.Point(10, 10)
        Me.rdoCheque.Name = "rdoCheque"
        Me.rdoCheque.Size = New System.Drawing.Size(130, 20)
        Me.rdoCheque.Text = "Cheques/Vouchers"
        '
        'rdoDeposit
        '
        Me.rdoDeposit.Location = New System.Drawing.Point(145, 10)
        Me.rdoDeposit.Name = "rdoDeposit"
        Me.rdoDeposit.Size = New System.Drawing.Size(80, 20)
        Me.rdoDeposit.Text = "Deposits"
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(230, 12)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(275, 10)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(150, 20)
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(435, 12)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Text = "From Date"
        '
        'dtFromDate
        '
        Me.dtFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFromDate.Location = New System.Drawing.Point(505, 10)
        Me.dtFromDate.Name = "dtFromDate"
        Me.dtFromDate.Size = New System.Drawing.Size(110, 20)
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(625, 12)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Text = "To Date"
        '
        'dtToDate
        '
        Me.dtToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtToDate.Location = New System.Drawing.Point(680, 10)
        Me.dtToDate.Name = "dtToDate"
        Me.dtToDate.Size = New System.Drawing.Size(110, 20)
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(800, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 26)
        Me.btnSearch.Text = "Search"
        '
        'lblCount
        '
        Me.lblCount.Location = New System.Drawing.Point(890, 12)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.rdoCheque)
        Me.Panel1.Controls.Add(Me.rdoDeposit)
        Me.Panel1.Controls.Add(Me.RadLabel3)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.RadLabel1)
        Me.Panel1.Controls.Add(Me.dtFromDate)
        Me.Panel1.Controls.Add(Me.RadLabel2)
        Me.Panel1.Controls.Add(Me.dtToDate)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.lblCount)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 42)
        '
        'gvSearch
        '
        Me.gvSearch.MasterTemplate.AllowAddNewRow = False
        Me.gvSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gvSearch.Name = "gvSearch"
        Me.gvSearch.ReadOnly = True
        '
        'AdvancedSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gvSearch)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "AdvancedSearch"
        Me.Size = New System.Drawing.Size(1000, 600)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoCheque As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoDeposit As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtFromDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtToDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblCount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gvSearch As Telerik.WinControls.UI.RadGridView
End Class
End Namespace
