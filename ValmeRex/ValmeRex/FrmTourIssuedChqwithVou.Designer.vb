Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTourIssuedChqwithVou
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTourIssuedChqwithVou))
        Me.pnl7 = New System.Windows.Forms.Panel()
        Me.lbl7 = New Telerik.WinControls.UI.RadLabel()
        Me.btnFinish = New Telerik.WinControls.UI.RadButton()
        Me.pnl6 = New System.Windows.Forms.Panel()
        Me.lbl6 = New Telerik.WinControls.UI.RadLabel()
        Me.btn6 = New Telerik.WinControls.UI.RadButton()
        Me.pnl5 = New System.Windows.Forms.Panel()
        Me.lbl5 = New Telerik.WinControls.UI.RadLabel()
        Me.btn5 = New Telerik.WinControls.UI.RadButton()
        Me.pnl4 = New System.Windows.Forms.Panel()
        Me.lbl4 = New Telerik.WinControls.UI.RadLabel()
        Me.btn4 = New Telerik.WinControls.UI.RadButton()
        Me.pnl3 = New System.Windows.Forms.Panel()
        Me.lbl3 = New Telerik.WinControls.UI.RadLabel()
        Me.btn3 = New Telerik.WinControls.UI.RadButton()
        Me.pnl2 = New System.Windows.Forms.Panel()
        Me.lbl2 = New Telerik.WinControls.UI.RadLabel()
        Me.btn2 = New Telerik.WinControls.UI.RadButton()
        Me.pnl1 = New System.Windows.Forms.Panel()
        Me.lbl1 = New Telerik.WinControls.UI.RadLabel()
        Me.btn1 = New Telerik.WinControls.UI.RadButton()
        Me.pnl8 = New System.Windows.Forms.Panel()
        Me.lbl8 = New Telerik.WinControls.UI.RadLabel()
        Me.btn8 = New Telerik.WinControls.UI.RadButton()
        Me.pnl7.SuspendLayout()
        CType(Me.lbl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFinish, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl6.SuspendLayout()
        CType(Me.lbl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl5.SuspendLayout()
        CType(Me.lbl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl4.SuspendLayout()
        CType(Me.lbl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl3.SuspendLayout()
        CType(Me.lbl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl2.SuspendLayout()
        CType(Me.lbl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl1.SuspendLayout()
        CType(Me.lbl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl8.SuspendLayout()
        CType(Me.lbl8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl7
        '
        Me.pnl7.BackgroundImage = CType(resources.GetObject("pnl7.BackgroundImage"), System.Drawing.Image)
        Me.pnl7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl7.Controls.Add(Me.lbl7)
        Me.pnl7.Controls.Add(Me.btnFinish)
        Me.pnl7.Location = New System.Drawing.Point(239, 107)
        Me.pnl7.Name = "pnl7"
        Me.pnl7.Size = New System.Drawing.Size(102, 74)
        Me.pnl7.TabIndex = 13
        '
        'lbl7
        '
        Me.lbl7.BackColor = System.Drawing.Color.Transparent
        Me.lbl7.BackgroundImage = CType(resources.GetObject("lbl7.BackgroundImage"), System.Drawing.Image)
        Me.lbl7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lbl7.Location = New System.Drawing.Point(690, 180)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(15, 16)
        Me.lbl7.TabIndex = 11
        Me.lbl7.Text = "   "
        '
        'btnFinish
        '
        Me.btnFinish.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinish.Location = New System.Drawing.Point(608, 270)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(73, 22)
        Me.btnFinish.TabIndex = 10
        Me.btnFinish.Text = "NEXT"
        Me.btnFinish.ThemeName = "Breeze"
        '
        'pnl6
        '
        Me.pnl6.BackgroundImage = CType(resources.GetObject("pnl6.BackgroundImage"), System.Drawing.Image)
        Me.pnl6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl6.Controls.Add(Me.lbl6)
        Me.pnl6.Controls.Add(Me.btn6)
        Me.pnl6.Location = New System.Drawing.Point(129, 107)
        Me.pnl6.Name = "pnl6"
        Me.pnl6.Size = New System.Drawing.Size(102, 74)
        Me.pnl6.TabIndex = 12
        '
        'lbl6
        '
        Me.lbl6.BackColor = System.Drawing.Color.Transparent
        Me.lbl6.BackgroundImage = CType(resources.GetObject("lbl6.BackgroundImage"), System.Drawing.Image)
        Me.lbl6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lbl6.Location = New System.Drawing.Point(549, 21)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(15, 16)
        Me.lbl6.TabIndex = 11
        Me.lbl6.Text = "   "
        '
        'btn6
        '
        Me.btn6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Location = New System.Drawing.Point(478, 119)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(73, 22)
        Me.btn6.TabIndex = 10
        Me.btn6.Text = "NEXT"
        Me.btn6.ThemeName = "Breeze"
        '
        'pnl5
        '
        Me.pnl5.BackgroundImage = CType(resources.GetObject("pnl5.BackgroundImage"), System.Drawing.Image)
        Me.pnl5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl5.Controls.Add(Me.lbl5)
        Me.pnl5.Controls.Add(Me.btn5)
        Me.pnl5.Location = New System.Drawing.Point(12, 107)
        Me.pnl5.Name = "pnl5"
        Me.pnl5.Size = New System.Drawing.Size(102, 74)
        Me.pnl5.TabIndex = 11
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.Color.Transparent
        Me.lbl5.BackgroundImage = CType(resources.GetObject("lbl5.BackgroundImage"), System.Drawing.Image)
        Me.lbl5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lbl5.Location = New System.Drawing.Point(613, 54)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(15, 16)
        Me.lbl5.TabIndex = 11
        Me.lbl5.Text = "   "
        '
        'btn5
        '
        Me.btn5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Location = New System.Drawing.Point(545, 151)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(69, 23)
        Me.btn5.TabIndex = 10
        Me.btn5.Text = "NEXT"
        Me.btn5.ThemeName = "Breeze"
        '
        'pnl4
        '
        Me.pnl4.BackgroundImage = CType(resources.GetObject("pnl4.BackgroundImage"), System.Drawing.Image)
        Me.pnl4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl4.Controls.Add(Me.lbl4)
        Me.pnl4.Controls.Add(Me.btn4)
        Me.pnl4.Location = New System.Drawing.Point(347, 12)
        Me.pnl4.Name = "pnl4"
        Me.pnl4.Size = New System.Drawing.Size(102, 74)
        Me.pnl4.TabIndex = 10
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.Color.Transparent
        Me.lbl4.BackgroundImage = CType(resources.GetObject("lbl4.BackgroundImage"), System.Drawing.Image)
        Me.lbl4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lbl4.Location = New System.Drawing.Point(756, 18)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(15, 16)
        Me.lbl4.TabIndex = 11
        Me.lbl4.Text = "   "
        '
        'btn4
        '
        Me.btn4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Location = New System.Drawing.Point(690, 117)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(73, 22)
        Me.btn4.TabIndex = 10
        Me.btn4.Text = "NEXT"
        Me.btn4.ThemeName = "Breeze"
        '
        'pnl3
        '
        Me.pnl3.BackgroundImage = CType(resources.GetObject("pnl3.BackgroundImage"), System.Drawing.Image)
        Me.pnl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl3.Controls.Add(Me.lbl3)
        Me.pnl3.Controls.Add(Me.btn3)
        Me.pnl3.Location = New System.Drawing.Point(239, 12)
        Me.pnl3.Name = "pnl3"
        Me.pnl3.Size = New System.Drawing.Size(102, 74)
        Me.pnl3.TabIndex = 9
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.Color.Transparent
        Me.lbl3.BackgroundImage = CType(resources.GetObject("lbl3.BackgroundImage"), System.Drawing.Image)
        Me.lbl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lbl3.Location = New System.Drawing.Point(666, 16)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(15, 16)
        Me.lbl3.TabIndex = 11
        Me.lbl3.Text = "   "
        '
        'btn3
        '
        Me.btn3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Location = New System.Drawing.Point(589, 106)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(73, 22)
        Me.btn3.TabIndex = 10
        Me.btn3.Text = "NEXT"
        Me.btn3.ThemeName = "Breeze"
        '
        'pnl2
        '
        Me.pnl2.BackgroundImage = CType(resources.GetObject("pnl2.BackgroundImage"), System.Drawing.Image)
        Me.pnl2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl2.Controls.Add(Me.lbl2)
        Me.pnl2.Controls.Add(Me.btn2)
        Me.pnl2.Location = New System.Drawing.Point(129, 12)
        Me.pnl2.Name = "pnl2"
        Me.pnl2.Size = New System.Drawing.Size(102, 74)
        Me.pnl2.TabIndex = 8
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.Transparent
        Me.lbl2.BackgroundImage = CType(resources.GetObject("lbl2.BackgroundImage"), System.Drawing.Image)
        Me.lbl2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lbl2.Location = New System.Drawing.Point(455, 16)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(15, 16)
        Me.lbl2.TabIndex = 11
        Me.lbl2.Text = "   "
        '
        'btn2
        '
        Me.btn2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Location = New System.Drawing.Point(389, 95)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(73, 22)
        Me.btn2.TabIndex = 10
        Me.btn2.Text = "NEXT"
        Me.btn2.ThemeName = "Breeze"
        '
        'pnl1
        '
        Me.pnl1.BackgroundImage = CType(resources.GetObject("pnl1.BackgroundImage"), System.Drawing.Image)
        Me.pnl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl1.Controls.Add(Me.lbl1)
        Me.pnl1.Controls.Add(Me.btn1)
        Me.pnl1.Location = New System.Drawing.Point(12, 12)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(102, 74)
        Me.pnl1.TabIndex = 7
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.BackgroundImage = CType(resources.GetObject("lbl1.BackgroundImage"), System.Drawing.Image)
        Me.lbl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lbl1.Location = New System.Drawing.Point(414, 348)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(15, 16)
        Me.lbl1.TabIndex = 11
        Me.lbl1.Text = "   "
        '
        'btn1
        '
        Me.btn1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Location = New System.Drawing.Point(346, 443)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(73, 22)
        Me.btn1.TabIndex = 10
        Me.btn1.Text = "NEXT"
        Me.btn1.ThemeName = "Breeze"
        '
        'pnl8
        '
        Me.pnl8.BackgroundImage = CType(resources.GetObject("pnl8.BackgroundImage"), System.Drawing.Image)
        Me.pnl8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl8.Controls.Add(Me.lbl8)
        Me.pnl8.Controls.Add(Me.btn8)
        Me.pnl8.Location = New System.Drawing.Point(347, 107)
        Me.pnl8.Name = "pnl8"
        Me.pnl8.Size = New System.Drawing.Size(102, 74)
        Me.pnl8.TabIndex = 14
        '
        'lbl8
        '
        Me.lbl8.BackColor = System.Drawing.Color.Transparent
        Me.lbl8.BackgroundImage = CType(resources.GetObject("lbl8.BackgroundImage"), System.Drawing.Image)
        Me.lbl8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lbl8.Location = New System.Drawing.Point(628, 263)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(15, 16)
        Me.lbl8.TabIndex = 11
        Me.lbl8.Text = "   "
        '
        'btn8
        '
        Me.btn8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Location = New System.Drawing.Point(557, 415)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(73, 22)
        Me.btn8.TabIndex = 10
        Me.btn8.Text = "FINISH"
        Me.btn8.ThemeName = "Breeze"
        '
        'FrmTourIssuedChqwithVou
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 706)
        Me.Controls.Add(Me.pnl8)
        Me.Controls.Add(Me.pnl7)
        Me.Controls.Add(Me.pnl6)
        Me.Controls.Add(Me.pnl5)
        Me.Controls.Add(Me.pnl4)
        Me.Controls.Add(Me.pnl3)
        Me.Controls.Add(Me.pnl2)
        Me.Controls.Add(Me.pnl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTourIssuedChqwithVou"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ValmeRex 7.0"
        Me.pnl7.ResumeLayout(False)
        Me.pnl7.PerformLayout()
        CType(Me.lbl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFinish, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl6.ResumeLayout(False)
        Me.pnl6.PerformLayout()
        CType(Me.lbl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl5.ResumeLayout(False)
        Me.pnl5.PerformLayout()
        CType(Me.lbl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl4.ResumeLayout(False)
        Me.pnl4.PerformLayout()
        CType(Me.lbl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl3.ResumeLayout(False)
        Me.pnl3.PerformLayout()
        CType(Me.lbl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl2.ResumeLayout(False)
        Me.pnl2.PerformLayout()
        CType(Me.lbl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl1.ResumeLayout(False)
        Me.pnl1.PerformLayout()
        CType(Me.lbl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl8.ResumeLayout(False)
        Me.pnl8.PerformLayout()
        CType(Me.lbl8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl7 As System.Windows.Forms.Panel
    Friend WithEvents lbl7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnFinish As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnl6 As System.Windows.Forms.Panel
    Friend WithEvents lbl6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btn6 As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnl5 As System.Windows.Forms.Panel
    Friend WithEvents lbl5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btn5 As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnl4 As System.Windows.Forms.Panel
    Friend WithEvents lbl4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btn4 As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnl3 As System.Windows.Forms.Panel
    Friend WithEvents lbl3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btn3 As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnl2 As System.Windows.Forms.Panel
    Friend WithEvents lbl2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btn2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnl1 As System.Windows.Forms.Panel
    Friend WithEvents lbl1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btn1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnl8 As System.Windows.Forms.Panel
    Friend WithEvents lbl8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btn8 As Telerik.WinControls.UI.RadButton
End Class
End Namespace
