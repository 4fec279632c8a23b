Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditDepositDetail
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.dtFromDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.dtToDate = New Telerik.WinControls.UI.RadDateTimePicker()
        Me.btnSearch = New Telerik.WinControls.UI.RadButton()
        Me.gvDeposit = New Telerik.WinControls.UI.RadGridView()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnUpdate = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeader1
        '
        Me.lblHeader1.Location = New System.Drawing.Point(20, 10)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Size = New System.Drawing.Size(500, 18)
        Me.lblHeader1.Text = "EDIT DEPOSIT"
        '
        'lblHearder2
        '
        Me.lblHearder2.Location = New System.Drawing.Point(20, 30)
        Me.lblHearder2.Name = "lblHearder2"
        Me.lblHearder2.Size = New System.Drawing.Size(700, 16)
        Me.lblHearder2.Text = "Search the deposits of a date range, edit them in the grid and update."
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(20, 64)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(45, 18)
        Me.RadLabel1.Text = "From"
        '
        'dtFromDate
        '
        Me.dtFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFromDate.CustomFormat = "dd/MM/yyyy"
        Me.dtFromDate.Location = New System.Drawing.Point(70, 62)
        Me.dtFromDate.Name = "dtFromDate"
        Me.dtFromDate.Size = New System.Drawing.Size(130, 20)
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(215, 64)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(25, 18)
        Me.RadLabel2.Text = "To"
        '
        'dtToDate
        '
        Me.dtToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtToDate.CustomFormat = "dd/MM/yyyy"
        Me.dtToDate.Location = New System.Drawing.Point(245, 62)
        Me.dtToDate.Name = "dtToDate"
        Me.dtToDate.Size = New System.Drawing.Size(130, 20)
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(390, 60)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 24)
        Me.btnSearch.Text = "Search"
        '
        'gvDeposit
        '
        Me.gvDeposit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvDeposit.Location = New System.Drawing.Point(0, 95)
        Me.gvDeposit.MasterTemplate.AllowAddNewRow = False
        Me.gvDeposit.MasterTemplate.AllowDeleteRow = False
        Me.gvDeposit.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        Me.gvDeposit.Name = "gvDeposit"
        Me.gvDeposit.ShowGroupPanel = False
        Me.gvDeposit.Size = New System.Drawing.Size(900, 465)
        '
        'pnlButtons
        '
        Me.pnlButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlButtons.Controls.Add(Me.btnUpdate)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Location = New System.Drawing.Point(0, 560)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(900, 40)
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(10, 7)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 26)
        Me.btnUpdate.Text = "Update"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(114, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.Text = "Close"
        '
        'frmEditDepositDetail
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.dtFromDate)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.dtToDate)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.gvDeposit)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "frmEditDepositDetail"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtFromDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtToDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents btnSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents gvDeposit As Telerik.WinControls.UI.RadGridView
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnUpdate As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton

End Class
End Namespace
