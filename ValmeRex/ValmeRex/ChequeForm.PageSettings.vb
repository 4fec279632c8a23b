' Runs the cheque-alignment settings page of ChequeForm. The arrow buttons move the pLayout panel
' one pixel at a time inside pGrid and keep the pTop and pBottom counters and their labels in
' step, and CalculateTopLeft turns those counters into Chq_Left and Chq_Top. Check boxes and
' separator radio buttons change the on-screen cheque labels, and Preview copies the geometry,
' text and font of every label into a modal frmImportCheque. Save, Cancel and Delete write, reload
' or reset the stored alignment and then rebuild the layout. The layout and toggle handlers
' swallow errors silently, while Preview, Save, Cancel and Delete show them in a message box.
Namespace ValmeRex
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

#Region "Page Variable"
    ''' <summary>
    ''' Holds the alignment rows of the selected bank. btnCancel_Click_1 clears it and then replaces
    ''' it with the rows looked up by ddlBank.Text.
    ''' </summary>
    Dim dtAlignmentDetail As New DataTable
    ''' <summary>
    ''' Business-layer object; in this part it is used only to fetch alignment rows by bank code.
    ''' </summary>
    Dim oBLAlignDetail As New BL.clsAlignmentDetail
    ''' <summary>
    ''' Preview compares this against "Format1" to "Format4" to choose which date labels show. Any
    ''' other value, including Nothing, hides M3, Y3, Y4, fm and CS.
    ''' </summary>
    Public dateformat As String
#End Region


#Region "Setting Page"

    ''' <summary>
    ''' Base offsets that CalculateTopLeft adds to the net nudge counts to give Chq_Left and
    ''' Chq_Top.
    ''' </summary>
    Dim tplChq_Left As Int32
    Dim tplChq_Top As Int32


    ''' <summary>
    ''' Moves the layout up one pixel. If pBottom is already positive it is decremented along with
    ''' the pTop increment, so one click changes both counters. If pBottom is negative neither
    ''' branch matches and nothing moves.
    ''' </summary>
    Private Sub btnNewTop_Click(sender As Object, e As EventArgs) Handles btnNewTop.Click
        Try
            ' At Top 0 the panel is held at 0 and the counters and labels are left unchanged.
            If (pLayout.Top - 1) < 0 Then
                pLayout.Top = 0
            Else
                If pBottom = 0 Then
                    pLayout.Top = (pLayout.Top - 1)
                    pTop = pTop + 1
                    lblTop.Text = "Top: " & pTop
                ElseIf pBottom > 0 Then
                    pLayout.Top = (pLayout.Top - 1)
                    pTop = pTop + 1
                    lblTop.Text = "Top: " & pTop
                    pBottom = pBottom - 1
                    lblBottom.Text = "Bottom: " & pBottom
                End If

                ' When pBottom has just reached zero, its label is rewritten with two spaces after
                ' the colon.
                If pBottom = 0 Then
                    lblBottom.Text = "Bottom:  " & pBottom
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves the layout down one pixel, mirroring btnNewTop_Click. The largest allowed Top is
    ''' pGrid.Height - pLayout.Height, so the panel cannot slide past the bottom of the grid.
    ''' </summary>
    Private Sub btnNewBottom_Click(sender As Object, e As EventArgs) Handles btnNewBottom.Click
        Try
            ' Example: with pGrid.Height 400 and pLayout.Height 300 the limit is 100. At Top 100,
            ' 101 > 100, so Top stays at 100 and no counter changes.
            If pLayout.Top + 1 > (pGrid.Height - pLayout.Height) Then
                pLayout.Top = (pGrid.Height - pLayout.Height)
            Else
                ' A negative pTop matches neither branch, so the click has no effect.
                If pTop = 0 Then
                    pLayout.Top = pLayout.Top + 1
                    pBottom = pBottom + 1
                    lblBottom.Text = "Bottom: " & pBottom
                ElseIf pTop > 0 Then
                    pLayout.Top = (pLayout.Top + 1)
                    pBottom = pBottom + 1
                    lblBottom.Text = "Bottom: " & pBottom
                    pTop = pTop - 1
                    lblTop.Text = "Top: " & pTop
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds the net horizontal and vertical nudges to the base offsets. Example: pRight 5, pLeft 2
    ''' and tplChq_Left 10 give Chq_Left 13, and pBottom 0, pTop 4 and tplChq_Top 20 give Chq_Top
    ''' 16.
    ''' </summary>
    Private Sub CalculateTopLeft()
        Try
            Chq_Left = (pRight - pLeft) + tplChq_Left
            Chq_Top = (pBottom - pTop) + tplChq_Top

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the company label. Preview reads chkCompany itself, not this label.
    ''' </summary>
    Private Sub chkCompany_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkCompany.ToggleStateChanged
        Try
            If chkCompany.Checked = True Then
                lblCompany.Visible = True
            Else
                lblCompany.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the authorised-person label. Preview reads chkAuthSignatory directly.
    ''' </summary>
    Private Sub chkAuthSignatory_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkAuthSignatory.ToggleStateChanged
        Try
            If chkAuthSignatory.Checked = True Then
                lblAuthorizedPerson.Visible = True
            Else
                lblAuthorizedPerson.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Preview copies the A/C payee label only when it is visible, so this box decides whether it
    ''' appears there.
    ''' </summary>
    Private Sub chkShowACPayeeOnly_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkShowACPayeeOnly.ToggleStateChanged
        Try
            If chkShowACPayeeOnly.Checked = True Then
                lblACPay.Visible = True
            Else
                lblACPay.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Acts only when this option becomes checked. The event raised for the option being unchecked
    ''' does nothing, so the newly selected radio alone sets both separators.
    ''' </summary>
    Private Sub rdoDot_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDot.ToggleStateChanged
        Try
            If rdoDot.IsChecked = True Then
                lblSeparator1.Text = "."
                lblSeparator2.Text = "."
                lblSeparator1.Visible = True
                lblSeparator2.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rdoDash_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDash.ToggleStateChanged
        Try
            If rdoDash.IsChecked = True Then
                lblSeparator1.Text = "-"
                lblSeparator2.Text = "-"
                lblSeparator1.Visible = True
                lblSeparator2.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rdoSlash_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoSlash.ToggleStateChanged
        Try
            If rdoSlash.IsChecked = True Then
                lblSeparator1.Text = "/"
                lblSeparator2.Text = "/"
                lblSeparator1.Visible = True
                lblSeparator2.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Empties and hides both separators. Preview checks rdoNone itself to hide its own copies.
    ''' </summary>
    Private Sub rdoNone_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoNone.ToggleStateChanged
        Try
            If rdoNone.IsChecked = True Then
                lblSeparator1.Text = ""
                lblSeparator2.Text = ""
                lblSeparator1.Visible = False
                lblSeparator2.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Owner-draws each tab header: the selected tab is black with white text and the others are
    ''' white with black text. WinForms raises DrawItem only when the tab control's DrawMode is
    ''' owner-draw.
    ''' </summary>
    Private Sub tbSetting_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles tbSetting.DrawItem
        Try
            Dim g As Graphics = e.Graphics
            Dim tp As TabPage = tbSetting.TabPages(e.Index)
            Dim br As Brush
            Dim sf As New StringFormat
            ' The text rectangle starts 2 pixels lower and is 2 pixels shorter than the tab
            ' bounds, so the centred title sits slightly below the top edge.
            Dim r As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
            sf.Alignment = StringAlignment.Center
            Dim strTitle As String = tp.Text

            If tbSetting.SelectedIndex = e.Index Then
                br = New SolidBrush(Color.Black)
                g.FillRectangle(br, e.Bounds)
                ' The fill brush is released here, and the text brush created next is released
                ' after the If block.
                br.Dispose()
                br = New SolidBrush(Color.White)
                g.DrawString(strTitle, tbSetting.Font, br, r, sf)
            Else
                br = New SolidBrush(Color.White)
                g.FillRectangle(br, e.Bounds)
                br.Dispose()
                br = New SolidBrush(Color.Black)
                g.DrawString(strTitle, tbSetting.Font, br, r, sf)
            End If
            br.Dispose()
            sf.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a preview form whose controls mirror this form's layout. Each label's position, text
    ''' and font are copied one by one, and then visibility is set from the check boxes, the
    ''' separator option and dateformat.
    ''' </summary>
    Private Sub btnPreview_Click_1(sender As Object, e As EventArgs) Handles btnPreview.Click
        Try
            Dim f As New frmImportCheque
            f.BankCode = ddlBank.Text
            f.QuickAlign = QuickAlign
            f.Landscape = rdoLandscape.IsChecked
            f.ShowCompany = chkCompany.Checked
            f.ShowAuthSignatory = chkAuthSignatory.Checked

            f.pLayout.Left = pLayout.Left
            f.pLayout.Top = pLayout.Top
            f.pLayout.Width = pLayout.Width
            f.pLayout.Height = pLayout.Height
            f.pLayout.BackgroundImage = pLayout.BackgroundImage
            ' ImageLayout.None draws the cheque background at its own size from the top-left
            ' corner, so it keeps its pixel alignment with the copied labels.
            f.pLayout.BackgroundImageLayout = ImageLayout.None

            ' The signature's position, size and image are copied only when an upload is chosen.
            If chkuploadsign.Checked = True Then
                f.lblDigitalSignature.Left = lblDigitalSignature.Left
                f.lblDigitalSignature.Top = lblDigitalSignature.Top
                f.lblDigitalSignature.Width = lblDigitalSignature.Width
                f.lblDigitalSignature.Height = lblDigitalSignature.Height
                f.lblDigitalSignature.BackgroundImage = lblDigitalSignature.BackgroundImage
                f.lblDigitalSignature.BackgroundImageLayout = ImageLayout.Stretch
                f.lblDigitalSignature.Visible = True
            Else
                f.lblDigitalSignature.Visible = False
            End If
            ' This check runs after the block above, so SoftwareType alone decides the final
            ' visibility of the preview signature.
            If SubMain.SoftwareType = "Enterprise" Then
                f.lblDigitalSignature.Visible = True
            Else
                f.lblDigitalSignature.Visible = False

            End If

            f.lblRecipient.Left = lblRecipient.Left
            f.lblRecipient.Top = lblRecipient.Top
            f.lblRecipient.Text = lblRecipient.Text
            f.lblRecipient.Font = lblRecipient.Font

            f.lblAmount.Left = lblAmount.Left
            f.lblAmount.Top = lblAmount.Top
            f.lblAmount.Text = lblAmount.Text
            f.lblAmount.Font = lblAmount.Font

            f.lblAmountWord1.Left = lblAmountWord1.Left
            f.lblAmountWord1.Top = lblAmountWord1.Top
            f.lblAmountWord1.Text = lblAmountWord1.Text
            f.lblAmountWord1.Font = lblAmountWord1.Font

            ' The preview form's control is named lblAmountInWord2, while the source label here is
            ' lblAmountWord2.
            f.lblAmountInWord2.Left = lblAmountWord2.Left
            f.lblAmountInWord2.Top = lblAmountWord2.Top
            f.lblAmountInWord2.Text = lblAmountWord2.Text
            f.lblAmountInWord2.Font = lblAmountWord2.Font

            f.lblD1.Left = lblD1.Left
            f.lblD1.Top = lblD1.Top
            f.lblD1.Text = lblD1.Text
            f.lblD1.Font = lblD1.Font

            f.fm.Left = fm.Left
            f.fm.Top = fm.Top
            f.fm.Text = fm.Text
            f.fm.Font = fm.Font

            f.CS.Left = CS.Left
            f.CS.Top = CS.Top
            f.CS.Text = CS.Text
            f.CS.Font = CS.Font

            f.lblD2.Left = lblD2.Left
            f.lblD2.Top = lblD2.Top
            f.lblD2.Text = lblD2.Text
            f.lblD2.Font = lblD2.Font

            f.lblM1.Left = lblM1.Left
            f.lblM1.Top = lblM1.Top
            f.lblM1.Text = lblM1.Text
            f.lblM1.Font = lblM1.Font

            f.lblM2.Left = lblM2.Left
            f.lblM2.Top = lblM2.Top
            f.lblM2.Text = lblM2.Text
            f.lblM2.Font = lblM2.Font

            f.lblM3.Left = lblM3.Left
            f.lblM3.Top = lblM3.Top
            f.lblM3.Text = lblM3.Text
            f.lblM3.Font = lblM3.Font

            f.lblY1.Left = lblY1.Left
            f.lblY1.Top = lblY1.Top
            f.lblY1.Text = lblY1.Text
            f.lblY1.Font = lblY1.Font

            f.lblY2.Left = lblY2.Left
            f.lblY2.Top = lblY2.Top
            f.lblY2.Text = lblY2.Text
            f.lblY2.Font = lblY2.Font

            f.lblY3.Left = lblY3.Left
            f.lblY3.Top = lblY3.Top
            f.lblY3.Text = lblY3.Text
            f.lblY3.Font = lblY3.Font

            f.lblY4.Left = lblY4.Left
            f.lblY4.Top = lblY4.Top
            f.lblY4.Text = lblY4.Text
            f.lblY4.Font = lblY4.Font

            f.lblSeparator1.Left = lblSeparator1.Left
            f.lblSeparator1.Top = lblSeparator1.Top
            f.lblSeparator1.Text = lblSeparator1.Text
            f.lblSeparator1.Font = lblSeparator1.Font

            f.lblSeparator2.Left = lblSeparator2.Left
            f.lblSeparator2.Top = lblSeparator2.Top
            f.lblSeparator2.Text = lblSeparator2.Text
            f.lblSeparator2.Font = lblSeparator2.Font

            ' The company label is copied only when the box is checked; otherwise the preview copy
            ' is hidden.
            If chkCompany.Checked = True Then
                f.lblCompany.Visible = True
                f.lblCompany.Left = lblCompany.Left
                f.lblCompany.Top = lblCompany.Top
                f.lblCompany.Text = lblCompany.Text
                f.lblCompany.Font = lblCompany.Font
            Else
                f.lblCompany.Visible = False
            End If

            If chkAuthSignatory.Checked = True Then
                f.lblAuthorizedPerson.Visible = True
                f.lblAuthorizedPerson.Left = lblAuthorizedPerson.Left
                f.lblAuthorizedPerson.Top = lblAuthorizedPerson.Top
                f.lblAuthorizedPerson.Text = lblAuthorizedPerson.Text
                f.lblAuthorizedPerson.Font = lblAuthorizedPerson.Font
            Else
                f.lblAuthorizedPerson.Visible = False
            End If


            ' The label's text copied here is replaced by the fixed two-line wording set after the
            ' line block.
            If lblACPay.Visible = True Then
                f.lblACPay.Left = lblACPay.Left
                f.lblACPay.Top = lblACPay.Top
                f.lblACPay.Text = lblACPay.Text
                f.lblACPay.Font = lblACPay.Font
            Else
                f.lblACPay.Visible = False
            End If

            ' Preview separators follow the chosen option rather than the visibility of this
            ' form's separator labels.
            If rdoNone.IsChecked = True Then
                f.lblSeparator1.Visible = False
                f.lblSeparator2.Visible = False
            Else
                f.lblSeparator1.Visible = True
                f.lblSeparator2.Visible = True
                f.lblSeparator1.Text = lblSeparator1.Text
                f.lblSeparator2.Text = lblSeparator2.Text
            End If

            f.lblLine.Left = lblLine.Left
            f.lblLine.Top = lblLine.Top
            f.lblLine.Width = lblLine.Width
            f.lblLine.Height = lblLine.Height

            ' Sets fixed crossing text on the preview regardless of lblACPay.Text, then matches
            ' its visibility to this form.
            f.lblACPay.Text = "NOT NEGOTIABLE" _
                & vbNewLine & "A/C PAYEE ONLY"
            f.lblACPay.Visible = lblACPay.Visible


            ' Format1 shows Y3 and Y4 without M3. Format2 shows M3 without Y3 and Y4. Format3
            ' shows all three. Format4 hides M1 to M3 and shows fm, CS, Y3 and Y4. D1, D2, Y1 and
            ' Y2 are not changed by any branch.
            If dateformat = "Format1" Then
                f.lblM3.Visible = False
                f.lblY3.Visible = True
                f.lblY4.Visible = True
                f.fm.Visible = False
                f.CS.Visible = False
            ElseIf dateformat = "Format2" Then
                f.lblM3.Visible = True
                f.lblY3.Visible = False
                f.lblY4.Visible = False
                f.fm.Visible = False
                f.CS.Visible = False

            ElseIf dateformat = "Format3" Then
                f.lblM3.Visible = True
                f.lblY3.Visible = True
                f.lblY4.Visible = True
                f.fm.Visible = False
                f.CS.Visible = False
            ElseIf dateformat = "Format4" Then
                f.lblM3.Visible = False
                f.lblM2.Visible = False
                f.lblM1.Visible = False
                f.fm.Visible = True
                f.CS.Visible = True
                f.lblY3.Visible = True
                f.lblY4.Visible = True
            Else
                f.lblM3.Visible = False
                f.lblY3.Visible = False
                f.lblY4.Visible = False
                f.fm.Visible = False
                f.CS.Visible = False
            End If
            ' New Icon throws if the file cannot be loaded. The Catch below then reports the
            ' error and the preview dialog is not shown.
            Dim ico As New Icon(Application.StartupPath() & "\" & iconPath)
            f.Icon = ico
            ' ShowDialog blocks until the preview closes, and only after that are the form and
            ' icon disposed.
            f.ShowDialog()
            f.Dispose()
            ico.Dispose()


        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the alignment and the cheque adjustment, then returns the page to a locked, view-only
    ''' state.
    ''' </summary>
    Private Sub btnSave_Click_1(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' When a digital signature is required but none is loaded, the save stops before
            ' anything is written.
            If chkuploadsign.Checked = True Then
                If (lblDigitalSignature.BackgroundImage Is Nothing) Then
                    MessageBox.Show("Please upload Digital Signature.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            ' If either save call throws, the Catch shows the message and the reset steps below
            ' are skipped, so the page stays editable.
            save_alignment()
            Save_ChqAdjust()

            MessageBox.Show("Cheque Alignment is saved successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After a successful save, editing is disabled, Preview and Delete stay available,
            ' Save and Cancel are disabled, the layout is hidden and the bank list shows its
            ' placeholder text.
            tbSetting.SelectedIndex = 0
            remove_pGrid_blocks()
            Remove_PLayout_Blocks()
            tbSetting.Enabled = False
            pLayout.Enabled = False
            btnPreview.Enabled = True
            btnDelete.Enabled = True
            btnCancel.Enabled = False
            btnSave.Enabled = False
            pLayout.Visible = False
            ddlBank.Text = " --- Select Bank --- "

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Discards unsaved changes: it restores the alignment, reloads the bank's stored rows, clears
    ''' the layout blocks and rebuilds the cheque before undoing the adjustment.
    ''' </summary>
    Private Sub btnCancel_Click_1(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try

            normal_alignment()
            ' The current table is emptied before the field is pointed at the newly fetched table.
            dtAlignmentDetail.Clear()
            ' The lookup uses ddlBank.Text, so the bank shown in the list decides which rows are
            ' reloaded.
            dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(ddlBank.Text)
            Remove_PLayout_Blocks()

            Remove_PLayout_Blocks()
            setup_Cheque()
            Cancel_ChqAdjust()
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the stored alignment only after the user confirms, then rebuilds the cheque layout.
    ''' Answering No leaves everything unchanged.
    ''' </summary>
    Private Sub btnDelete_Click_1(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            If MessageBox.Show("Are you sure you want to reset Cheque Alignment?", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                save_Resetalignment()
                setup_Cheque()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
End Namespace
