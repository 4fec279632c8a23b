Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportPayee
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
        Me.lblFile = New Telerik.WinControls.UI.RadLabel()
        Me.txtFile = New Telerik.WinControls.UI.RadTextBox()
        Me.btnBrowse = New Telerik.WinControls.UI.RadButton()
        Me.gvImport = New Telerik.WinControls.UI.RadGridView()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnImport = New Telerik.WinControls.UI.RadButton()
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
        Me.lblHeader1.Text = "IMPORT PAYEE"
        '
        'lblHearder2
        '
        Me.lblHearder2.Location = New System.Drawing.Point(20, 40)
        Me.lblHearder2.Name = "lblHearder2"
        Me.lblHearder2.Text = "Pick an Excel file whose first sheet (Sheet1) holds one row per name, then press Import."
        '
        'lblFile
        '
        Me.lblFile.Location = New System.Drawing.Point(30, 82)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Text = "Excel File"
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(180, 80)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(400, 20)
        Me.txtFile.TabIndex = 0
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(590, 78)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(100, 24)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "Browse..."
        '
        'gvImport
        '
        Me.gvImport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvImport.Location = New System.Drawing.Point(30, 115)
        Me.gvImport.Name = "gvImport"
        Me.gvImport.ReadOnly = True
        Me.gvImport.Size = New System.Drawing.Size(840, 430)
        Me.gvImport.TabIndex = 2
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlButtons.Controls.Add(Me.btnImport)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(900, 40)
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(10, 7)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(100, 26)
        Me.btnImport.TabIndex = 20
        Me.btnImport.Text = "Import"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(114, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 26)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "Close"
        '
        'frmImportPayee
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.gvImport)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "frmImportPayee"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblFile As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFile As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents gvImport As Telerik.WinControls.UI.RadGridView
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnImport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
End Namespace
