' Lets the user lay out cheque fields on the pLayout panel and marks whatever is selected with
' four small square handles at its corners. Clicking a field label selects it, either alone or
' added to the selection when isMultipleSelect is set. MouseUp then draws handles around each
' selected label through createBlock. Clicking the panel itself clears the label handles and
' selects the panel, whose handles are drawn on the surrounding pGrid. Selectedlist is the shared
' selection state that every click and MouseUp handler reads or rewrites. Load wires these
' handlers, sets edition-dependent visibility and, when a bank code is preset, loads that bank's
' alignment data into the layout.
Imports System.Data.SqlClient
Imports DL, BL, Modal
Imports Telerik.WinControls.UI
Imports Microsoft.Office.Interop

Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Namespace ValmeRex
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents rdoDateFormat4 As Telerik.WinControls.UI.RadRadioButton

    ''' <summary>
    ''' Detaches every label's four corner handles from pLayout so that no label shows as selected.
    ''' The handle objects themselves are kept, and createBlock adds them back later. Removing a
    ''' handle that is not currently on the panel changes nothing, so this is safe to call at any
    ''' time. A new positionable label needs its own handle group removed here, or its handles would
    ''' linger after a deselect.
    ''' </summary>
    Public Sub Remove_PLayout_Blocks()
        pLayout.Controls.Remove(brec1)
        pLayout.Controls.Remove(brec2)
        pLayout.Controls.Remove(brec3)
        pLayout.Controls.Remove(brec4)

        pLayout.Controls.Remove(bamt1)
        pLayout.Controls.Remove(bamt2)
        pLayout.Controls.Remove(bamt3)
        pLayout.Controls.Remove(bamt4)

        pLayout.Controls.Remove(bword11)
        pLayout.Controls.Remove(bword12)
        pLayout.Controls.Remove(bword13)
        pLayout.Controls.Remove(bword14)

        pLayout.Controls.Remove(bword21)
        pLayout.Controls.Remove(bword22)
        pLayout.Controls.Remove(bword23)
        pLayout.Controls.Remove(bword24)

        pLayout.Controls.Remove(bD11)
        pLayout.Controls.Remove(bD12)
        pLayout.Controls.Remove(bD13)
        pLayout.Controls.Remove(bD14)

        pLayout.Controls.Remove(fm11)
        pLayout.Controls.Remove(fm12)
        pLayout.Controls.Remove(fm13)
        pLayout.Controls.Remove(fm14)

        pLayout.Controls.Remove(cs11)
        pLayout.Controls.Remove(cs12)
        pLayout.Controls.Remove(cs13)
        pLayout.Controls.Remove(cs14)

        pLayout.Controls.Remove(bD21)
        pLayout.Controls.Remove(bD22)
        pLayout.Controls.Remove(bD23)
        pLayout.Controls.Remove(bD24)

        pLayout.Controls.Remove(bM11)
        pLayout.Controls.Remove(bM12)
        pLayout.Controls.Remove(bM13)
        pLayout.Controls.Remove(bM14)

        pLayout.Controls.Remove(bM21)
        pLayout.Controls.Remove(bM22)
        pLayout.Controls.Remove(bM23)
        pLayout.Controls.Remove(bM24)

        pLayout.Controls.Remove(bY11)
        pLayout.Controls.Remove(bY12)
        pLayout.Controls.Remove(bY13)
        pLayout.Controls.Remove(bY14)

        pLayout.Controls.Remove(bY21)
        pLayout.Controls.Remove(bY22)
        pLayout.Controls.Remove(bY23)
        pLayout.Controls.Remove(bY24)

        pLayout.Controls.Remove(bACPay1)
        pLayout.Controls.Remove(bACPay2)
        pLayout.Controls.Remove(bACPay3)
        pLayout.Controls.Remove(bACPay4)

        pLayout.Controls.Remove(bCompany1)
        pLayout.Controls.Remove(bCompany2)
        pLayout.Controls.Remove(bCompany3)
        pLayout.Controls.Remove(bCompany4)

        pLayout.Controls.Remove(bAuthorized1)
        pLayout.Controls.Remove(bAuthorized2)
        pLayout.Controls.Remove(bAuthorized3)
        pLayout.Controls.Remove(bAuthorized4)

        pLayout.Controls.Remove(bLine1)
        pLayout.Controls.Remove(bLine2)
        pLayout.Controls.Remove(bLine3)
        pLayout.Controls.Remove(bLine4)

        pLayout.Controls.Remove(bSepara11)
        pLayout.Controls.Remove(bSepara12)
        pLayout.Controls.Remove(bSepara13)
        pLayout.Controls.Remove(bSepara14)

        pLayout.Controls.Remove(bSepara21)
        pLayout.Controls.Remove(bSepara22)
        pLayout.Controls.Remove(bSepara23)
        pLayout.Controls.Remove(bSepara24)

        pLayout.Controls.Remove(bM3_1)
        pLayout.Controls.Remove(bM3_2)
        pLayout.Controls.Remove(bM3_3)
        pLayout.Controls.Remove(bM3_4)

        pLayout.Controls.Remove(bY3_1)
        pLayout.Controls.Remove(bY3_2)
        pLayout.Controls.Remove(bY3_3)
        pLayout.Controls.Remove(bY3_4)

        pLayout.Controls.Remove(bY4_1)
        pLayout.Controls.Remove(bY4_2)
        pLayout.Controls.Remove(bY4_3)
        pLayout.Controls.Remove(bY4_4)

        pLayout.Controls.Remove(bSign_1)
        pLayout.Controls.Remove(bSign_2)
        pLayout.Controls.Remove(bSign_3)
        pLayout.Controls.Remove(bSign_4)
    End Sub
    ''' <summary>
    ''' Takes the four panel handles off pGrid, then calls Refresh and Invalidate so the area they
    ''' covered is repainted at once rather than leaving stale squares behind.
    ''' </summary>
    Private Sub remove_pGrid_blocks()
        pGrid.Controls.Remove(bpLayout1)
        pGrid.Controls.Remove(bpLayout2)
        pGrid.Controls.Remove(bpLayout3)
        pGrid.Controls.Remove(bpLayout4)
        pGrid.Refresh()
        pGrid.Invalidate()
    End Sub
    ''' <summary>
    ''' Places four 6x6 handles just outside the corners of lbl and adds them to pLayout. The
    ''' label's Location is used directly as pLayout coordinates, so the squares line up only when
    ''' lbl sits directly on pLayout. For example, a label at (100, 50) with size 80x20 gets handles
    ''' at (94, 44), (180, 44), (94, 70) and (180, 70). The shared point1 field is reused for each
    ''' corner; Point is a structure, so each Location assignment keeps its own copy.
    ''' </summary>
    Private Sub createBlock(lbl As Control, bl1 As CreateBlocks, bl2 As CreateBlocks, bl3 As CreateBlocks, bl4 As CreateBlocks)
        point1.X = lbl.Location.X - 6
        point1.Y = lbl.Location.Y - 6
        bl1.LineColor = Drawing.Color.Black

        bl1.rectFillColor = Brushes.Blue
        bl1.Location = point1
        bl1.Size = New Size(New Point(6, 6))
        pLayout.Controls.Add(bl1)
        '-------------------------------------------------------------------------
        point1.X = lbl.Location.X + lbl.Size.Width
        point1.Y = lbl.Location.Y - 6
        bl2.LineColor = Drawing.Color.Black
        bl2.rectFillColor = Brushes.Blue
        bl2.Location = point1
        bl2.Size = New Size(New Point(6, 6))
        pLayout.Controls.Add(bl2)
        '-------------------------------------------------------------------------
        point1.X = lbl.Location.X - 6
        point1.Y = lbl.Location.Y + lbl.Size.Height
        bl3.LineColor = Drawing.Color.Black
        bl3.rectFillColor = Brushes.Blue
        bl3.Location = point1
        bl3.Size = New Size(New Point(6, 6))
        pLayout.Controls.Add(bl3)
        '-------------------------------------------------------------------------
        point1.X = lbl.Location.X + lbl.Size.Width
        point1.Y = lbl.Location.Y + lbl.Size.Height
        bl4.LineColor = Drawing.Color.Black
        bl4.rectFillColor = Brushes.Blue
        bl4.Location = point1
        bl4.Size = New Size(New Point(6, 6))
        pLayout.Controls.Add(bl4)
    End Sub
    ''' <summary>
    ''' Deselects every label and makes the panel the only selected item. No handles are drawn here;
    ''' in WinForms, Click is raised before MouseUp, so pLayout_MouseUp then adds the panel handles.
    ''' </summary>
    Private Sub pLayout_Click(sender As Object, e As EventArgs) Handles pLayout.Click
        Remove_PLayout_Blocks()
        Selectedlist.Clear()
        Selectedlist.Add(pLayout)
    End Sub
    ''' <summary>
    ''' Uses the same corner arithmetic as createBlock, but measured from pLayout's position inside
    ''' pGrid. The squares are added to pGrid because handles placed on pLayout itself would fall
    ''' outside its own bounds.
    ''' </summary>
    Private Sub create_pLayoutblocks()
        point1.X = pLayout.Location.X - 6
        point1.Y = pLayout.Location.Y - 6
        bpLayout1.LineColor = Drawing.Color.Black
        bpLayout1.rectFillColor = Brushes.Blue
        bpLayout1.Location = point1
        bpLayout1.Size = New Size(New Point(6, 6))
        pGrid.Controls.Add(bpLayout1)
        '-------------------------------------------------------------------------
        point1.X = pLayout.Location.X + pLayout.Size.Width
        point1.Y = pLayout.Location.Y - 6
        bpLayout2.LineColor = Drawing.Color.Black
        bpLayout2.rectFillColor = Brushes.Blue
        bpLayout2.Location = point1
        bpLayout2.Size = New Size(New Point(6, 6))
        pGrid.Controls.Add(bpLayout2)
        '-------------------------------------------------------------------------
        point1.X = pLayout.Location.X - 6
        point1.Y = pLayout.Location.Y + pLayout.Size.Height
        bpLayout3.LineColor = Drawing.Color.Black
        bpLayout3.rectFillColor = Brushes.Blue
        bpLayout3.Location = point1
        bpLayout3.Size = New Size(New Point(6, 6))
        pGrid.Controls.Add(bpLayout3)
        '-------------------------------------------------------------------------
        point1.X = pLayout.Location.X + pLayout.Size.Width
        point1.Y = pLayout.Location.Y + pLayout.Size.Height
        bpLayout4.LineColor = Drawing.Color.Black
        bpLayout4.rectFillColor = Brushes.Blue
        bpLayout4.Location = point1
        bpLayout4.Size = New Size(New Point(6, 6))
        pGrid.Controls.Add(bpLayout4)
    End Sub
    ''' <summary>
    ''' Redraws the handles from the label's current location. create_lblblocks only draws them if
    ''' the label is in Selectedlist, so a MouseUp on an unselected label shows nothing.
    ''' </summary>
    Public Sub Label_MouseUp(sender As Object, e As MouseEventArgs)
        Dim c As Control
        c = CType(sender, Control)
        create_lblblocks(c)

    End Sub
    ''' <summary>
    ''' Focuses the label and drops any panel selection, so that the panel and labels are never
    ''' shown as selected together. In multi-select mode the label is appended and earlier handles
    ''' stay. Otherwise the old label handles and selection are cleared first, leaving this label as
    ''' the only selection. cr.addItem is called with the label in both branches.
    ''' </summary>
    Private Sub Label_Click(sender As Object, e As EventArgs)
        Dim c As Control
        c = CType(sender, Control)
        c.Focus()
        remove_pGrid_blocks()
        Selectedlist.Remove(pLayout)
        If isMultipleSelect Then
            Selectedlist.Add(c)
            cr.addItem(c)
            create_lblblocks(c)
        Else
            Remove_PLayout_Blocks()
            Selectedlist.Clear()
            Selectedlist.Add(c)
            cr.addItem(c)
            create_lblblocks(c)
        End If
    End Sub
    ''' <summary>
    ''' Scans Selectedlist for an entry with the same Name as c and draws the handle set that
    ''' belongs to that fixed label. Matching is by name string, so a control whose name has no
    ''' branch here, including pLayout, gets no handles. If c appears more than once in the list,
    ''' createBlock runs again with the same four handle objects, so no extra squares appear. Adding
    ''' a new field means adding a branch here, a handle group in Remove_PLayout_Blocks and its
    ''' handlers in ChequeForm_Load.
    ''' </summary>
    Private Sub create_lblblocks(c As Control)
        For Each ctrl As Control In Selectedlist
            If ctrl.Name = c.Name Then
                If c.Name = "lblRecipient" Then
                    createBlock(lblRecipient, brec1, brec2, brec3, brec4)
                ElseIf c.Name = "lblAmount" Then
                    createBlock(lblAmount, bamt1, bamt2, bamt3, bamt4)
                ElseIf c.Name = "lblAmountWord1" Then
                    createBlock(lblAmountWord1, bword11, bword12, bword13, bword14)
                ElseIf c.Name = "lblAmountWord2" Then
                    createBlock(lblAmountWord2, bword21, bword22, bword23, bword24)
                ElseIf c.Name = "lblACPay" Then
                    createBlock(lblACPay, bACPay1, bACPay2, bACPay3, bACPay4)
                ElseIf c.Name = "lblD1" Then
                    createBlock(lblD1, bD11, bD12, bD13, bD14)
                ElseIf c.Name = "fm" Then
                    createBlock(fm, fm11, fm12, fm13, fm14)
                ElseIf c.Name = "CS" Then
                    createBlock(CS, cs11, cs12, cs13, cs14)
                ElseIf c.Name = "lblD2" Then
                    createBlock(lblD2, bD21, bD22, bD23, bD24)
                ElseIf c.Name = "lblM1" Then
                    createBlock(lblM1, bM11, bM12, bM13, bM14)
                ElseIf c.Name = "lblM2" Then
                    createBlock(lblM2, bM21, bM22, bM23, bM24)
                ElseIf c.Name = "lblY1" Then
                    createBlock(lblY1, bY11, bY12, bY13, bY14)
                ElseIf c.Name = "lblY2" Then
                    createBlock(lblY2, bY21, bY22, bY23, bY24)
                ElseIf c.Name = "lblCompany" Then
                    createBlock(lblCompany, bCompany1, bCompany2, bCompany3, bCompany4)
                ElseIf c.Name = "lblAuthorizedPerson" Then
                    createBlock(lblAuthorizedPerson, bAuthorized1, bAuthorized2, bAuthorized3, bAuthorized4)
                ElseIf c.Name = "lblLine" Then
                    createBlock(lblLine, bLine1, bLine2, bLine3, bLine4)
                ElseIf c.Name = "lblSeparator1" Then

                    createBlock(lblSeparator1, bSepara11, bSepara12, bSepara13, bSepara14)
                ElseIf c.Name = "lblSeparator2" Then

                    createBlock(lblSeparator2, bSepara21, bSepara22, bSepara23, bSepara24)
                ElseIf c.Name = "lblM3" Then

                    createBlock(lblM3, bM3_1, bM3_2, bM3_3, bM3_4)
                ElseIf c.Name = "lblY3" Then

                    createBlock(lblY3, bY3_1, bY3_2, bY3_3, bY3_4)
                ElseIf c.Name = "lblY4" Then

                    createBlock(lblY4, bY4_1, bY4_2, bY4_3, bY4_4)
                ElseIf c.Name = "lblDigitalSignature" Then

                    createBlock(lblDigitalSignature, bSign_1, bSign_2, bSign_3, bSign_4)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Completes a panel click by showing the panel's corner handles on pGrid.
    ''' </summary>
    Private Sub pLayout_MouseUp(sender As Object, e As MouseEventArgs) Handles pLayout.MouseUp
        create_pLayoutblocks()
    End Sub

    Private Sub ChequeForm_FormClosed(sender As Object, e As FormClosedEventArgs)

    End Sub

    ''' <summary>
    ''' btnSave.Enabled serves as the unsaved-changes flag. When it is set, answering No cancels the
    ''' close. Answering Yes disables the layout, the settings and the action buttons before the
    ''' form closes. Any exception is swallowed, so a failure here never blocks closing.
    ''' </summary>
    Private Sub ChequeForm_FormClosing(sender As Object, e As FormClosingEventArgs)
        Try
            If btnSave.Enabled Then
                If (MessageBox.Show("Your Cheque Alignment has not been saved. You want to close without saving?" & "", "ValmeRex 7.0", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = (DialogResult.No)) Then
                    e.Cancel = True
                Else
                    pLayout.Enabled = False
                    tbSetting.Enabled = False
                    btnPreview.Enabled = False
                    btnSave.Enabled = False
                    btnCancel.Enabled = False
                    btnDelete.Enabled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub ChequeForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Only the "Ultimate" edition shows the signature controls. They are enabled only when
            ' allowSignature is exactly the string "TRUE"; any other value, including "True",
            ' leaves them disabled.
            Me.ChangeLanguage(App_Language)
            If SoftwareType = "Ultimate" Then
                btnSignUpload.Visible = True
                chkuploadsign.Visible = True
                lblDigitalSignature.Visible = True
                If allowSignature = "TRUE" Then
                    chkuploadsign.Enabled = True
                    btnSignUpload.Enabled = True
                Else
                    chkuploadsign.Enabled = False
                    btnSignUpload.Enabled = False
                End If
            Else
                btnSignUpload.Visible = False
                chkuploadsign.Visible = False
                lblDigitalSignature.Visible = False
            End If
            ' Video 
            If softwareversion = "OEM" Then
                lnklblVideo.Visible = False
                lnkDownloadVideo.Visible = False
            Else
                lnklblVideo.Visible = True
                lnkDownloadVideo.Visible = True
            End If


            ' origin1 and origin2 keep the designer text of the two amount-in-words labels before
            ' any bank data can overwrite it.
            count = 0

            origin1 = lblAmountWord1.Text
            origin2 = lblAmountWord2.Text
            ' KeyPreview lets the form receive key events before the focused label does.
            Me.KeyPreview = True


            ' Each positionable label gets the same Click/MouseUp pair, so selection and handle
            ' drawing behave identically for all of them. A label with no handlers wired here can
            ' never be selected.
            AddHandler lblAmount.Click, AddressOf Label_Click
            AddHandler lblAmount.MouseUp, AddressOf Label_MouseUp

            AddHandler lblACPay.Click, AddressOf Label_Click
            AddHandler lblACPay.MouseUp, AddressOf Label_MouseUp


            AddHandler lblAmountWord2.Click, AddressOf Label_Click
            AddHandler lblAmountWord2.MouseUp, AddressOf Label_MouseUp

            AddHandler lblAmountWord1.Click, AddressOf Label_Click
            AddHandler lblAmountWord1.MouseUp, AddressOf Label_MouseUp

            AddHandler lblD1.Click, AddressOf Label_Click
            AddHandler lblD1.MouseUp, AddressOf Label_MouseUp

            AddHandler fm.MouseUp, AddressOf Label_MouseUp
            AddHandler fm.Click, AddressOf Label_Click

            AddHandler CS.MouseUp, AddressOf Label_MouseUp
            AddHandler CS.Click, AddressOf Label_Click

            AddHandler lblD2.Click, AddressOf Label_Click
            AddHandler lblD2.MouseUp, AddressOf Label_MouseUp
            AddHandler lblM1.Click, AddressOf Label_Click
            AddHandler lblM1.MouseUp, AddressOf Label_MouseUp

            AddHandler lblM2.Click, AddressOf Label_Click
            AddHandler lblM2.MouseUp, AddressOf Label_MouseUp

            AddHandler lblY1.Click, AddressOf Label_Click
            AddHandler lblY1.MouseUp, AddressOf Label_MouseUp

            AddHandler lblY2.Click, AddressOf Label_Click
            AddHandler lblY2.MouseUp, AddressOf Label_MouseUp

            AddHandler lblRecipient.Click, AddressOf Label_Click
            AddHandler lblRecipient.MouseUp, AddressOf Label_MouseUp

            AddHandler lblCompany.Click, AddressOf Label_Click
            AddHandler lblCompany.MouseUp, AddressOf Label_MouseUp

            AddHandler lblAuthorizedPerson.Click, AddressOf Label_Click
            AddHandler lblAuthorizedPerson.MouseUp, AddressOf Label_MouseUp

            AddHandler lblLine.Click, AddressOf Label_Click
            AddHandler lblLine.MouseUp, AddressOf Label_MouseUp

            AddHandler lblSeparator1.Click, AddressOf Label_Click
            AddHandler lblSeparator1.MouseUp, AddressOf Label_MouseUp

            AddHandler lblSeparator2.Click, AddressOf Label_Click
            AddHandler lblSeparator2.MouseUp, AddressOf Label_MouseUp

            AddHandler lblM3.Click, AddressOf Label_Click
            AddHandler lblM3.MouseUp, AddressOf Label_MouseUp

            AddHandler lblY3.Click, AddressOf Label_Click
            AddHandler lblY3.MouseUp, AddressOf Label_MouseUp

            AddHandler lblY4.Click, AddressOf Label_Click
            AddHandler lblY4.MouseUp, AddressOf Label_MouseUp

            AddHandler lblDigitalSignature.Click, AddressOf Label_Click
            AddHandler lblDigitalSignature.MouseUp, AddressOf Label_MouseUp


            ' Editing and saving stay disabled until a bank's layout is loaded; btnSave in
            ' particular starts off, so closing without edits asks nothing.
            pLayout.Enabled = False
            btnPreview.Enabled = False
            btnSave.Enabled = False
            btnCancel.Enabled = False
            btnDelete.Enabled = False

            ' The bank list and the quick-align buttons are prepared before any bank is
            ' preselected below.
            add_Bank()
            addHandler_QuickAlignBtn()

            normal_alignment()
            ' A non-empty bankcodePrinting opens the form directly on that bank. Its alignment
            ' detail and left/right/top/bottom rows are fetched by the code shown in ddlBank.
            ' Panel margins and cheque offsets are zeroed before normal_alignment and setup_Cheque
            ' rebuild the layout, then Edit_Cheque runs. With an empty code the layout panel stays
            ' hidden until a bank is chosen.
            If bankcodePrinting <> "" Then
                ddlBank.Text = bankcodePrinting
                remove_pGrid_blocks()
                Remove_PLayout_Blocks()
                btnExport.Enabled = True
                btnDelete.Enabled = True

                ' Each Clear runs on the table loaded earlier, and the result of the following
                ' SelectByBankCode call then replaces it.
                dtAlignmentDetail.Clear()
                dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(ddlBank.Text)
                dtChq_LRTB.Clear()
                dtChq_LRTB = oBLChq_LRTB.SelectByBankCode(ddlBank.Text)
                pLeft = 0
                pRight = 0
                pTop = 0
                pBottom = 0
                Chq_Left = 0
                Chq_Top = 0

                normal_alignment()
                setup_Cheque()

                Edit_Cheque()
            Else
                pLayout.Visible = False
            End If

            ' The crossing label is set in code as two lines so that both phrases stack inside the
            ' label.
            lblACPay.Text = "NOT NEGOTIABLE" & vbNewLine & "A/C PAYEE ONLY"
            Me.Change_ButtonText()
            ' The icon file is resolved relative to the application's startup folder. Any
            ' exception in Load is swallowed silently, so the steps after the failing one are
            ' skipped without a message.
            Me.Icon = New Drawing.Icon(Application.StartupPath & "\" & SubMain.iconPath)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Splits each quick-align caption onto two lines so that it fits the square buttons; any
    ''' failure is ignored.
    ''' </summary>
    Private Sub Change_ButtonText()
        Try
            btnNewTopLeft.Text = "Top" & vbNewLine & "Left"
            btnNewTopRight.Text = "Top" & vbNewLine & "Right"
            btnNewCenterLeft.Text = "Center" & vbNewLine & "Left"
            btnNewCenterRight.Text = "Center" & vbNewLine & "Right"
            btnNewBottomLeft.Text = "Bottom" & vbNewLine & "Left"
            btnNewBottomRight.Text = "Bottom" & vbNewLine & "Right"
        Catch ex As Exception

        End Try

    End Sub
End Class
End Namespace
