Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddNewChqBook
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
        Me.txtBookName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtStartNo = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.txtNoofCheque = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.txtEndNo = New Telerik.WinControls.UI.RadTextBox()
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
        Me.RadLabel1.Text = "Book Name"
        '
        'txtBookName
        '
        Me.txtBookName.Location = New System.Drawing.Point(145, 18)
        Me.txtBookName.TabIndex = 0
        Me.txtBookName.Size = New System.Drawing.Size(230, 20)
        Me.txtBookName.Name = "txtBookName"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(15, 50)
        Me.RadLabel2.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Text = "Start Cheque No."
        '
        'txtStartNo
        '
        Me.txtStartNo.Location = New System.Drawing.Point(145, 48)
        Me.txtStartNo.TabIndex = 1
        Me.txtStartNo.Size = New System.Drawing.Size(230, 20)
        Me.txtStartNo.Name = "txtStartNo"
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(15, 80)
        Me.RadLabel3.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Text = "No. of Cheques"
        '
        'txtNoofCheque
        '
        Me.txtNoofCheque.Location = New System.Drawing.Point(145, 78)
        Me.txtNoofCheque.TabIndex = 2
        Me.txtNoofCheque.Size = New System.Drawing.Size(230, 20)
        Me.txtNoofCheque.Name = "txtNoofCheque"
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(15, 110)
        Me.RadLabel4.Size = New System.Drawing.Size(120, 18)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Text = "End Cheque No."
        '
        'txtEndNo
        '
        Me.txtEndNo.Location = New System.Drawing.Point(145, 108)
        Me.txtEndNo.TabIndex = 3
        Me.txtEndNo.Size = New System.Drawing.Size(230, 20)
        Me.txtEndNo.Name = "txtEndNo"
        '
        'pButton
        '
        Me.pButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pButton.Size = New System.Drawing.Size(400, 42)
        Me.pButton.Name = "pButton"
        Me.pButton.TabIndex = 90
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(185, 8)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Size = New System.Drawing.Size(90, 26)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "&Save"
        Me.pButton.Controls.Add(Me.btnAdd)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(285, 8)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Size = New System.Drawing.Size(90, 26)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "&Close"
        Me.pButton.Controls.Add(Me.btnClose)
        '
        'frmAddNewChqBook
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 220)
        Me.Controls.Add(Me.pButton)
        Me.Controls.Add(Me.txtEndNo)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.txtNoofCheque)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.txtStartNo)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.txtBookName)
        Me.Controls.Add(Me.RadLabel1)
        Me.Name = "frmAddNewChqBook"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add New Cheque Book"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBookName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtStartNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtNoofCheque As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtEndNo As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnAdd As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
End Class
End Namespace
