Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BICheque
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
        Me.lblTitle = New Telerik.WinControls.UI.RadLabel()
        Me.lblCapAccount = New Telerik.WinControls.UI.RadLabel()
        Me.lblAccount = New Telerik.WinControls.UI.RadLabel()
        Me.lblCapChequeBook = New Telerik.WinControls.UI.RadLabel()
        Me.lblChequeBook = New Telerik.WinControls.UI.RadLabel()
        Me.lblCapIssued = New Telerik.WinControls.UI.RadLabel()
        Me.lblIssued = New Telerik.WinControls.UI.RadLabel()
        Me.lblCapTotal = New Telerik.WinControls.UI.RadLabel()
        Me.lblTotal = New Telerik.WinControls.UI.RadLabel()
        Me.lblCapCancelled = New Telerik.WinControls.UI.RadLabel()
        Me.lblCancelled = New Telerik.WinControls.UI.RadLabel()
        Me.lblCapLeft = New Telerik.WinControls.UI.RadLabel()
        Me.lblLeft = New Telerik.WinControls.UI.RadLabel()
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCapAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCapChequeBook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChequeBook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCapIssued, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIssued, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCapTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCapCancelled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCancelled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCapLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(130, 18)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Account Statistics"
        '
        'lblCapAccount
        '
        Me.lblCapAccount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapAccount.Location = New System.Drawing.Point(8, 36)
        Me.lblCapAccount.Name = "lblCapAccount"
        Me.lblCapAccount.Size = New System.Drawing.Size(110, 16)
        Me.lblCapAccount.TabIndex = 1
        Me.lblCapAccount.Text = "Account:"
        '
        'lblAccount
        '
        Me.lblAccount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccount.Location = New System.Drawing.Point(120, 36)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(160, 16)
        Me.lblAccount.TabIndex = 2
        Me.lblAccount.Text = ""
        '
        'lblCapChequeBook
        '
        Me.lblCapChequeBook.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapChequeBook.Location = New System.Drawing.Point(8, 60)
        Me.lblCapChequeBook.Name = "lblCapChequeBook"
        Me.lblCapChequeBook.Size = New System.Drawing.Size(110, 16)
        Me.lblCapChequeBook.TabIndex = 3
        Me.lblCapChequeBook.Text = "Cheque Book:"
        '
        'lblChequeBook
        '
        Me.lblChequeBook.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChequeBook.Location = New System.Drawing.Point(120, 60)
        Me.lblChequeBook.Name = "lblChequeBook"
        Me.lblChequeBook.Size = New System.Drawing.Size(160, 16)
        Me.lblChequeBook.TabIndex = 4
        Me.lblChequeBook.Text = ""
        '
        'lblCapIssued
        '
        Me.lblCapIssued.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapIssued.Location = New System.Drawing.Point(8, 84)
        Me.lblCapIssued.Name = "lblCapIssued"
        Me.lblCapIssued.Size = New System.Drawing.Size(110, 16)
        Me.lblCapIssued.TabIndex = 5
        Me.lblCapIssued.Text = "Cheques Issued:"
        '
        'lblIssued
        '
        Me.lblIssued.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIssued.Location = New System.Drawing.Point(120, 84)
        Me.lblIssued.Name = "lblIssued"
        Me.lblIssued.Size = New System.Drawing.Size(160, 16)
        Me.lblIssued.TabIndex = 6
        Me.lblIssued.Text = ""
        '
        'lblCapTotal
        '
        Me.lblCapTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapTotal.Location = New System.Drawing.Point(8, 108)
        Me.lblCapTotal.Name = "lblCapTotal"
        Me.lblCapTotal.Size = New System.Drawing.Size(110, 16)
        Me.lblCapTotal.TabIndex = 7
        Me.lblCapTotal.Text = "Amount Issued:"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(120, 108)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(160, 16)
        Me.lblTotal.TabIndex = 8
        Me.lblTotal.Text = ""
        '
        'lblCapCancelled
        '
        Me.lblCapCancelled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapCancelled.Location = New System.Drawing.Point(8, 132)
        Me.lblCapCancelled.Name = "lblCapCancelled"
        Me.lblCapCancelled.Size = New System.Drawing.Size(110, 16)
        Me.lblCapCancelled.TabIndex = 9
        Me.lblCapCancelled.Text = "Cancelled:"
        '
        'lblCancelled
        '
        Me.lblCancelled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCancelled.Location = New System.Drawing.Point(120, 132)
        Me.lblCancelled.Name = "lblCancelled"
        Me.lblCancelled.Size = New System.Drawing.Size(160, 16)
        Me.lblCancelled.TabIndex = 10
        Me.lblCancelled.Text = ""
        '
        'lblCapLeft
        '
        Me.lblCapLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapLeft.Location = New System.Drawing.Point(8, 156)
        Me.lblCapLeft.Name = "lblCapLeft"
        Me.lblCapLeft.Size = New System.Drawing.Size(110, 16)
        Me.lblCapLeft.TabIndex = 11
        Me.lblCapLeft.Text = "Cheques Left:"
        '
        'lblLeft
        '
        Me.lblLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeft.Location = New System.Drawing.Point(120, 156)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(160, 16)
        Me.lblLeft.TabIndex = 12
        Me.lblLeft.Text = ""
        '
        'BICheque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblCapAccount)
        Me.Controls.Add(Me.lblAccount)
        Me.Controls.Add(Me.lblCapChequeBook)
        Me.Controls.Add(Me.lblChequeBook)
        Me.Controls.Add(Me.lblCapIssued)
        Me.Controls.Add(Me.lblIssued)
        Me.Controls.Add(Me.lblCapTotal)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblCapCancelled)
        Me.Controls.Add(Me.lblCancelled)
        Me.Controls.Add(Me.lblCapLeft)
        Me.Controls.Add(Me.lblLeft)
        Me.Name = "BICheque"
        Me.Size = New System.Drawing.Size(290, 190)
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCapAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCapChequeBook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChequeBook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCapIssued, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIssued, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCapTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCapCancelled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCancelled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCapLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCapAccount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAccount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCapChequeBook As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblChequeBook As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCapIssued As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblIssued As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCapTotal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblTotal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCapCancelled As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCancelled As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCapLeft As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblLeft As Telerik.WinControls.UI.RadLabel

End Class
End Namespace
