' Builds the quick-alignment part of the cheque alignment form. Star toggles rewrite the preview
' labels. Eight hover-highlighted buttons and two X/Y boxes place the pLayout panel inside pGrid,
' and each quick-align button also checks the matching position radio button. A bank selection
' reloads dtAlignmentDetail through oBLAlignDetail and redraws the layout. The count field makes
' the first bank selection change only arm the handler, so detail rows are loaded from the second
' change onward.
Imports BL
Imports MODAL
Imports Telerik.WinControls.UI
Namespace GUI
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

#Region "Declaration"
    ''' <summary>
    ''' Rows returned by oBLAlignDetail.SelectByBankCode for the selected bank, replaced on each
    ''' handled bank change.
    ''' </summary>
    Private dtAlignmentDetail As DataTable
    Private oBLAlignDetail As clsAlignmentDetail
    ''' <summary>
    ''' Starts at 0, so the first ddlBank change skips the reload and only sets it to 1; every later
    ''' change reloads.
    ''' </summary>
    Private count As Integer
    ''' <summary>
    ''' True while the amount-in-words labels carry the star markers, kept in step with
    ''' chkstarAmountinWords.
    ''' </summary>
    Private AmtWordStar As Boolean
#End Region

#Region "Toggle button events"
    Private Sub chkstarPayee_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkstarPayee.ToggleStateChanged
        Try
            If chkstarPayee.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
                lblRecipient.Text = "*** Recipient ***"
            Else
                lblRecipient.Text = "Recipient"
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub chkstarAmount_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkstarAmount.ToggleStateChanged
        Try
            If chkstarAmount.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
                lblAmount.Text = "*** 0.00 ***"
            Else
                lblAmount.Text = "0.00"
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Picks one of four label pairs from two inputs: the star toggle and, at the moment of
    ''' toggling, whether chkprintAllCapt asks for capitals.
    ''' </summary>
    Private Sub chkstarAmountinWords_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkstarAmountinWords.ToggleStateChanged
        Try
            If chkstarAmountinWords.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
                If chkprintAllCapt.Checked Then
                    lblAmountWord1.Text = "*** AMOUNT IN WORDS#1 ***"
                    lblAmountWord2.Text = "*** AMOUNT IN WORDS#2 ***"
                Else
                    lblAmountWord1.Text = "*** Amount in Words#1 ***"
                    lblAmountWord2.Text = "*** Amount in Words#2 ***"
                End If
                AmtWordStar = True
            Else
                If chkprintAllCapt.Checked Then
                    lblAmountWord1.Text = "AMOUNT IN WORDS#1"
                    lblAmountWord2.Text = "AMOUNT IN WORDS#2"
                Else
                    lblAmountWord1.Text = "Amount in Words#1"
                    lblAmountWord2.Text = "Amount in Words#2"
                End If
                AmtWordStar = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Btn Quick Alignment events"
    ''' <summary>
    ''' Wires hover images for the eight edge and corner buttons, with no centre one. Each call adds
    ''' another subscription, so calling it twice makes every handler run twice per event.
    ''' </summary>
    Private Sub addHandler_QuickAlignBtn()
        AddHandler btnTopL.MouseMove, AddressOf btnMouse_Over
        AddHandler btnTopC.MouseMove, AddressOf btnMouse_Over
        AddHandler btnTopR.MouseMove, AddressOf btnMouse_Over
        AddHandler btnCenterL.MouseMove, AddressOf btnMouse_Over
        AddHandler btnCenterR.MouseMove, AddressOf btnMouse_Over
        AddHandler btnBottomL.MouseMove, AddressOf btnMouse_Over
        AddHandler btnBottomC.MouseMove, AddressOf btnMouse_Over
        AddHandler btnBottonR.MouseMove, AddressOf btnMouse_Over
        AddHandler btnTopL.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnTopC.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnTopR.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnCenterL.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnCenterR.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnBottomL.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnBottomC.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnBottonR.MouseLeave, AddressOf btnMouse_Leave

    End Sub
    Private Sub btnMouse_Over(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim btn As Control = CType(sender, Control)
            ' The current image is captured before it is replaced so it can be released
            ' afterwards.
            Dim oldImage As Image = CType(sender, RadButton).Image
            Me.Cursor = Cursors.Hand
            ' The branch is chosen by control name, so a renamed button matches none and keeps its
            ' image. Files are read from the MouseOver folder under the startup path.
            If (btn.Name = "btnTopL") Then
                btnTopL.Image = Image.FromFile(Application.StartupPath + "/MouseOver/TopLeftt-B.jpg")
            ElseIf (btn.Name = "btnTopC") Then
                btnTopC.Image = Image.FromFile(Application.StartupPath + "/MouseOver/TopCentre-B.jpg")
            ElseIf (btn.Name = "btnTopR") Then
                btnTopR.Image = Image.FromFile(Application.StartupPath + "/MouseOver/Topright-B.jpg")
            ElseIf (btn.Name = "btnCenterL") Then
                btnCenterL.Image = Image.FromFile(Application.StartupPath + "/MouseOver/CenterLeft-B.jpg")
            ElseIf (btn.Name = "btnCenterR") Then
                btnCenterR.Image = Image.FromFile(Application.StartupPath + "/MouseOver/CenterRight-B.jpg")
            ElseIf (btn.Name = "btnBottomL") Then
                btnBottomL.Image = Image.FromFile(Application.StartupPath + "/MouseOver/BottomLeft-B.jpg")
            ElseIf (btn.Name = "btnBottomC") Then
                btnBottomC.Image = Image.FromFile(Application.StartupPath + "/MouseOver/BottomCentre-B.jpg")
            ElseIf (btn.Name = "btnBottonR") Then
                btnBottonR.Image = Image.FromFile(Application.StartupPath + "/MouseOver/BottomRight-B.jpg")
            End If
            ' The identity check stops the image still on the button from being disposed when no
            ' branch replaced it.
            If oldImage IsNot Nothing AndAlso oldImage IsNot CType(sender, RadButton).Image Then oldImage.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors btnMouse_Over with the Normal folder images and the default cursor. A failed load,
    ''' such as a missing file, is caught and the button keeps its old image.
    ''' </summary>
    Private Sub btnMouse_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim btn As Control = CType(sender, Control)
            Dim oldImage As Image = CType(sender, RadButton).Image
            Me.Cursor = Cursors.Default
            If (btn.Name = "btnTopL") Then
                btnTopL.Image = Image.FromFile(Application.StartupPath + "/Normal/TopLeftt-A.jpg")
            ElseIf (btn.Name = "btnTopC") Then
                btnTopC.Image = Image.FromFile(Application.StartupPath + "/Normal/TopCentre-A.jpg")
            ElseIf (btn.Name = "btnTopR") Then
                btnTopR.Image = Image.FromFile(Application.StartupPath + "/Normal/Topright-A.jpg")
            ElseIf (btn.Name = "btnCenterL") Then
                btnCenterL.Image = Image.FromFile(Application.StartupPath + "/Normal/CenterLeft-A.jpg")
            ElseIf (btn.Name = "btnCenterR") Then
                btnCenterR.Image = Image.FromFile(Application.StartupPath + "/Normal/CenterRight-A.jpg")
            ElseIf (btn.Name = "btnBottomL") Then
                btnBottomL.Image = Image.FromFile(Application.StartupPath + "/Normal/BottomLeft-A.jpg")
            ElseIf (btn.Name = "btnBottomC") Then
                btnBottomC.Image = Image.FromFile(Application.StartupPath + "/Normal/BottomCentre-A.jpg")
            ElseIf (btn.Name = "btnBottonR") Then
                btnBottonR.Image = Image.FromFile(Application.StartupPath + "/Normal/BottomRight-A.jpg")
            End If
            If oldImage IsNot Nothing AndAlso oldImage IsNot CType(sender, RadButton).Image Then oldImage.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Every quick-align handler calls remove_pGrid_blocks first, then moves pLayout and checks the
    ''' matching radio button. The handlers differ only in the position they set.
    ''' </summary>
    Private Sub btnTopL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopL.Click
        Try
            remove_pGrid_blocks()
            pLayout.Left = 0
            pLayout.Top = 0
            rdoTopLeft.IsChecked = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnTopR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopR.Click
        Try
            remove_pGrid_blocks()
            pLayout.Top = 0
            ' Right alignment puts the panel's right edge on the grid's right edge, e.g. grid
            ' width 600 and panel width 250 give Left = 350.
            pLayout.Left = pGrid.Width - pLayout.Width
            rdoTopRight.IsChecked = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnTopC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopC.Click
        Try
            remove_pGrid_blocks()
            pLayout.Top = 0
            ' Centring halves both widths as Doubles before CInt. Grid 600 and panel 250 give 300
            ' - 125 = 175; grid 601 gives 175.5, which CInt rounds to even, 176.
            pLayout.Left = CInt((pGrid.Width / 2) - (pLayout.Width / 2))
            rdoTopCentre.IsChecked = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnCenterL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCenterL.Click
        Try
            remove_pGrid_blocks()
            ' Vertical centre uses the same halving, e.g. grid height 400 and panel height 150
            ' give 200 - 75 = 125.
            pLayout.Top = CInt((pGrid.Height / 2) - (pLayout.Height / 2))
            pLayout.Left = 0
            rdoCenterLeft.IsChecked = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnCenterR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCenterR.Click
        Try
            remove_pGrid_blocks()
            pLayout.Top = CInt((pGrid.Height / 2) - (pLayout.Height / 2))
            pLayout.Left = pGrid.Width - pLayout.Width
            rdoCenterRight.IsChecked = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnBottomL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomL.Click
        Try
            remove_pGrid_blocks()
            ' Bottom placement puts the panel's lower edge on the grid's, e.g. 400 - 150 = 250.
            pLayout.Top = pGrid.Height - pLayout.Height
            pLayout.Left = 0
            rdoBottomLeft.IsChecked = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnBottomC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomC.Click
        Try
            remove_pGrid_blocks()
            pLayout.Top = pGrid.Height - pLayout.Height
            pLayout.Left = CInt((pGrid.Width / 2) - (pLayout.Width / 2))
            rdoBottomCenter.IsChecked = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnBottonR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottonR.Click
        Try
            remove_pGrid_blocks()
            pLayout.Top = pGrid.Height - pLayout.Height
            pLayout.Left = pGrid.Width - pLayout.Width
            rdoBottomRight.IsChecked = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Accepts an X from 0 to pGrid.Width - pLayout.Width inclusive, so with widths 600 and 250 the
    ''' value 350 is taken and 351 is rejected.
    ''' </summary>
    Private Sub UCX_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UCX.Leave
        Try
            Dim maxX As Double
            maxX = pGrid.Width - pLayout.Width
            ' Empty text leaves the panel where it is. Text that is not a number makes CDbl throw;
            ' the catch leaves the position unchanged.
            If UCX.TextBox.Text <> "" Then
                If (CDbl(UCX.TextBox.Text) > maxX) Or (CDbl(UCX.TextBox.Text) < 0) Then
                    MessageBox.Show("Your X location is out of border, please reduce.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' A rejected value is cleared and focus is returned so the user must re-enter
                    ' it.
                    UCX.TextBox.Text = ""
                    UCX.TextBox.Focus()
                Else
                    ' CInt rounds a fractional entry to the nearest even integer at .5, e.g. 12.5
                    ' becomes 12. No position radio button is changed here.
                    pLayout.Left = CInt(UCX.TextBox.Text)
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same rule as UCX_Leave on the vertical axis: Y must lie between 0 and pGrid.Height -
    ''' pLayout.Height inclusive.
    ''' </summary>
    Private Sub UCY_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UCY.Leave
        Try
            Dim maxY As Double
            maxY = pGrid.Height - pLayout.Height
            If UCY.TextBox.Text <> "" Then
                If (CDbl(UCY.TextBox.Text) > maxY) Or (CDbl(UCY.TextBox.Text) < 0) Then
                    MessageBox.Show("Your Y location is out of border, please reduce.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    UCY.TextBox.Text = ""
                    UCY.TextBox.Focus()
                Else
                    pLayout.Top = CInt(UCY.TextBox.Text)
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Btn Edit,close events"
    ''' <summary>
    ''' Switches the form into edit mode: the layout and settings become editable, and Delete and
    ''' Close are disabled until another control turns them back on.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            pLayout.Enabled = True
            tbSetting.Enabled = True
            ' Only the prefix is written here; no date is appended in this method.
            lblShow.Text = "This profile was last edited on: "
            btnPreview.Enabled = True
            btnSave.Enabled = True
            btnCancel.Enabled = True
            btnDelete.Enabled = False
            btnClose.Enabled = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Has no exception handling, unlike the other handlers.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

#Region "Btn Preview events"
    ''' <summary>
    ''' check_quickalign runs before the dialog, and an exception from it is caught before
    ''' frmImportCheque is shown modally.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            check_quickalign()
            frmImportCheque.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "ddlBank,btnPreview events"
    Private Sub ddlBank_SelectedIndexChanged(sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlBank.SelectedIndexChanged
        Try
            ' Only the second and later selection changes reload; the first only sets count below.
            If count = 1 Then
                remove_pGrid_blocks()
                Remove_PLayout_Blocks()
                btnEdit.Enabled = True
                btnExport.Enabled = True

                ' Tells the user the loaded profile is read-only until Edit is pressed; Edit,
                ' Export and Delete are enabled for it.
                lblShow.Text = "Click Edit button to edit Cheque Alignment Profile."
                lblShow.ForeColor = Color.Blue
                btnDelete.Enabled = True

                ' Clears the old table before it is replaced. If dtAlignmentDetail is still
                ' Nothing, Clear throws and the reload and redraw are skipped.
                dtAlignmentDetail.Clear()
                ' The dropdown's display text is passed as the bank code.
                dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(ddlBank.Text)
                ' normal_alignment and setup_Cheque run only after the new rows are loaded, in
                ' this order.
                normal_alignment()
                setup_Cheque()
            End If
            count = 1
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
End Namespace
