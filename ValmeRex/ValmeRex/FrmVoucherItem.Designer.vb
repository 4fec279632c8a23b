Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVoucherItem
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gvItem = New System.Windows.Forms.DataGridView()
        Me.colPick = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colACCat = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colACCode = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.gvItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'gvItem
        '
        Me.gvItem.AutoGenerateColumns = False
        Me.gvItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPick, Me.colItem, Me.colACCat, Me.colACCode, Me.colAmount})
        Me.gvItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gvItem.Name = "gvItem"
        '
        'colPick
        '
        Me.colPick.DataPropertyName = "Pick"
        Me.colPick.HeaderText = ""
        Me.colPick.Name = "colPick"
        Me.colPick.Width = 30
        '
        'colItem
        '
        Me.colItem.DataPropertyName = "Item"
        Me.colItem.HeaderText = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.Width = 220
        '
        'colACCat
        '
        Me.colACCat.DataPropertyName = "ACCat"
        Me.colACCat.HeaderText = "A/C Cat"
        Me.colACCat.Name = "colACCat"
        Me.colACCat.Width = 130
        '
        'colACCode
        '
        Me.colACCode.DataPropertyName = "ACCode"
        Me.colACCode.HeaderText = "A/C Code"
        Me.colACCode.Name = "colACCode"
        Me.colACCode.Width = 130
        '
        'colAmount
        '
        Me.colAmount.DataPropertyName = "Amount"
        Me.colAmount.HeaderText = "Amount"
        Me.colAmount.Name = "colAmount"
        '
        'pButton
        '
        Me.pButton.Controls.Add(Me.btnOK)
        Me.pButton.Controls.Add(Me.btnCancel)
        Me.pButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pButton.Name = "pButton"
        Me.pButton.Size = New System.Drawing.Size(620, 40)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(420, 7)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(90, 26)
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(516, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 26)
        Me.btnCancel.Text = "Cancel"
        '
        'FrmVoucherItem
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(620, 320)
        Me.Controls.Add(Me.gvItem)
        Me.Controls.Add(Me.pButton)
        Me.Name = "FrmVoucherItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Voucher Items"
        CType(Me.gvItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents gvItem As System.Windows.Forms.DataGridView
    Friend WithEvents colPick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colACCat As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colACCode As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
End Namespace
