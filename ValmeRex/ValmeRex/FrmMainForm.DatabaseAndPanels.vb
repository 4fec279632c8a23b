' Builds and switches the main window's workspaces. Menu handlers and the bank-account tree open
' Telerik pages inside radMainForm, which is re-hosted in SplitPanel2 each time. The view-mode and
' edition dropdowns change which side panels show and which rights apply. Panel 1 holds the bank
' tree and panel 3 the cheque summary; both fall back to a narrow labelled strip when under 26
' pixels wide. The shared showPanel1 flag, set to True whenever a page opens, decides whether
' panel 1 stays visible in either view mode.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports BL
Imports Modal
Imports ValmeRex.Common
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Management
Imports Telerik
Imports System.Collections.Generic
Imports Telerik.WinControls.UI.Docking
Imports System.Linq
Imports System.Windows.Forms
Namespace ValmeRex
Partial Public Class FrmMainForm
    Inherits Telerik.WinControls.UI.RadForm

#Region " Reset Database Code "

    ''' <summary>
    ''' Opens the Reset Database page once: if a page with that text already exists it is selected
    ''' and the method returns, so repeated clicks never stack duplicate pages.
    ''' </summary>
    Private Sub ResetDatabaseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Dim tabpage1 As Telerik.WinControls.UI.RadPageViewPage = New Telerik.WinControls.UI.RadPageViewPage
            Dim p1 As RadPageViewPage
            Dim frm As frmResetDatabase = New frmResetDatabase()

            For Each p1 In radMainForm.Pages

                If p1.Text = "Reset Database" Then
                    radMainForm.SelectedPage = p1
                    Return

                End If
            Next

            ' radMainForm is added back to SplitPanel2 because the bank-tree click handler can
            ' remove it from there; docking it to Fill makes the page view take the whole centre
            ' panel.
            Me.SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = System.Windows.Forms.DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1

            tabpage1.Name = "tbResetDatabase"
            tabpage1.Text = "Reset Database"
            tabpage1.BackgroundImage = My.Resources.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tabpage1)
            radMainForm.SelectedPage = tabpage1
            frm.Dock = System.Windows.Forms.DockStyle.Fill
            tabpage1.Controls.Add(frm)

        Catch ex As Exception

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Simple-mode layout: collapses and hides panel 3 and the scrollable panel, but leaves panel 1
    ''' as it was.
    ''' </summary>
    Private Sub MainHidePanels()
        SplitPanel3.Collapsed = True
        RadScrollablePanel1.Visible = False
        lblToolTipText.Text = "Simple Mode"
        SplitPanel3.Hide()
    End Sub

    ''' <summary>
    ''' Shows every panel first, then re-applies showPanel1, so panels 1 and 3 end up shown only
    ''' when showPanel1 is True; RadScrollablePanel1 stays visible either way.
    ''' </summary>
    Private Sub MainShowPanels()
        SplitPanel3.Collapsed = False
        RadScrollablePanel1.Visible = True
        SplitPanel1.Collapsed = False
        SplitPanel1.Show()
        SplitPanel3.Show()
        Try
            If showPanel1 = False Then
                SplitPanel1.Collapsed = True
                SplitPanel3.Collapsed = True
                SplitPanel1.Hide()
                SplitPanel3.Hide()
            Else
                SplitPanel1.Collapsed = False
                SplitPanel3.Collapsed = False

                SplitPanel1.Show()
                SplitPanel3.Show()
            End If

        Catch ex As Exception
        End Try
    End Sub


#Region "DB Backup Code"

    ''' <summary>
    ''' Same find-or-create pattern as Reset Database, matched on the page text "DB Backup"; the
    ''' page hosts a docked frmBackupDB.
    ''' </summary>
    Private Sub DBBackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Dim tabpage1 As Telerik.WinControls.UI.RadPageViewPage = New Telerik.WinControls.UI.RadPageViewPage
            Dim p1 As RadPageViewPage
            Dim frm As frmBackupDB = New frmBackupDB()

            For Each p1 In radMainForm.Pages

                If p1.Text = "DB Backup" Then
                    radMainForm.SelectedPage = p1
                    Return

                End If
            Next

            Me.SplitPanel2.Controls.Add(radMainForm)
            radMainForm.Dock = System.Windows.Forms.DockStyle.Fill
            showPanel1 = True
            pageIndex = pageIndex + 1
            tabpage1.Name = "tbDBBackup"
            tabpage1.Text = "DB Backup"
            tabpage1.BackgroundImage = My.Resources.Resources.qsfModuleTop2
            radMainForm.Pages.Add(tabpage1)
            radMainForm.SelectedPage = tabpage1

            frm.Dock = System.Windows.Forms.DockStyle.Fill
            tabpage1.Controls.Add(frm)
        Catch ex As Exception

        End Try


    End Sub


