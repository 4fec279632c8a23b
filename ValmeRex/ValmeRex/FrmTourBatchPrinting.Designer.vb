Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTourBatchPrinting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTourBatchPrinting))
        Me.pBatch1 = New System.Windows.Forms.Panel()
        Me.lblClose1 = New Telerik.WinControls.UI.RadLabel()
        Me.btnBatch1 = New Telerik.WinControls.UI.RadButton()
        Me.pBatch2 = New System.Windows.Forms.Panel()
        Me.lblClose2 = New Telerik.WinControls.UI.RadLabel()
        Me.btnBatch2 = New Telerik.WinControls.UI.RadButton()
        Me.pBatch3 = New System.Windows.Forms.Panel()
        Me.lblClose3 = New Telerik.WinControls.UI.RadLabel()
        Me.btnBatch3 = New Telerik.WinControls.UI.RadButton()
        Me.pBatch4 = New System.Windows.Forms.Panel()
        Me.lblClose4 = New Telerik.WinControls.UI.RadLabel()
        Me.btnBatch4 = New Telerik.WinControls.UI.RadButton()
        Me.pBatch5 = New System.Windows.Forms.Panel()
        Me.lblClose5 = New Telerik.WinControls.UI.RadLabel()
        Me.btnBatch5 = New Telerik.WinControls.UI.RadButton()
        Me.pBatch1.SuspendLayout()
        CType(Me.lblClose1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBatch1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBatch2.SuspendLayout()
        CType(Me.lblClose2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBatch2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBatch3.SuspendLayout()
        CType(Me.lblClose3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBatch3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBatch4.SuspendLayout()
        CType(Me.lblClose4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBatch4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBatch5.SuspendLayout()
        CType(Me.lblClose5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBatch5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pBatch1
        '
        Me.pBatch1.BackgroundImage = CType(resources.GetObject("pBatch1.BackgroundImage"), System.Drawing.Image)
        Me.pBatch1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pBatch1.Controls.Add(Me.lblClose1)
        Me.pBatch1.Controls.Add(Me.btnBatch1)
        Me.pBatch1.Location = New System.Drawing.Point(60, 10)
        Me.pBatch1.Name = "pBatch1"
        Me.pBatch1.Size = New System.Drawing.Size(40, 10)
        Me.pBatch1.TabIndex = 0
        Me.pBatch1.Visible = False
        '
        'lblClose1
        '
        Me.lblClose1.BackColor = System.Drawing.Color.Transparent
        Me.lblClose1.BackgroundImage = CType(resources.GetObject("lblClose1.BackgroundImage"), System.Drawing.Image)
        Me.lblClose1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lblClose1.Location = New System.Drawing.Point(482, 38)
        Me.lblClose1.Name = "lblClose1"
        Me.lblClose1.Size = New System.Drawing.Size(15, 16)
        Me.lblClose1.TabIndex = 9
        Me.lblClose1.Text = "   "
        '
        'btnBatch1
        '
        Me.btnBatch1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBatch1.Location = New System.Drawing.Point(415, 131)
        Me.btnBatch1.Name = "btnBatch1"
        Me.btnBatch1.Size = New System.Drawing.Size(69, 23)
        Me.btnBatch1.TabIndex = 8
        Me.btnBatch1.Text = "NEXT"
        Me.btnBatch1.ThemeName = "Breeze"
        '
        'pBatch2
        '
        Me.pBatch2.BackgroundImage = CType(resources.GetObject("pBatch2.BackgroundImage"), System.Drawing.Image)
        Me.pBatch2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pBatch2.Controls.Add(Me.lblClose2)
        Me.pBatch2.Controls.Add(Me.btnBatch2)
        Me.pBatch2.Location = New System.Drawing.Point(10, 10)
        Me.pBatch2.Name = "pBatch2"
        Me.pBatch2.Size = New System.Drawing.Size(1024, 740)
        Me.pBatch2.TabIndex = 1
        Me.pBatch2.Visible = False
        '
        'lblClose2
        '
        Me.lblClose2.BackColor = System.Drawing.Color.Transparent
        Me.lblClose2.BackgroundImage = CType(resources.GetObject("lblClose2.BackgroundImage"), System.Drawing.Image)
        Me.lblClose2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lblClose2.Location = New System.Drawing.Point(955, 277)
        Me.lblClose2.Name = "lblClose2"
        Me.lblClose2.Size = New System.Drawing.Size(15, 16)
        Me.lblClose2.TabIndex = 9
        Me.lblClose2.Text = "   "
        '
        'btnBatch2
        '
        Me.btnBatch2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBatch2.Location = New System.Drawing.Point(900, 378)
        Me.btnBatch2.Name = "btnBatch2"
        Me.btnBatch2.Size = New System.Drawing.Size(69, 23)
        Me.btnBatch2.TabIndex = 8
        Me.btnBatch2.Text = "NEXT"
        Me.btnBatch2.ThemeName = "Breeze"
        '
        'pBatch3
        '
        Me.pBatch3.BackgroundImage = CType(resources.GetObject("pBatch3.BackgroundImage"), System.Drawing.Image)
        Me.pBatch3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pBatch3.Controls.Add(Me.lblClose3)
        Me.pBatch3.Controls.Add(Me.btnBatch3)
        Me.pBatch3.Location = New System.Drawing.Point(339, 215)
        Me.pBatch3.Name = "pBatch3"
        Me.pBatch3.Size = New System.Drawing.Size(102, 70)
        Me.pBatch3.TabIndex = 2
        Me.pBatch3.Visible = False
        '
        'lblClose3
        '
        Me.lblClose3.BackColor = System.Drawing.Color.Transparent
        Me.lblClose3.BackgroundImage = CType(resources.GetObject("lblClose3.BackgroundImage"), System.Drawing.Image)
        Me.lblClose3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lblClose3.Location = New System.Drawing.Point(530, 37)
        Me.lblClose3.Name = "lblClose3"
        Me.lblClose3.Size = New System.Drawing.Size(15, 16)
        Me.lblClose3.TabIndex = 9
        Me.lblClose3.Text = "   "
        '
        'btnBatch3
        '
        Me.btnBatch3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBatch3.Location = New System.Drawing.Point(468, 133)
        Me.btnBatch3.Name = "btnBatch3"
        Me.btnBatch3.Size = New System.Drawing.Size(69, 23)
        Me.btnBatch3.TabIndex = 8
        Me.btnBatch3.Text = "NEXT"
        Me.btnBatch3.ThemeName = "Breeze"
        '
        'pBatch4
        '
        Me.pBatch4.BackgroundImage = CType(resources.GetObject("pBatch4.BackgroundImage"), System.Drawing.Image)
        Me.pBatch4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pBatch4.Controls.Add(Me.lblClose4)
        Me.pBatch4.Controls.Add(Me.btnBatch4)
        Me.pBatch4.Location = New System.Drawing.Point(100, 20)
        Me.pBatch4.Name = "pBatch4"
        Me.pBatch4.Size = New System.Drawing.Size(42, 67)
        Me.pBatch4.TabIndex = 3
        Me.pBatch4.Visible = False
        '
        'lblClose4
        '
        Me.lblClose4.BackColor = System.Drawing.Color.Transparent
        Me.lblClose4.BackgroundImage = CType(resources.GetObject("lblClose4.BackgroundImage"), System.Drawing.Image)
        Me.lblClose4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lblClose4.Location = New System.Drawing.Point(663, 328)
        Me.lblClose4.Name = "lblClose4"
        Me.lblClose4.Size = New System.Drawing.Size(15, 16)
        Me.lblClose4.TabIndex = 9
        Me.lblClose4.Text = "   "
        '
        'btnBatch4
        '
        Me.btnBatch4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBatch4.Location = New System.Drawing.Point(606, 454)
        Me.btnBatch4.Name = "btnBatch4"
        Me.btnBatch4.Size = New System.Drawing.Size(69, 23)
        Me.btnBatch4.TabIndex = 8
        Me.btnBatch4.Text = "NEXT"
        Me.btnBatch4.ThemeName = "Breeze"
        '
        'pBatch5
        '
        Me.pBatch5.BackgroundImage = CType(resources.GetObject("pBatch5.BackgroundImage"), System.Drawing.Image)
        Me.pBatch5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pBatch5.Controls.Add(Me.lblClose5)
        Me.pBatch5.Controls.Add(Me.btnBatch5)
        Me.pBatch5.Location = New System.Drawing.Point(12, 12)
        Me.pBatch5.Name = "pBatch5"
        Me.pBatch5.Size = New System.Drawing.Size(40, 10)
        Me.pBatch5.TabIndex = 4
        Me.pBatch5.Visible = False
        '
        'lblClose5
        '
        Me.lblClose5.BackColor = System.Drawing.Color.Transparent
        Me.lblClose5.BackgroundImage = CType(resources.GetObject("lblClose5.BackgroundImage"), System.Drawing.Image)
        Me.lblClose5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lblClose5.Location = New System.Drawing.Point(718, 372)
        Me.lblClose5.Name = "lblClose5"
        Me.lblClose5.Size = New System.Drawing.Size(15, 16)
        Me.lblClose5.TabIndex = 9
        Me.lblClose5.Text = "   "
        '
        'btnBatch5
        '
        Me.btnBatch5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBatch5.Location = New System.Drawing.Point(669, 500)
        Me.btnBatch5.Name = "btnBatch5"
        Me.btnBatch5.Size = New System.Drawing.Size(69, 23)
        Me.btnBatch5.TabIndex = 8
        Me.btnBatch5.Text = "FINISH"
        Me.btnBatch5.ThemeName = "Breeze"
        '
        'FrmTourBatchPrinting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 706)
        Me.Controls.Add(Me.pBatch5)
        Me.Controls.Add(Me.pBatch4)
        Me.Controls.Add(Me.pBatch3)
        Me.Controls.Add(Me.pBatch2)
        Me.Controls.Add(Me.pBatch1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTourBatchPrinting"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ValmeRex 7.0"
        Me.pBatch1.ResumeLayout(False)
        Me.pBatch1.PerformLayout()
        CType(Me.lblClose1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBatch1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBatch2.ResumeLayout(False)
        Me.pBatch2.PerformLayout()
        CType(Me.lblClose2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBatch2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBatch3.ResumeLayout(False)
        Me.pBatch3.PerformLayout()
        CType(Me.lblClose3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBatch3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBatch4.ResumeLayout(False)
        Me.pBatch4.PerformLayout()
        CType(Me.lblClose4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBatch4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBatch5.ResumeLayout(False)
        Me.pBatch5.PerformLayout()
        CType(Me.lblClose5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBatch5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pBatch1 As System.Windows.Forms.Panel
    Friend WithEvents lblClose1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnBatch1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents pBatch2 As System.Windows.Forms.Panel
    Friend WithEvents lblClose2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnBatch2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents pBatch3 As System.Windows.Forms.Panel
    Friend WithEvents lblClose3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnBatch3 As Telerik.WinControls.UI.RadButton
    Friend WithEvents pBatch4 As System.Windows.Forms.Panel
    Friend WithEvents lblClose4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnBatch4 As Telerik.WinControls.UI.RadButton
    Friend WithEvents pBatch5 As System.Windows.Forms.Panel
    Friend WithEvents lblClose5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnBatch5 As Telerik.WinControls.UI.RadButton
End Class
End Namespace
