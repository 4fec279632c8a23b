' Handles part of the main window: the collapsible side panels, the tooltip strip, the tutorial
' link, and the menu commands that open cheque and bank tools as tabs. Every tab-opening handler
' follows one pattern. It scans radMainForm's pages for a tab whose Text matches and selects it if
' found. Otherwise it docks radMainForm into SplitPanel2, sets showPanel1, increments pageIndex,
' and adds a new page hosting a freshly built form. The left and right panels collapse to a
' 25-pixel strip and are restored from that strip. Most handlers end in an empty Catch, so any
' failure is dropped silently.
Imports Telerik.WinControls.UI
Imports BL.BankAC
Imports System.Management
Imports ValmeRex.SubMain
Imports BL.Permission
Imports System.Runtime.InteropServices
Imports Telerik.WinControls.UI.Docking
Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Holds "Show" or "Hide" and mirrors My.Settings.ShowTutorial; only the two tutorial handlers
    ''' below assign it here.
    ''' </summary>
    Public showTutorial As String
    ''' <summary>
    ''' Caption that lblsp3_Paint_1 draws vertically on the right-panel strip.
    ''' </summary>
    Dim strtext As String

    ''' <summary>
    ''' Controls declared WithEvents so their handlers can bind by name; lblsp3 and lblsp1 are the
    ''' thin strips shown when the right or left panel is collapsed.
    ''' </summary>
    Friend WithEvents lblsp3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbltooltipclose As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblVideoLinks As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblsp1 As Telerik.WinControls.UI.RadLabel

    ''' <summary>
    ''' Hover feedback for the bank-account tree, which runs on every mouse move over a node.
    ''' </summary>
    Private Sub tvBankAccount_NodeMouseMove(ByVal sender As Object, ByVal e As RadTreeViewMouseEventArgs)
        Try
            Dim bColor As Color = Color.FromArgb(255, 220, 118)
            ' The "Add New Bank Account" node acts like a button, so it gets a hand cursor and an
            ' explanatory tooltip instead of a highlight.
            If (e.Node.Text = "Add New Bank Account") Then
                Me.Cursor = Cursors.Hand
                e.Node.ToolTipText = "Click to add a new bank account."
            End If
            ' Every other node gets all four gradient colours set to the same amber, giving a flat
            ' highlight rather than a gradient.
            If (e.Node.Text <> "Add New Bank Account") Then
                e.Node.BackColor = bColor
                e.Node.BackColor2 = bColor
                e.Node.BackColor3 = bColor
                e.Node.BackColor4 = bColor
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lnklblVideo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            ' Opens the product preview page with the system's default handler for web addresses.
            System.Diagnostics.Process.Start("http://www.vendor.example/preview-cheque-printing-software.shtml")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lbltooltipclose_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Hiding needs confirmation because the only way back is the Show ToolTips menu item
            ' handled just below.
            If MessageBox.Show("You want to close tooltip text? If you want to see tooltip again, click Configuration and select Show ToolTips.", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                lblToolTipText.Visible = False
                ' Padding is reset to zero on all three panels so they reclaim the strip the
                ' tooltip label occupied.
                Dim p As New System.Windows.Forms.Padding
                p.All = 0
                SplitPanel1.Padding = p
                SplitPanel2.Padding = p
                SplitPanel3.Padding = p
                showTooltip = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reverses lbltooltipclose_Click: shows the label again and restores the flag.
    ''' </summary>
    Private Sub ShowTooltipsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            lblToolTipText.Visible = True
            showTooltip = True
            Dim p As New System.Windows.Forms.Padding
            ' A 30-pixel top padding on each panel keeps room above the panel contents for
            ' lblToolTipText; left, right and bottom stay at 0.
            p.Top = 30
            p.Bottom = 0
            p.Left = 0
            p.Right = 0
            SplitPanel1.Padding = p
            SplitPanel2.Padding = p
            SplitPanel3.Padding = p
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lbltooltipclose_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.lbltooltipclose.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lbltooltipclose_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            Me.lbltooltipclose.Cursor = Cursors.Hand
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblsp3_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.lblsp3.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblsp3_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            Me.lblsp3.Cursor = Cursors.Hand
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Paints the right panel's collapsed strip with a vertical caption and a toggle image.
    ''' </summary>
    Private Sub lblsp3_Paint_1(ByVal sender As Object, ByVal e As PaintEventArgs)
        Try
            ' Moving the origin to half the label height and rotating by 270 degrees makes the
            ' text run bottom-to-top from the strip's middle; for example, a 400-pixel-high label
            ' starts the caption at y = 200.
            e.Graphics.TranslateTransform(0, CType((Me.lblsp3.Height / 2), Single))
            e.Graphics.RotateTransform(270)
            Using captionFont As New Font("Tahoma", 9, FontStyle.Bold)
                e.Graphics.DrawString(strtext, captionFont, Brushes.Black, 0, 0)
            End Using
            Dim RightToggle As Image
            ' The image is read from the Image folder beside the executable on each paint; if it
            ' is missing, Image.FromFile throws and the empty Catch leaves only the caption drawn.
            RightToggle = Image.FromFile(Application.StartupPath & "/Image/ToggleRight1.png")
            Using RightToggle
                Dim g As Graphics
                g = Graphics.FromImage(RightToggle)
                Using fillBrush As New SolidBrush(Color.Transparent)
                    g.FillRectangle(fillBrush, 100, 50, 100, 100)
                End Using
                ' The point (390, 2) is interpreted in the rotated space set up above, so it is
                ' measured along the caption direction rather than across the strip.
                e.Graphics.DrawImage(RightToggle, New System.Drawing.PointF(390, 2))
                g.Dispose()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A width under 26 means the panel is collapsed to the 25-pixel strip set by
    ''' btnStatistic_Click; for example, 25 &lt; 26 restores it to 150 pixels, while any wider panel
    ''' is left as is.
    ''' </summary>
    Private Sub lblsp3_Click(ByVal sender As Object, ByVal e As EventArgs)
        If SplitPanel3.Width < 26 Then
            SplitPanel3.SizeInfo.AbsoluteSize = New System.Drawing.Size(150, Me.Height)
        End If
    End Sub

    Private Sub btnStatistic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Collapses the right panel to a 25-pixel strip; lblsp3_Click is the matching expand.
        SplitPanel3.SizeInfo.AbsoluteSize = New System.Drawing.Size(25, Me.Height)
    End Sub

    ''' <summary>
    ''' Opens the reconciliation tool as a tab, or focuses it if already open.
    ''' </summary>
    Private Sub BankReconciliationToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim TabPageObj1 As New Telerik.WinControls.UI.RadPageViewPage

            Dim frmBankRecon1 As New frmBankRecon

            ' Duplicate tabs are prevented by matching the visible Text, so this string must stay
            ' identical to the Text assigned below.
            For Each a As RadPageViewPage In radMainForm.Pages
                If a.Text = "Bank Reconciliation" Then
                    radMainForm.SelectedPage = a
                    Exit Sub
                End If
            Next

            ' radMainForm is placed into SplitPanel2 before the page is added.
            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1

            TabPageObj1.Name = "tbBankReconciliation"
            TabPageObj1.Text = "Bank Reconciliation"
            TabPageObj1.BackgroundImage = My.Resources.qsfModuleTop2

            radMainForm.Pages.Add(TabPageObj1) : radMainForm.SelectedPage = TabPageObj1
            ' The hosted form is docked to fill so it resizes with the tab.
            frmBankRecon1.Dock = DockStyle.Fill : TabPageObj1.Controls.Add(frmBankRecon1)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same tab pattern for the reconciled bank-wise report; the lookup text and page Text must
    ''' match exactly.
    ''' </summary>
    Private Sub BankReconciliationToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim TabPageObj1 As New Telerik.WinControls.UI.RadPageViewPage

            Dim BankWiseReconciled As New frmBankRecon_Rpt

            For Each a As RadPageViewPage In radMainForm.Pages
                If a.Text = "Bank-Wise Report (Reconciled)" Then
                    radMainForm.SelectedPage = a
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1

            TabPageObj1.Name = "tbBankWiseReportReconciled"
            TabPageObj1.Text = "Bank-Wise Report (Reconciled)"
            TabPageObj1.BackgroundImage = My.Resources.qsfModuleTop2

            radMainForm.Pages.Add(TabPageObj1) : radMainForm.SelectedPage = TabPageObj1
            BankWiseReconciled.Dock = DockStyle.Fill : TabPageObj1.Controls.Add(BankWiseReconciled)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lblVideoLinks_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblVideoLinks_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            Me.Cursor = Cursors.Hand
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Calls clsMemoryManagement.FlushMemory on each tick; from then on the interval is forced to
    ''' 1000 ms, whatever it started at.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            clsMemoryManagement.FlushMemory()
            Timer1.Interval = 1000
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LikeInFBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Opens a social-network like-button page in the default browser; failures such as no
            ' registered handler are swallowed.
            Process.Start("http://www.facebook.com/plugins/like.php?href=https%3A%2F%2Fwww.facebook.com%2Fexamplevendorpage++&send=false&layout=button_count&width=450&show_faces=false&action=like&colorscheme=light&font&height=21")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens or focuses the "Print Last Cheque" tab using the shared lookup-then-create pattern.
    ''' </summary>
    Private Sub PrintLastChequeToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim TabPageObj1 As New Telerik.WinControls.UI.RadPageViewPage

            Dim frmLastChequePrinting1 As New frmLastChequePrinting

            For Each a As RadPageViewPage In radMainForm.Pages
                If a.Text = "Print Last Cheque" Then
                    radMainForm.SelectedPage = a
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1

            TabPageObj1.Name = "tbPrintLastCheque"
            TabPageObj1.Text = "Print Last Cheque"
            TabPageObj1.BackgroundImage = My.Resources.qsfModuleTop2

            radMainForm.Pages.Add(TabPageObj1) : radMainForm.SelectedPage = TabPageObj1
            frmLastChequePrinting1.Dock = DockStyle.Fill : TabPageObj1.Controls.Add(frmLastChequePrinting1)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens or focuses the "Batch Printing" tab; the host form is frmBatchPrinting.
    ''' </summary>
    Private Sub BatchPrintingToolStripMenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim TabPageObj1 As New Telerik.WinControls.UI.RadPageViewPage
            Dim frmBatchPrinting1 As New frmBatchPrinting

            For Each a As RadPageViewPage In radMainForm.Pages
                If a.Text = "Batch Printing" Then
                    radMainForm.SelectedPage = a
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1

            TabPageObj1.Name = "tbBatchPrinting"
            TabPageObj1.Text = "Batch Printing"
            TabPageObj1.BackgroundImage = My.Resources.qsfModuleTop2

            radMainForm.Pages.Add(TabPageObj1) : radMainForm.SelectedPage = TabPageObj1
            frmBatchPrinting1.Dock = DockStyle.Fill : TabPageObj1.Controls.Add(frmBatchPrinting1)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The menu item is labelled as editing, but the tab is titled "Manage Cheque", and that title
    ''' is what the duplicate check compares.
    ''' </summary>
    Private Sub EditChequeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim TabPageObj1 As New Telerik.WinControls.UI.RadPageViewPage

            Dim frmEditCheque1 As New frmEditCheque

            For Each a As RadPageViewPage In radMainForm.Pages
                If a.Text = "Manage Cheque" Then
                    radMainForm.SelectedPage = a
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1

            TabPageObj1.Name = "tbManageCheque"
            TabPageObj1.Text = "Manage Cheque"
            TabPageObj1.BackgroundImage = My.Resources.qsfModuleTop2

            radMainForm.Pages.Add(TabPageObj1) : radMainForm.SelectedPage = TabPageObj1
            frmEditCheque1.Dock = DockStyle.Fill : TabPageObj1.Controls.Add(frmEditCheque1)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Lookup and page Text both use "Chqeue Template", so they match each other; renaming one
    ''' without the other would open a second tab on every click.
    ''' </summary>
    Private Sub ChequeTemplateToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim TabPageObj1 As New Telerik.WinControls.UI.RadPageViewPage

            Dim frmChqTemplate1 As New frmChqTemplate

            For Each a As RadPageViewPage In radMainForm.Pages
                If a.Text = "Chqeue Template" Then
                    radMainForm.SelectedPage = a
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1

            TabPageObj1.Name = "tbChqTemplate"
            TabPageObj1.Text = "Chqeue Template"
            TabPageObj1.BackgroundImage = My.Resources.qsfModuleTop2

            radMainForm.Pages.Add(TabPageObj1) : radMainForm.SelectedPage = TabPageObj1
            frmChqTemplate1.Dock = DockStyle.Fill : TabPageObj1.Controls.Add(frmChqTemplate1)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens or focuses the "Setup Printer" tab hosting frmDefaultPrinter.
    ''' </summary>
    Private Sub SetupPrinterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim TabPageObj1 As New Telerik.WinControls.UI.RadPageViewPage

            Dim frmDefaultPrinter1 As New frmDefaultPrinter

            For Each a As RadPageViewPage In radMainForm.Pages
                If a.Text = "Setup Printer" Then
                    radMainForm.SelectedPage = a
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1

            TabPageObj1.Name = "tbSetupPrinter"
            TabPageObj1.Text = "Setup Printer"
            TabPageObj1.BackgroundImage = My.Resources.qsfModuleTop2

            radMainForm.Pages.Add(TabPageObj1) : radMainForm.SelectedPage = TabPageObj1
            frmDefaultPrinter1.Dock = DockStyle.Fill : TabPageObj1.Controls.Add(frmDefaultPrinter1)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clicking the tutorial label opens the same preview page as lnklblVideo_LinkClicked.
    ''' </summary>
    Private Sub lblVideoLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            System.Diagnostics.Process.Start("http://www.vendor.example/preview-cheque-printing-software.shtml")
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Hides the tutorial link and saves "Hide" immediately, so the choice survives a restart;
    ''' ShowTutorialLinkToolStripMenuItem_Click is the way back.
    ''' </summary>
    Private Sub lblCloseTutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblVideoLinks.Hide()
        showTutorial = "Hide" : My.Settings.ShowTutorial = "Hide" : My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Re-shows the tutorial link and saves "Show" so the next start shows it too.
    ''' </summary>
    Private Sub ShowTutorialLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblVideoLinks.Show()
        showTutorial = "Show" : My.Settings.ShowTutorial = "Show" : My.Settings.Save()

    End Sub

    Private Sub lblCloseTutorial_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lblCloseTutorial_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Cursor = Cursors.Hand
    End Sub
    ''' <summary>
    ''' Opens or focuses the withdrawal voucher report tab, hosted by frmVoucherTax.
    ''' </summary>
    Private Sub WithdrawalVoucherReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim TabPageObj1 As New Telerik.WinControls.UI.RadPageViewPage

            Dim frmVoucherReport As New frmVoucherTax

            For Each a As RadPageViewPage In radMainForm.Pages
                If a.Text = "Withdrawal (Voucher) Report" Then
                    radMainForm.SelectedPage = a
                    Exit Sub
                End If
            Next

            SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = DockStyle.Fill
            showPanel1 = True
            pageIndex += 1

            TabPageObj1.Name = "tbWithdrawalVoucherReport"
            TabPageObj1.Text = "Withdrawal (Voucher) Report"
            TabPageObj1.BackgroundImage = My.Resources.qsfModuleTop2

            radMainForm.Pages.Add(TabPageObj1) : radMainForm.SelectedPage = TabPageObj1
            frmVoucherReport.Dock = DockStyle.Fill : TabPageObj1.Controls.Add(frmVoucherReport)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Collapses the left panel to a 25-pixel strip; lblsp1_Click restores it.
    ''' </summary>
    Private Sub btnActiveBanks_Click(ByVal sender As Object, ByVal e As EventArgs)
        SplitPanel1.SizeInfo.AbsoluteSize = New System.Drawing.Size(25, Me.Height)
    End Sub
    ''' <summary>
    ''' Every width change of the left panel, including collapse and expand, is passed on to
    ''' change_SplitPanel1.
    ''' </summary>
    Private Sub SplitPanel1_SizeChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            change_SplitPanel1()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Restores the left panel to 200 pixels only when it is at the collapsed 25-pixel width, since
    ''' 25 &lt; 26.
    ''' </summary>
    Private Sub lblsp1_Click(ByVal sender As Object, ByVal e As EventArgs)
        If SplitPanel1.Width < 26 Then
            SplitPanel1.SizeInfo.AbsoluteSize = New System.Drawing.Size(200, Me.Height)
        End If
    End Sub

    Private Sub lblsp1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.lblsp1.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblsp1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            Me.lblsp1.Cursor = Cursors.Hand
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same rotated drawing as lblsp1's right-hand counterpart, but with the fixed caption "ACTIVE
    ''' BANKS" and the left toggle image.
    ''' </summary>
    Private Sub lblsp1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Try
            e.Graphics.TranslateTransform(0, CType((Me.lblsp1.Height / 2), Single))
            e.Graphics.RotateTransform(270)
            Using captionFont As New Font("Tahoma", 9, FontStyle.Bold)
                e.Graphics.DrawString("ACTIVE BANKS", captionFont, Brushes.Black, 0, 0)
            End Using
            Dim LeftToggle As Image
            LeftToggle = Image.FromFile(Application.StartupPath & "/Image/ToggleLeft1.png")
            Using LeftToggle
                Dim g As Graphics
                g = Graphics.FromImage(LeftToggle)
                ' The black square is painted onto the loaded image copy before it is drawn on the
                ' label.
                Using fillBrush As New SolidBrush(Color.Black)
                    g.FillRectangle(fillBrush, 100, 50, 100, 100)
                End Using
                e.Graphics.DrawImage(LeftToggle, New System.Drawing.PointF(390, 2))
                g.Dispose()
            End Using
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
