Namespace GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupDB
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackupDB))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtBackupDB = New Telerik.WinControls.UI.RadTextBox()
        Me.RoundRectShape1 = New Telerik.WinControls.RoundRectShape(Me.components)
        Me.txtDBLocation = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.btnBrowse = New Telerik.WinControls.UI.RadButton()
        Me.pButton = New System.Windows.Forms.Panel()
        Me.btnBackup = New Telerik.WinControls.UI.RadButton()
        Me.btnClose = New Telerik.WinControls.UI.RadButton()
        Me.pBody = New System.Windows.Forms.Panel()
        Me.saveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBackupDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.btnBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBody.SuspendLayout()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'RadLabel1
        '
        Me.RadLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel1.ForeColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.RadLabel1, "RadLabel1")
        Me.RadLabel1.Name = "RadLabel1"
        '
        '
        '
        Me.RadLabel1.RootElement.AccessibleDescription = resources.GetString("RadLabel1.RootElement.AccessibleDescription")
        Me.RadLabel1.RootElement.AccessibleName = resources.GetString("RadLabel1.RootElement.AccessibleName")
        Me.RadLabel1.RootElement.Alignment = CType(resources.GetObject("RadLabel1.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel1.RootElement.AngleTransform = CType(resources.GetObject("RadLabel1.RootElement.AngleTransform"), Single)
        Me.RadLabel1.RootElement.FlipText = CType(resources.GetObject("RadLabel1.RootElement.FlipText"), Boolean)
        Me.RadLabel1.RootElement.ForeColor = System.Drawing.Color.DimGray
        Me.RadLabel1.RootElement.Margin = CType(resources.GetObject("RadLabel1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel1.RootElement.Padding = CType(resources.GetObject("RadLabel1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel1.RootElement.Text = resources.GetString("RadLabel1.RootElement.Text")
        Me.RadLabel1.RootElement.TextOrientation = CType(resources.GetObject("RadLabel1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'txtBackupDB
        '
        resources.ApplyResources(Me.txtBackupDB, "txtBackupDB")
        Me.txtBackupDB.Name = "txtBackupDB"
        '
        '
        '
        Me.txtBackupDB.RootElement.AccessibleDescription = resources.GetString("txtBackupDB.RootElement.AccessibleDescription")
        Me.txtBackupDB.RootElement.AccessibleName = resources.GetString("txtBackupDB.RootElement.AccessibleName")
        Me.txtBackupDB.RootElement.Alignment = CType(resources.GetObject("txtBackupDB.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtBackupDB.RootElement.AngleTransform = CType(resources.GetObject("txtBackupDB.RootElement.AngleTransform"), Single)
        Me.txtBackupDB.RootElement.FlipText = CType(resources.GetObject("txtBackupDB.RootElement.FlipText"), Boolean)
        Me.txtBackupDB.RootElement.Margin = CType(resources.GetObject("txtBackupDB.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtBackupDB.RootElement.Padding = CType(resources.GetObject("txtBackupDB.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtBackupDB.RootElement.Text = resources.GetString("txtBackupDB.RootElement.Text")
        Me.txtBackupDB.RootElement.TextOrientation = CType(resources.GetObject("txtBackupDB.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtBackupDB.TabStop = False
        CType(Me.txtBackupDB.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text")
        CType(Me.txtBackupDB.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'txtDBLocation
        '
        resources.ApplyResources(Me.txtDBLocation, "txtDBLocation")
        Me.txtDBLocation.Name = "txtDBLocation"
        '
        '
        '
        Me.txtDBLocation.RootElement.AccessibleDescription = resources.GetString("txtDBLocation.RootElement.AccessibleDescription")
        Me.txtDBLocation.RootElement.AccessibleName = resources.GetString("txtDBLocation.RootElement.AccessibleName")
        Me.txtDBLocation.RootElement.Alignment = CType(resources.GetObject("txtDBLocation.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.txtDBLocation.RootElement.AngleTransform = CType(resources.GetObject("txtDBLocation.RootElement.AngleTransform"), Single)
        Me.txtDBLocation.RootElement.FlipText = CType(resources.GetObject("txtDBLocation.RootElement.FlipText"), Boolean)
        Me.txtDBLocation.RootElement.Margin = CType(resources.GetObject("txtDBLocation.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.txtDBLocation.RootElement.Padding = CType(resources.GetObject("txtDBLocation.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.txtDBLocation.RootElement.Text = resources.GetString("txtDBLocation.RootElement.Text")
        Me.txtDBLocation.RootElement.TextOrientation = CType(resources.GetObject("txtDBLocation.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.txtDBLocation.TabStop = False
        CType(Me.txtDBLocation.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Text = resources.GetString("resource.Text1")
        CType(Me.txtDBLocation.GetChildAt(0), Telerik.WinControls.UI.RadTextBoxElement).Shape = Me.RoundRectShape1
        '
        'RadLabel2
        '
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel2.ForeColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.RadLabel2, "RadLabel2")
        Me.RadLabel2.Name = "RadLabel2"
        '
        '
        '
        Me.RadLabel2.RootElement.AccessibleDescription = resources.GetString("RadLabel2.RootElement.AccessibleDescription")
        Me.RadLabel2.RootElement.AccessibleName = resources.GetString("RadLabel2.RootElement.AccessibleName")
        Me.RadLabel2.RootElement.Alignment = CType(resources.GetObject("RadLabel2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel2.RootElement.AngleTransform = CType(resources.GetObject("RadLabel2.RootElement.AngleTransform"), Single)
        Me.RadLabel2.RootElement.FlipText = CType(resources.GetObject("RadLabel2.RootElement.FlipText"), Boolean)
        Me.RadLabel2.RootElement.ForeColor = System.Drawing.Color.DimGray
        Me.RadLabel2.RootElement.Margin = CType(resources.GetObject("RadLabel2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel2.RootElement.Padding = CType(resources.GetObject("RadLabel2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel2.RootElement.Text = resources.GetString("RadLabel2.RootElement.Text")
        Me.RadLabel2.RootElement.TextOrientation = CType(resources.GetObject("RadLabel2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnBrowse
        '
        resources.ApplyResources(Me.btnBrowse, "btnBrowse")
        Me.btnBrowse.Name = "btnBrowse"
        '
        '
        '
        Me.btnBrowse.RootElement.AccessibleDescription = resources.GetString("btnBrowse.RootElement.AccessibleDescription")
        Me.btnBrowse.RootElement.AccessibleName = resources.GetString("btnBrowse.RootElement.AccessibleName")
        Me.btnBrowse.RootElement.Alignment = CType(resources.GetObject("btnBrowse.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnBrowse.RootElement.AngleTransform = CType(resources.GetObject("btnBrowse.RootElement.AngleTransform"), Single)
        Me.btnBrowse.RootElement.FlipText = CType(resources.GetObject("btnBrowse.RootElement.FlipText"), Boolean)
        Me.btnBrowse.RootElement.Margin = CType(resources.GetObject("btnBrowse.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnBrowse.RootElement.Padding = CType(resources.GetObject("btnBrowse.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnBrowse.RootElement.Text = resources.GetString("btnBrowse.RootElement.Text")
        Me.btnBrowse.RootElement.TextOrientation = CType(resources.GetObject("btnBrowse.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'pButton
        '
        Me.pButton.BackColor = System.Drawing.Color.Transparent
        Me.pButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pButton.Controls.Add(Me.btnBackup)
        Me.pButton.Controls.Add(Me.btnClose)
        resources.ApplyResources(Me.pButton, "pButton")
        Me.pButton.Name = "pButton"
        '
        'btnBackup
        '
        Me.btnBackup.AllowShowFocusCues = False
        resources.ApplyResources(Me.btnBackup, "btnBackup")
        Me.btnBackup.Name = "btnBackup"
        '
        '
        '
        Me.btnBackup.RootElement.AccessibleDescription = resources.GetString("btnBackup.RootElement.AccessibleDescription")
        Me.btnBackup.RootElement.AccessibleName = resources.GetString("btnBackup.RootElement.AccessibleName")
        Me.btnBackup.RootElement.Alignment = CType(resources.GetObject("btnBackup.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnBackup.RootElement.AngleTransform = CType(resources.GetObject("btnBackup.RootElement.AngleTransform"), Single)
        Me.btnBackup.RootElement.FlipText = CType(resources.GetObject("btnBackup.RootElement.FlipText"), Boolean)
        Me.btnBackup.RootElement.Margin = CType(resources.GetObject("btnBackup.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnBackup.RootElement.Padding = CType(resources.GetObject("btnBackup.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnBackup.RootElement.Text = resources.GetString("btnBackup.RootElement.Text")
        Me.btnBackup.RootElement.TextOrientation = CType(resources.GetObject("btnBackup.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnBackup.TabStop = False
        Me.btnBackup.ThemeName = "ControlDefault"
        CType(Me.btnBackup.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text2")
        CType(Me.btnBackup.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'btnClose
        '
        Me.btnClose.AllowShowFocusCues = False
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        '
        '
        '
        Me.btnClose.RootElement.AccessibleDescription = resources.GetString("btnClose.RootElement.AccessibleDescription")
        Me.btnClose.RootElement.AccessibleName = resources.GetString("btnClose.RootElement.AccessibleName")
        Me.btnClose.RootElement.Alignment = CType(resources.GetObject("btnClose.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnClose.RootElement.AngleTransform = CType(resources.GetObject("btnClose.RootElement.AngleTransform"), Single)
        Me.btnClose.RootElement.FlipText = CType(resources.GetObject("btnClose.RootElement.FlipText"), Boolean)
        Me.btnClose.RootElement.Margin = CType(resources.GetObject("btnClose.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Padding = CType(resources.GetObject("btnClose.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnClose.RootElement.Text = resources.GetString("btnClose.RootElement.Text")
        Me.btnClose.RootElement.TextOrientation = CType(resources.GetObject("btnClose.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnClose.TabStop = False
        Me.btnClose.ThemeName = "ControlDefault"
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text3")
        CType(Me.btnClose.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'pBody
        '
        Me.pBody.BackColor = System.Drawing.Color.Transparent
        Me.pBody.Controls.Add(Me.RadLabel1)
        Me.pBody.Controls.Add(Me.txtBackupDB)
        Me.pBody.Controls.Add(Me.btnBrowse)
        Me.pBody.Controls.Add(Me.RadLabel2)
        Me.pBody.Controls.Add(Me.txtDBLocation)
        resources.ApplyResources(Me.pBody, "pBody")
        Me.pBody.Name = "pBody"
        '
        'lblHearder2
        '
        resources.ApplyResources(Me.lblHearder2, "lblHearder2")
        Me.lblHearder2.BackColor = System.Drawing.Color.Transparent
        Me.lblHearder2.ForeColor = System.Drawing.Color.Black
        Me.lblHearder2.Name = "lblHearder2"
        '
        '
        '
        Me.lblHearder2.RootElement.AccessibleDescription = resources.GetString("lblHearder2.RootElement.AccessibleDescription")
        Me.lblHearder2.RootElement.AccessibleName = resources.GetString("lblHearder2.RootElement.AccessibleName")
        Me.lblHearder2.RootElement.Alignment = CType(resources.GetObject("lblHearder2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblHearder2.RootElement.AngleTransform = CType(resources.GetObject("lblHearder2.RootElement.AngleTransform"), Single)
        Me.lblHearder2.RootElement.FlipText = CType(resources.GetObject("lblHearder2.RootElement.FlipText"), Boolean)
        Me.lblHearder2.RootElement.ForeColor = System.Drawing.Color.Black
        Me.lblHearder2.RootElement.Margin = CType(resources.GetObject("lblHearder2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblHearder2.RootElement.Padding = CType(resources.GetObject("lblHearder2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblHearder2.RootElement.Text = resources.GetString("lblHearder2.RootElement.Text")
        Me.lblHearder2.RootElement.TextOrientation = CType(resources.GetObject("lblHearder2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'lblHeader1
        '
        resources.ApplyResources(Me.lblHeader1, "lblHeader1")
        Me.lblHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader1.ForeColor = System.Drawing.Color.Black
        Me.lblHeader1.Name = "lblHeader1"
        '
        'frmBackupDB
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.pBody)
        Me.Controls.Add(Me.pButton)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "frmBackupDB"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBackupDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        CType(Me.btnBackup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBody.ResumeLayout(False)
        Me.pBody.PerformLayout()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBackupDB As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
    Friend WithEvents txtDBLocation As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents pButton As System.Windows.Forms.Panel
    Friend WithEvents btnBackup As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnClose As Telerik.WinControls.UI.RadButton
    Friend WithEvents pBody As System.Windows.Forms.Panel
    Friend WithEvents saveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label

End Class
End Namespace
