Namespace ValmeRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmACCat_Rpt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmACCat_Rpt))
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
        Me.rdlcViewer = New Microsoft.Reporting.WinForms.ReportViewer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel
        Me.ddlACCat = New Telerik.WinControls.UI.RadDropDownList
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel
        Me.dtFromDate = New Telerik.WinControls.UI.RadDateTimePicker
        Me.dtToDate = New Telerik.WinControls.UI.RadDateTimePicker
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel
        Me.btnGenerate = New Telerik.WinControls.UI.RadButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblHeader1 = New System.Windows.Forms.Label
        Me.lblHearder2 = New Telerik.WinControls.UI.RadLabel
        Me.Panel1.SuspendLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlACCat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFromDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtToDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGenerate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rdlcViewer
        '
        resources.ApplyResources(Me.rdlcViewer, "rdlcViewer")
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Nothing
        Me.rdlcViewer.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rdlcViewer.LocalReport.ReportEmbeddedResource = "GUI.Report1.rdlc"
        Me.rdlcViewer.Name = "rdlcViewer"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.RadLabel1)
        Me.Panel1.Controls.Add(Me.ddlACCat)
        Me.Panel1.Controls.Add(Me.RadLabel4)
        Me.Panel1.Controls.Add(Me.dtFromDate)
        Me.Panel1.Controls.Add(Me.dtToDate)
        Me.Panel1.Controls.Add(Me.RadLabel2)
        Me.Panel1.Controls.Add(Me.btnGenerate)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'RadLabel1
        '
        Me.RadLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel1.ForeColor = System.Drawing.Color.Gray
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
        Me.RadLabel1.RootElement.Margin = CType(resources.GetObject("RadLabel1.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel1.RootElement.Padding = CType(resources.GetObject("RadLabel1.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel1.RootElement.Text = resources.GetString("RadLabel1.RootElement.Text")
        Me.RadLabel1.RootElement.TextOrientation = CType(resources.GetObject("RadLabel1.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'ddlACCat
        '
        Me.ddlACCat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ddlACCat.DropDownAnimationEnabled = True
        resources.ApplyResources(Me.ddlACCat, "ddlACCat")
        Me.ddlACCat.Name = "ddlACCat"
        '
        '
        '
        Me.ddlACCat.RootElement.AccessibleDescription = resources.GetString("ddlACCat.RootElement.AccessibleDescription")
        Me.ddlACCat.RootElement.AccessibleName = resources.GetString("ddlACCat.RootElement.AccessibleName")
        Me.ddlACCat.RootElement.Alignment = CType(resources.GetObject("ddlACCat.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.ddlACCat.RootElement.AngleTransform = CType(resources.GetObject("ddlACCat.RootElement.AngleTransform"), Single)
        Me.ddlACCat.RootElement.FlipText = CType(resources.GetObject("ddlACCat.RootElement.FlipText"), Boolean)
        Me.ddlACCat.RootElement.Margin = CType(resources.GetObject("ddlACCat.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.ddlACCat.RootElement.Padding = CType(resources.GetObject("ddlACCat.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.ddlACCat.RootElement.Text = resources.GetString("ddlACCat.RootElement.Text")
        Me.ddlACCat.RootElement.TextOrientation = CType(resources.GetObject("ddlACCat.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.ddlACCat.ShowImageInEditorArea = True
        '
        'RadLabel4
        '
        Me.RadLabel4.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel4.ForeColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.RadLabel4, "RadLabel4")
        Me.RadLabel4.Name = "RadLabel4"
        '
        '
        '
        Me.RadLabel4.RootElement.AccessibleDescription = resources.GetString("RadLabel4.RootElement.AccessibleDescription")
        Me.RadLabel4.RootElement.AccessibleName = resources.GetString("RadLabel4.RootElement.AccessibleName")
        Me.RadLabel4.RootElement.Alignment = CType(resources.GetObject("RadLabel4.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.RadLabel4.RootElement.AngleTransform = CType(resources.GetObject("RadLabel4.RootElement.AngleTransform"), Single)
        Me.RadLabel4.RootElement.FlipText = CType(resources.GetObject("RadLabel4.RootElement.FlipText"), Boolean)
        Me.RadLabel4.RootElement.Margin = CType(resources.GetObject("RadLabel4.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel4.RootElement.Padding = CType(resources.GetObject("RadLabel4.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel4.RootElement.Text = resources.GetString("RadLabel4.RootElement.Text")
        Me.RadLabel4.RootElement.TextOrientation = CType(resources.GetObject("RadLabel4.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'dtFromDate
        '
        resources.ApplyResources(Me.dtFromDate, "dtFromDate")
        Me.dtFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFromDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtFromDate.MinDate = New Date(CType(0, Long))
        Me.dtFromDate.Name = "dtFromDate"
        Me.dtFromDate.NullableValue = New Date(2011, 11, 24, 17, 18, 31, 31)
        Me.dtFromDate.NullDate = New Date(CType(0, Long))
        '
        '
        '
        Me.dtFromDate.RootElement.AccessibleDescription = resources.GetString("dtFromDate.RootElement.AccessibleDescription")
        Me.dtFromDate.RootElement.AccessibleName = resources.GetString("dtFromDate.RootElement.AccessibleName")
        Me.dtFromDate.RootElement.Alignment = CType(resources.GetObject("dtFromDate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.dtFromDate.RootElement.AngleTransform = CType(resources.GetObject("dtFromDate.RootElement.AngleTransform"), Single)
        Me.dtFromDate.RootElement.FlipText = CType(resources.GetObject("dtFromDate.RootElement.FlipText"), Boolean)
        Me.dtFromDate.RootElement.Margin = CType(resources.GetObject("dtFromDate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.dtFromDate.RootElement.Padding = CType(resources.GetObject("dtFromDate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.dtFromDate.RootElement.Text = resources.GetString("dtFromDate.RootElement.Text")
        Me.dtFromDate.RootElement.TextOrientation = CType(resources.GetObject("dtFromDate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.dtFromDate.TabStop = False
        Me.dtFromDate.Value = New Date(2011, 11, 24, 17, 18, 31, 31)
        '
        'dtToDate
        '
        resources.ApplyResources(Me.dtToDate, "dtToDate")
        Me.dtToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtToDate.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtToDate.MinDate = New Date(CType(0, Long))
        Me.dtToDate.Name = "dtToDate"
        Me.dtToDate.NullableValue = New Date(2011, 11, 24, 17, 18, 31, 31)
        Me.dtToDate.NullDate = New Date(CType(0, Long))
        '
        '
        '
        Me.dtToDate.RootElement.AccessibleDescription = resources.GetString("dtToDate.RootElement.AccessibleDescription")
        Me.dtToDate.RootElement.AccessibleName = resources.GetString("dtToDate.RootElement.AccessibleName")
        Me.dtToDate.RootElement.Alignment = CType(resources.GetObject("dtToDate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.dtToDate.RootElement.AngleTransform = CType(resources.GetObject("dtToDate.RootElement.AngleTransform"), Single)
        Me.dtToDate.RootElement.FlipText = CType(resources.GetObject("dtToDate.RootElement.FlipText"), Boolean)
        Me.dtToDate.RootElement.Margin = CType(resources.GetObject("dtToDate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.dtToDate.RootElement.Padding = CType(resources.GetObject("dtToDate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.dtToDate.RootElement.Text = resources.GetString("dtToDate.RootElement.Text")
        Me.dtToDate.RootElement.TextOrientation = CType(resources.GetObject("dtToDate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.dtToDate.TabStop = False
        Me.dtToDate.Value = New Date(2011, 11, 24, 17, 18, 31, 31)
        '
        'RadLabel2
        '
        Me.RadLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RadLabel2.ForeColor = System.Drawing.Color.Gray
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
        Me.RadLabel2.RootElement.Margin = CType(resources.GetObject("RadLabel2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.RadLabel2.RootElement.Padding = CType(resources.GetObject("RadLabel2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.RadLabel2.RootElement.Text = resources.GetString("RadLabel2.RootElement.Text")
        Me.RadLabel2.RootElement.TextOrientation = CType(resources.GetObject("RadLabel2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'btnGenerate
        '
        resources.ApplyResources(Me.btnGenerate, "btnGenerate")
        Me.btnGenerate.Name = "btnGenerate"
        '
        '
        '
        Me.btnGenerate.RootElement.AccessibleDescription = resources.GetString("btnGenerate.RootElement.AccessibleDescription")
        Me.btnGenerate.RootElement.AccessibleName = resources.GetString("btnGenerate.RootElement.AccessibleName")
        Me.btnGenerate.RootElement.Alignment = CType(resources.GetObject("btnGenerate.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.btnGenerate.RootElement.AngleTransform = CType(resources.GetObject("btnGenerate.RootElement.AngleTransform"), Single)
        Me.btnGenerate.RootElement.FlipText = CType(resources.GetObject("btnGenerate.RootElement.FlipText"), Boolean)
        Me.btnGenerate.RootElement.Margin = CType(resources.GetObject("btnGenerate.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.btnGenerate.RootElement.Padding = CType(resources.GetObject("btnGenerate.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.btnGenerate.RootElement.Text = resources.GetString("btnGenerate.RootElement.Text")
        Me.btnGenerate.RootElement.TextOrientation = CType(resources.GetObject("btnGenerate.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        Me.btnGenerate.ThemeName = "ControlDefault"
        CType(Me.btnGenerate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = resources.GetString("resource.Text")
        CType(Me.btnGenerate.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Shape = Nothing
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'lblHeader1
        '
        resources.ApplyResources(Me.lblHeader1, "lblHeader1")
        Me.lblHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader1.Name = "lblHeader1"
        '
        'lblHearder2
        '
        Me.lblHearder2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblHearder2, "lblHearder2")
        Me.lblHearder2.Name = "lblHearder2"
        '
        '
        '
        Me.lblHearder2.RootElement.AccessibleDescription = resources.GetString("lblHearder2.RootElement.AccessibleDescription")
        Me.lblHearder2.RootElement.AccessibleName = resources.GetString("lblHearder2.RootElement.AccessibleName")
        Me.lblHearder2.RootElement.Alignment = CType(resources.GetObject("lblHearder2.RootElement.Alignment"), System.Drawing.ContentAlignment)
        Me.lblHearder2.RootElement.AngleTransform = CType(resources.GetObject("lblHearder2.RootElement.AngleTransform"), Single)
        Me.lblHearder2.RootElement.FlipText = CType(resources.GetObject("lblHearder2.RootElement.FlipText"), Boolean)
        Me.lblHearder2.RootElement.Margin = CType(resources.GetObject("lblHearder2.RootElement.Margin"), System.Windows.Forms.Padding)
        Me.lblHearder2.RootElement.Padding = CType(resources.GetObject("lblHearder2.RootElement.Padding"), System.Windows.Forms.Padding)
        Me.lblHearder2.RootElement.Text = resources.GetString("lblHearder2.RootElement.Text")
        Me.lblHearder2.RootElement.TextOrientation = CType(resources.GetObject("lblHearder2.RootElement.TextOrientation"), System.Windows.Forms.Orientation)
        '
        'frmACCat_Rpt
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblHearder2)
        Me.Controls.Add(Me.lblHeader1)
        Me.Controls.Add(Me.rdlcViewer)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "frmACCat_Rpt"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlACCat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFromDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtToDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGenerate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHearder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rdlcViewer As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ddlACCat As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dtFromDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents dtToDate As Telerik.WinControls.UI.RadDateTimePicker
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnGenerate As Telerik.WinControls.UI.RadButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents lblHearder2 As Telerik.WinControls.UI.RadLabel

End Class
End Namespace