#End Region


    ''' <summary>
    ''' True while the simple view is selected and False in the full view; set only by the view-mode
    ''' dropdown in this file.
    ''' </summary>
    Friend hidepanels As Boolean

    ''' <summary>
    ''' Index 0 is the full view; any other index hides panel 3 and the scrollable panel, while
    ''' panel 1 still follows showPanel1.
    ''' </summary>
    Private Sub ddlViewMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs)

        Try
            If ddlViewMode.SelectedIndex = 0 Then
                MainShowPanels()
                hidepanels = False
                If CompID = 1 And show_Instruction = True Then

                End If
            Else

                If Not (showPanel1) Then
                    SplitPanel1.Collapsed = True
                    SplitPanel1.Hide()
                Else
                    SplitPanel1.Collapsed = False
                    SplitPanel1.Show()
                End If
                SplitPanel3.Collapsed = True
                SplitPanel3.Hide()
                RadScrollablePanel1.Hide()
                hidepanels = True
            End If

            ' Keeps the video links label 20 pixels above the tree's bottom edge, e.g. a 500-pixel
            ' tree and a 15-pixel label give Y = 500 - 35 = 465.
            lblVideoLinks.Location = New Point(5, tvBankAccount.Height - (lblVideoLinks.Height + 20))
        Catch ex As Exception
        End Try


    End Sub


    ''' <summary>
    ''' The edition is applied only when count is already 1 on entry; count is set to 1 at the end,
    ''' so a change made while count has any other value is ignored and later changes take effect.
    ''' </summary>
    Private Sub ddlEdition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs)

        Try
            If count = 1 Then


                ' Every branch follows the same order: Enable_All, set SoftwareType, call
                ' define_ProgramRight, then Lite_Rights for the current login and company, so the
                ' new SoftwareType is already set when the rights calls run.
                If ddlEdition.SelectedIndex = 0 Then
                    objSoftwarSetting.Enable_All()
                    SoftwareType = "Lite"
                    objSoftwarSetting.define_ProgramRight()
                    lblEdition.Text = "Edition - " & SoftwareType
                    objSoftwarSetting.Lite_Rights(LoginName, CompID)

                    ' The confirmation box appears only when producttype is "Trial"; other product
                    ' types switch editions without a message.
                    If producttype = "Trial" Then
                        MessageBox.Show("Now you are in " & SoftwareType & " Edition.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                ElseIf ddlEdition.SelectedIndex = 1 Then
                    objSoftwarSetting.Enable_All()
                    SoftwareType = "Pro"
                    ' Unlike the other branches, the label shows "Professional" rather than the
                    ' SoftwareType value "Pro".
                    lblEdition.Text = "Edition - Professional "
                    objSoftwarSetting.define_ProgramRight()

                    objSoftwarSetting.Lite_Rights(LoginName, CompID)

                    If producttype = "Trial" Then
                        MessageBox.Show("Now you are in Professional Edition.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                ElseIf ddlEdition.SelectedIndex = 2 Then
                    objSoftwarSetting.Enable_All()
                    SoftwareType = "Enterprise"
                    lblEdition.Text = "Edition - " & SoftwareType
                    objSoftwarSetting.define_ProgramRight()

                    objSoftwarSetting.Lite_Rights(LoginName, CompID)

                    If producttype = "Trial" Then
                        MessageBox.Show("Now you are in " & SoftwareType & " Edition.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                ElseIf ddlEdition.SelectedIndex = 3 Then

                    objSoftwarSetting.Enable_All()
                    SoftwareType = "Ultimate"
                    lblEdition.Text = "Edition - " & SoftwareType
                    objSoftwarSetting.define_ProgramRight()
                    objSoftwarSetting.Lite_Rights(LoginName, CompID)

                    If producttype = "Trial" Then
                        MessageBox.Show("Now you are in " & SoftwareType & " Edition.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

            End If
            count = 1
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Right-aligns the two top panels with a 5-pixel gap, e.g. form width 1000, view-mode width
    ''' 150 and edition width 200 give view-mode Left 840 and edition Left 635, so the edition panel
    ''' ends at 835.
    ''' </summary>
    Private Sub ChangeViewEditionPanelsLocation()

        Try
            PEdition.Left = Me.Width - (PEdition.Width + 15 + pViewMode.Width)
            PEdition.Top = 2
            pViewMode.Left = Me.Width - pViewMode.Width - 10
            pViewMode.Top = 2
        Catch ex As Exception
        End Try

    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' Messages with code 163 are swallowed here and never reach the base window procedure; all
        ' others are handled normally.
        If m.Msg = 163 = True Then
        Else
            MyBase.WndProc(m)
        End If

    End Sub


    ''' <summary>
    ''' Gold hover highlight for the menu item, cleared again on mouse leave.
    ''' </summary>
    Private Sub TestAmountWordsToolStripMenuItem_MouseEnter(sender As Object, e As EventArgs)
        TestAmountWordsToolStripMenuItem.BackColor = Color.Gold

    End Sub

    Private Sub TestAmountWordsToolStripMenuItem_MouseLeave(sender As Object, e As EventArgs)
        TestAmountWordsToolStripMenuItem.BackColor = Color.Transparent
    End Sub

    Private Sub SplitPanel3_SizeChanged(sender As Object, e As EventArgs)

        Try
            change_SplitPanel3()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Below 26 pixels wide, panel 3 is treated as collapsed: it gets a tinted background and shows
    ''' only lblsp3, hiding the statistics button and any control named BICheque; otherwise the
    ''' reverse.
    ''' </summary>
    Sub change_SplitPanel3()

        Dim myColor As Color = Color.FromArgb(220, 232, 246)
        Try
            SplitPanel3.Controls.Add(lblsp3)
        Catch ex As Exception

        End Try

        If SplitPanel3.Width < 26 Then
            SplitPanel3.BackColor = myColor
            btnStatistic.Visible = False
            lblsp3.Visible = True

            ' Controls are read as Object, so Name and Visible are late-bound.
            For Each ctl As Object In SplitPanel3.Controls

                If ctl.Name = "BICheque" Then
                    ctl.Visible = False
                End If

            Next
        Else
            btnStatistic.Visible = True

            For Each ctl As Object In SplitPanel3.Controls

                If ctl.Name = "BICheque" Then
                    ctl.Visible = True
                End If

            Next
            SplitPanel3.BackColor = Color.Transparent
            lblsp3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same width rule as panel 3, applied to the bank tree panel: when it is narrower than 26
    ''' pixels only lblsp1 remains visible.
    ''' </summary>
    Sub change_SplitPanel1()

        Dim myColor As Color = Color.FromArgb(220, 232, 246)
        Try
            SplitPanel1.Controls.Add(lblsp1)
            If SplitPanel1.Width < 26 Then
                SplitPanel1.BackColor = myColor
                btnActiveBanks.Visible = False
                lblsp1.Visible = True
                tvBankAccount.Visible = False
                lbl.Visible = False
                lblCollaspeBank.Visible = False
            Else
                btnActiveBanks.Visible = True
                tvBankAccount.Visible = True
                SplitPanel1.BackColor = Color.Transparent
                lblsp1.Visible = False
                lbl.Visible = True
                lblCollaspeBank.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub tvBankAccount_DragEnding(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.RadTreeViewDragCancelEventArgs)

        Try

        Catch ex As Exception

        End Try


    End Sub

    Private Sub tvBankAccount_NodeCheckedChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.RadTreeViewEventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs for every node on each formatting pass, giving all bank nodes the same font and a
    ''' 30-pixel row height.
    ''' </summary>
    Private Sub tvBankAccount_NodeFormatting(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.TreeNodeFormattingEventArgs)
        e.NodeElement.Font = New Font("Tahoma", 8)
        e.TreeElement.ItemHeight = 30
    End Sub

    ''' <summary>
    ''' Clears the check on each top-level node and, through CheckChildren, on all of its
    ''' descendants.
    ''' </summary>
    Public Sub UncheckAllNodes(nodes As RadTreeNodeCollection)
        For Each radTreeNode As RadTreeNode In nodes
            radTreeNode.Checked = False
            CheckChildren(radTreeNode, False)
        Next
    End Sub

    ''' <summary>
    ''' Depth-first recursion: each child's own subtree is set before the child itself, so nodes at
    ''' every depth get isChecked.
    ''' </summary>
    Private Sub CheckChildren(rootNode As RadTreeNode, isChecked As Boolean)
        For Each node As RadTreeNode In rootNode.Nodes
            CheckChildren(node, isChecked)
            node.Checked = isChecked
        Next
    End Sub

    ''' <summary>
    ''' Selecting a bank node makes it the only checked node, rebuilds the cheque summary in panel
    ''' 3, and opens the matching cheque printing page in the centre.
    ''' </summary>
    Private Sub tvBankAccount_NodeMouseClick(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.RadTreeViewEventArgs)
        Try
            ' acctID is stored before the "Add New Bank Account" check, so it holds that node's
            ' value too when the add-account handler runs.
            acctID = e.Node.Value
            UncheckAllNodes(tvBankAccount.Nodes)
            e.Node.Checked = True
            If e.Node.Text = "Add New Bank Account" Then
                lblBank_Click(sender, e)
                Exit Sub
            Else

                e.Node.Checked = True

                dtcheque.Clear()
                dtcheque = OBLCheque.SelectByAccountID(tvBankAccount.SelectedNode.Value)
                Dim intcheqBookID As Integer
                ' With no cheque rows intcheqBookID keeps the Integer default 0, which is passed
                ' to get_accountinfo.
                If dtcheque.Rows.Count > 0 Then
                    intcheqBookID = dtcheque.Rows(0).Item("CheqBookID")
                End If

                Dim obj As BICheque = New BICheque()
                obj.get_accountinfo(tvBankAccount.SelectedNode.Value, intcheqBookID)

                ' Any earlier BICheque in panel 3 is removed and disposed, so at most one summary
                ' control built by this handler sits there.
                For Each c As Object In SplitPanel3.Controls

                    If c.Name = "BICheque" Then
                        SplitPanel3.Controls.Remove(c)
                        c.Dispose()
                    End If
                Next


                'Dock the BICheque UC to the form.
                btnStatistic.Dock = System.Windows.Forms.DockStyle.Top
                SplitPanel3.Controls.Add(btnStatistic)
                obj.Dock = System.Windows.Forms.DockStyle.Fill
                Me.SplitPanel3.Controls.Add(obj)
                If e.Node.Text = "Add New Bank Account" Then
                    Exit Sub
                End If
                Dim bankAccount As String = e.Node.Name
                'Get Bank Name value	
                bankcode = bankAccount.Substring(0, bankAccount.IndexOf("-"))

                ' ToList takes a snapshot so controls can be removed while looping; this can take
                ' radMainForm out of SplitPanel2, and each branch below adds it back.
                For Each c As Object In SplitPanel2.Controls.Cast(Of Object)().ToList()
                    If c.Name <> "'pic1" Then
                        SplitPanel2.Controls.Remove(c)
                    End If
                Next

                dtVoucher.Clear()
                dtVoucher = oBLVoucher.SelectAll(CompID)
                ' No voucher settings for the company, or an inactive voucher setting, opens the
                ' plain ChequePrinting page; an active one opens the voucher variant.
                If dtVoucher.Rows.Count = 0 Then
                    Dim tabpage1 As Telerik.WinControls.UI.RadPageViewPage = New Telerik.WinControls.UI.RadPageViewPage
                    Dim tbControl = New ChequePrinting()
                    ' An existing "Cheque Printing" page is removed and disposed rather than
                    ' reused, so the new page is always filled for the account just clicked.
                    For Each p1 As RadPageViewPage In radMainForm.Pages.Cast(Of RadPageViewPage)().ToList()

                        If p1.Text = "Cheque Printing" Then
                            radMainForm.Pages.Remove(p1)
                            p1.Dispose()

                        End If
                    Next

                    Me.SplitPanel2.Controls.Add(radMainForm)
                    radMainForm.Dock = System.Windows.Forms.DockStyle.Fill
                    showPanel1 = True
                    pageIndex = pageIndex + 1

                    tabpage1.Name = "tbChequePrinting"
                    tabpage1.Text = "Cheque Printing"
                    tabpage1.BackgroundImage = My.Resources.Resources.qsfModuleTop2
                    radMainForm.Pages.Add(tabpage1)
                    radMainForm.SelectedPage = tabpage1
                    tbControl.GetBankAccount(bankcode, acctID)
                    tbControl.Dock = System.Windows.Forms.DockStyle.Fill
                    tabpage1.Controls.Add(tbControl)

                Else
                    ' The column text is converted to Boolean for this comparison, so a stored
                    ' "False" takes this branch.
                    If dtVoucher.Rows(0).Item("VoucherActive").ToString = False Then
                        Dim tabpage1 As Telerik.WinControls.UI.RadPageViewPage = New Telerik.WinControls.UI.RadPageViewPage
                        Dim tbControl = New ChequePrinting()
                        For Each p1 As RadPageViewPage In radMainForm.Pages.Cast(Of RadPageViewPage)().ToList()

                            If p1.Text = "Cheque Printing" Then
                                radMainForm.Pages.Remove(p1)
                                p1.Dispose()

                            End If
                        Next

                        Me.SplitPanel2.Controls.Add(radMainForm)
                        radMainForm.Dock = System.Windows.Forms.DockStyle.Fill
                        showPanel1 = True
                        pageIndex = pageIndex + 1

                        tabpage1.Name = "tbChequePrinting"
                        tabpage1.Text = "Cheque Printing"
                        tabpage1.BackgroundImage = My.Resources.Resources.qsfModuleTop2
                        radMainForm.Pages.Add(tabpage1)
                        radMainForm.SelectedPage = tabpage1
                        tbControl.GetBankAccount(bankcode, acctID)
                        tbControl.Dock = System.Windows.Forms.DockStyle.Fill
                        tabpage1.Controls.Add(tbControl)
                    Else


                        Dim tabpage1 As Telerik.WinControls.UI.RadPageViewPage = New Telerik.WinControls.UI.RadPageViewPage
                        ' The voucher variant is loaded through GetAccountInfo instead of
                        ' GetBankAccount, but with the same bank code and account ID.
                        Dim tbControl = New ChequePrinting_Voucher()
                        For Each p1 As RadPageViewPage In radMainForm.Pages.Cast(Of RadPageViewPage)().ToList()

                            If p1.Text = "Cheque Printing Voucher" Then
                                radMainForm.Pages.Remove(p1)
                                p1.Dispose()

                            End If
                        Next

                        Me.SplitPanel2.Controls.Add(radMainForm)
                        radMainForm.Dock = System.Windows.Forms.DockStyle.Fill
                        showPanel1 = True
                        pageIndex = pageIndex + 1

                        tabpage1.Name = "tbChequePrintingVoucher"
                        tabpage1.Text = "Cheque Printing Voucher"
                        tabpage1.BackgroundImage = My.Resources.Resources.qsfModuleTop2
                        radMainForm.Pages.Add(tabpage1)
                        radMainForm.SelectedPage = tabpage1
                        tbControl.GetAccountInfo(bankcode, acctID)
                        tbControl.Dock = System.Windows.Forms.DockStyle.Fill
                        tabpage1.Controls.Add(tbControl)
                    End If


                End If

                ' Widens the centre panel when the cheque is wider than it, e.g. ChequeWidth 900
                ' with an 800-pixel panel sets an absolute width of 915 at the form's height.
                If SubMain.ChequeWidth > SplitPanel2.Width Then
                    SplitPanel2.SizeInfo.AbsoluteSize = New System.Drawing.Size((SubMain.ChequeWidth + 15), Me.Height)
                Else

                End If
                If CompID = 1 And show_Instruction = True Then

                End If

                ' Re-applies panel 3's collapsed or expanded look after its controls were
                ' replaced.
                change_SplitPanel3()
                change_SplitPanel3()

                ' The panel is then sized to splitpanel3width at full form height.
                SplitPanel3.SizeInfo.AbsoluteSize = New System.Drawing.Size(splitpanel3width, Me.Height)

                ' Forces a collection after the disposals above.
                GC.Collect()
            End If


        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Clears all four node background colours on leave, except on the "Add New Bank Account" node,
    ''' and always restores the default cursor.
    ''' </summary>
    Private Sub tvBankAccount_NodeMouseLeave(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.RadTreeViewEventArgs)
        If e.Node.Text <> "Add New Bank Account" Then
            e.Node.BackColor = Color.Transparent
            e.Node.BackColor2 = Color.Transparent
            e.Node.BackColor3 = Color.Transparent
            e.Node.BackColor4 = Color.Transparent
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
End Namespace
