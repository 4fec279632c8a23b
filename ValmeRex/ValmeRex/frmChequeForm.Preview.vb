' Shows a modal print preview of the cheque layout designed on this control. A button click
' creates an frmImportCheque dialog and passes it the bank, orientation and show flags. It then
' copies the position, text and font of each layout label onto the dialog's matching label. Check
' boxes, the separator radio buttons, the date format and the software type decide which labels
' are visible, and some later steps overwrite earlier ones, so the order of steps matters. The
' dialog and its icon are disposed by Using blocks, and any exception ends up as a message box
' instead of propagating.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI.Export

Namespace ValmeRex
Partial Public Class frmChequeForm
    Inherits System.Windows.Forms.UserControl

#Region "BUTTON CLICK"

    ''' <summary>
    ''' The dialog is filled in completely before ShowDialog is called, so every value must be set
    ''' above that call for it to appear in the preview.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            ' The Using block disposes the dialog once ShowDialog returns, so nothing from it is
            ' read after the preview closes.
            Using frmPreview As New frmImportCheque
            frmPreview.BankCode = ddlBank.Text
            frmPreview.QuickAlign = QuickAlign
            frmPreview.Landscape = rdoLandscape.IsChecked
            frmPreview.ShowCompany = chkCompany.Checked
            frmPreview.ShowAuthSignatory = chkAuthSignatory.Checked
            ' The layout panel takes the same bounds as this control's panel, so the label
            ' coordinates copied below line up with the background image in the same way.
            frmPreview.pLayout.Left = pLayout.Left
            frmPreview.pLayout.Top = pLayout.Top
            frmPreview.pLayout.Width = pLayout.Width
            frmPreview.pLayout.Height = pLayout.Height
            frmPreview.pLayout.BackgroundImage = pLayout.BackgroundImage
            ' Stretch makes the background image fill the panel whatever its pixel size, matching
            ' the look of the designer.
            frmPreview.pLayout.BackgroundImageLayout = ImageLayout.Stretch
            ' This branch copies the signature image and its bounds, but its visibility is
            ' overwritten by the software-type check below. For example, with uploading checked
            ' and SoftwareType "Professional" the signature is hidden. With uploading unchecked
            ' and "Enterprise" it is shown, using whatever position and image the dialog already
            ' had.
            If chkuploadsign.Checked = True Then
                frmPreview.lblDigitalSignature.Left = lblDigitalSignature.Left
                frmPreview.lblDigitalSignature.Top = lblDigitalSignature.Top
                frmPreview.lblDigitalSignature.Width = lblDigitalSignature.Width
                frmPreview.lblDigitalSignature.Height = lblDigitalSignature.Height
                frmPreview.lblDigitalSignature.BackgroundImage = lblDigitalSignature.BackgroundImage
                frmPreview.lblDigitalSignature.BackgroundImageLayout = ImageLayout.Stretch
                frmPreview.lblDigitalSignature.Visible = True
            Else
                frmPreview.lblDigitalSignature.Visible = False
            End If
            If SoftwareType = "Enterprise" Then
                frmPreview.lblDigitalSignature.Visible = True
            Else
                frmPreview.lblDigitalSignature.Visible = False
            End If
            ' Each text label copies only Left, Top, Text and Font, never Width or Height, so the
            ' label's size comes from the dialog's own label.
            frmPreview.lblRecipient.Left = lblRecipient.Left
            frmPreview.lblRecipient.Top = lblRecipient.Top
            frmPreview.lblRecipient.Text = lblRecipient.Text
            frmPreview.lblRecipient.Font = lblRecipient.Font
            frmPreview.lblAmount.Left = lblAmount.Left
            frmPreview.lblAmount.Top = lblAmount.Top
            frmPreview.lblAmount.Text = lblAmount.Text
            frmPreview.lblAmount.Font = lblAmount.Font
            frmPreview.lblAmountWord1.Left = lblAmountWord1.Left
            frmPreview.lblAmountWord1.Top = lblAmountWord1.Top
            frmPreview.lblAmountWord1.Text = lblAmountWord1.Text
            frmPreview.lblAmountWord1.Font = lblAmountWord1.Font
            ' The target is named lblAmountInWord2 on the dialog and lblAmountWord2 here; the two
            ' names differ but refer to the same field.
            frmPreview.lblAmountInWord2.Left = lblAmountWord2.Left
            frmPreview.lblAmountInWord2.Top = lblAmountWord2.Top
            frmPreview.lblAmountInWord2.Text = lblAmountWord2.Text
            frmPreview.lblAmountInWord2.Font = lblAmountWord2.Font
            frmPreview.lblD1.Left = lblD1.Left
            frmPreview.lblD1.Top = lblD1.Top
            frmPreview.lblD1.Text = lblD1.Text
            frmPreview.lblD1.Font = lblD1.Font
            frmPreview.fm.Left = fm.Left
            frmPreview.fm.Top = fm.Top
            frmPreview.fm.Text = fm.Text
            frmPreview.fm.Font = fm.Font
            frmPreview.CS.Left = CS.Left
            frmPreview.CS.Top = CS.Top
            frmPreview.CS.Text = CS.Text
            frmPreview.CS.Font = CS.Font
            frmPreview.lblD2.Left = lblD2.Left
            frmPreview.lblD2.Top = lblD2.Top
            frmPreview.lblD2.Text = lblD2.Text
            frmPreview.lblD2.Font = lblD2.Font
            frmPreview.lblM1.Left = lblM1.Left
            frmPreview.lblM1.Top = lblM1.Top
            frmPreview.lblM1.Text = lblM1.Text
            frmPreview.lblM1.Font = lblM1.Font
            frmPreview.lblM2.Left = lblM2.Left
            frmPreview.lblM2.Top = lblM2.Top
            frmPreview.lblM2.Text = lblM2.Text
            frmPreview.lblM2.Font = lblM2.Font
            frmPreview.lblM3.Left = lblM3.Left
            frmPreview.lblM3.Top = lblM3.Top
            frmPreview.lblM3.Text = lblM3.Text
            frmPreview.lblM3.Font = lblM3.Font
            frmPreview.lblY1.Left = lblY1.Left
            frmPreview.lblY1.Top = lblY1.Top
            frmPreview.lblY1.Text = lblY1.Text
            frmPreview.lblY1.Font = lblY1.Font
            frmPreview.lblY2.Left = lblY2.Left
            frmPreview.lblY2.Top = lblY2.Top
            frmPreview.lblY2.Text = lblY2.Text
            frmPreview.lblY2.Font = lblY2.Font
            frmPreview.lblY3.Left = lblY3.Left
            frmPreview.lblY3.Top = lblY3.Top
            frmPreview.lblY3.Text = lblY3.Text
            frmPreview.lblY3.Font = lblY3.Font
            frmPreview.lblY4.Left = lblY4.Left
            frmPreview.lblY4.Top = lblY4.Top
            frmPreview.lblY4.Text = lblY4.Text
            frmPreview.lblY4.Font = lblY4.Font
            frmPreview.lblSeparator1.Left = lblSeparator1.Left
            frmPreview.lblSeparator1.Top = lblSeparator1.Top
            frmPreview.lblSeparator1.Text = lblSeparator1.Text
            frmPreview.lblSeparator1.Font = lblSeparator1.Font

            ' The separators are copied here in full, but their visibility is only decided later
            ' by the separator radio buttons.
            frmPreview.lblSeparator2.Left = lblSeparator2.Left
            frmPreview.lblSeparator2.Top = lblSeparator2.Top
            frmPreview.lblSeparator2.Text = lblSeparator2.Text
            frmPreview.lblSeparator2.Font = lblSeparator2.Font

            ' The company label's position and text are copied only when the label is shown; when
            ' hidden, it keeps the dialog's own values.
            If chkCompany.Checked = True Then
                frmPreview.lblCompany.Visible = True
                frmPreview.lblCompany.Left = lblCompany.Left
                frmPreview.lblCompany.Top = lblCompany.Top
                frmPreview.lblCompany.Text = lblCompany.Text
                frmPreview.lblCompany.Font = lblCompany.Font
            Else
                frmPreview.lblCompany.Visible = False
            End If

            If chkAuthSignatory.Checked = True Then
                frmPreview.lblAuthorizedPerson.Visible = True
                frmPreview.lblAuthorizedPerson.Left = lblAuthorizedPerson.Left
                frmPreview.lblAuthorizedPerson.Top = lblAuthorizedPerson.Top
                frmPreview.lblAuthorizedPerson.Text = lblAuthorizedPerson.Text
                frmPreview.lblAuthorizedPerson.Font = lblAuthorizedPerson.Font
            Else
                frmPreview.lblAuthorizedPerson.Visible = False
            End If

            ' The Visible and Text set in this block are both replaced further down. The fixed
            ' text is assigned later, and Visible is set again from the source label.
            If lblACPay.Visible = True Then
                frmPreview.lblACPay.Left = lblACPay.Left
                frmPreview.lblACPay.Top = lblACPay.Top
                frmPreview.lblACPay.Text = lblACPay.Text
                frmPreview.lblACPay.Font = lblACPay.Font
            Else
                frmPreview.lblACPay.Visible = False
            End If

            ' The None option hides both separators. Any other option shows them and copies their
            ' text again, the same text already copied above.
            If rdoNone.IsChecked = True Then
                frmPreview.lblSeparator1.Visible = False
                frmPreview.lblSeparator2.Visible = False
            Else
                frmPreview.lblSeparator1.Visible = True
                frmPreview.lblSeparator2.Visible = True
                frmPreview.lblSeparator1.Text = lblSeparator1.Text
                frmPreview.lblSeparator2.Text = lblSeparator2.Text
            End If
            ' The line label copies Width and Height as well, unlike the text labels, so its drawn
            ' length and thickness match the designer.
            frmPreview.lblLine.Left = lblLine.Left
            frmPreview.lblLine.Top = lblLine.Top
            frmPreview.lblLine.Width = lblLine.Width
            frmPreview.lblLine.Height = lblLine.Height

            ' This fixed two-line text replaces whatever text was copied from lblACPay.
            ' vbCrLf puts it on two lines.
            frmPreview.lblACPay.Text = "NOT NEGOTIABLE" & vbCrLf & "A/C PAYEE ONLY"
            ' Whatever happened above, the preview's A/C payee label ends up with the same
            ' visibility as the one on this control.
            frmPreview.lblACPay.Visible = lblACPay.Visible

            ' The date format string picks which date-part labels are visible. Format1 hides lblM3
            ' and shows lblY3 and lblY4. Format2 does the reverse. Format3 shows all three.
            ' Format4 hides every month label and shows fm and CS along with lblY3 and lblY4. Any
            ' other value hides lblM3, lblY3, lblY4, fm and CS. lblD1, lblD2, lblY1 and lblY2 are
            ' never toggled here. lblM1 and lblM2 are only changed by Format4.
            If dateformat = "Format1" Then
                frmPreview.lblM3.Visible = False
                frmPreview.lblY3.Visible = True
                frmPreview.lblY4.Visible = True
                frmPreview.fm.Visible = False
                frmPreview.CS.Visible = False
            ElseIf dateformat = "Format2" Then
                frmPreview.lblM3.Visible = True
                frmPreview.lblY3.Visible = False
                frmPreview.lblY4.Visible = False
                frmPreview.fm.Visible = False
                frmPreview.CS.Visible = False
            ElseIf dateformat = "Format3" Then
                frmPreview.lblM3.Visible = True
                frmPreview.lblY3.Visible = True
                frmPreview.lblY4.Visible = True
                frmPreview.fm.Visible = False
                frmPreview.CS.Visible = False
            ElseIf dateformat = "Format4" Then
                frmPreview.lblM3.Visible = False
                frmPreview.lblM2.Visible = False
                frmPreview.lblM1.Visible = False
                frmPreview.fm.Visible = True
                frmPreview.CS.Visible = True
                frmPreview.lblY3.Visible = True
                frmPreview.lblY4.Visible = True
            Else
                frmPreview.lblM3.Visible = False
                frmPreview.lblY3.Visible = False
                frmPreview.lblY4.Visible = False
                frmPreview.fm.Visible = False
                frmPreview.CS.Visible = False
            End If

            ' The icon file is loaded from the application's startup folder. If it cannot be
            ' loaded, the exception skips ShowDialog, so no preview appears at all. The icon is
            ' disposed only after the modal dialog closes.
            Using previewIcon As New Icon(Application.StartupPath & "\" & iconPath)
                frmPreview.Icon = previewIcon
                frmPreview.ShowDialog()
            End Using
            End Using
        Catch ex As Exception
            ' Only the exception message is shown; the error is not rethrown, so the caller
            ' continues as if the click finished normally.
            MessageBox.Show(ex.Message)
        End Try
    End Sub


#End Region

End Class
End Namespace
