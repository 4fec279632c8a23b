' Swaps the quick-align button images on mouse hover and leave, closes the form, and resets the
' cheque layout when another bank is chosen. Each hover handler picks the image by orientation and
' by the button that raised the event. It then disposes the bitmap it replaced. The bank handler
' clears both block areas and zeroes the shared margin and cheque offset fields. It then calls
' normal_alignment and setup_Cheque, using the count field so that this reset is skipped on the
' first selection event.
Imports Modal
Imports BL
Imports DL
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Rebar
Imports System.Drawing.Imaging
Namespace ValmeRex
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Stays 0, the Integer default, until the first ddlBank selection event completes, and is 1
    ''' after that; the reset in ddlBank_SelectedIndexChanged runs only when it is 1.
    ''' </summary>
    Dim count As Integer
    ''' <summary>
    ''' pTop, pBottom, pLeft and pRight are all set back to 0 on each bank change after the first,
    ''' before normal_alignment runs.
    ''' </summary>
    Dim pTop As Integer
    Dim pBottom As Integer
    Dim pLeft As Integer
    Dim pRight As Integer
    ''' <summary>
    ''' Chq_Top and Chq_Left are zeroed together with the margins on each bank change after the
    ''' first.
    ''' </summary>
    Dim Chq_Top As Integer
    Dim Chq_Left As Integer


#Region "Mouse Over btn"

    ''' <summary>
    ''' Uses the sender's Name to choose one of six buttons, and the orientation radio buttons to
    ''' choose between the P and L image sets, loading the MO variant from the Image/QuickAlignImage
    ''' folder under the startup path.
    ''' </summary>
    Private Sub btnMouse_Over(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim btn As Control = DirectCast(sender, Control)
            ' The current image is taken before any replacement so it can be released afterwards;
            ' a sender that is not a RadButton throws here and is swallowed by the empty Catch.
            Dim oldImage As Image = CType(sender, RadButton).Image
            ' The cursor changes before any file is loaded, so a missing image file still leaves
            ' the hand cursor while the button keeps its old image.
            Me.Cursor = Cursors.Hand
            If rdoPotriat.IsChecked = True Then
                If btn.Name = "btnNewTopLeft" Then
                    btnNewTopLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PTopLeftMO.jpg")
                ElseIf btn.Name = "btnNewTopRight" Then
                    btnNewTopRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PTopRightMO.jpg")
                ElseIf btn.Name = "btnNewCenterLeft" Then
                    btnNewCenterLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PCenterLeftMO.jpg")
                ElseIf btn.Name = "btnNewCenterRight" Then
                    btnNewCenterRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PCenterRightMO.jpg")
                ElseIf btn.Name = "btnNewBottomLeft" Then
                    btnNewBottomLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PBottomLeftMO.jpg")
                ElseIf btn.Name = "btnNewBottomRight" Then
                    btnNewBottomRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PBottomRightMO.jpg")

                End If
            End If
            ' This is a separate If, not an ElseIf, so each checked radio button is tested on its
            ' own.
            If rdoLandscape.IsChecked = True Then
                If btn.Name = "btnNewTopLeft" Then
                    btnNewTopLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LTopLeftMO.jpg")
                ElseIf btn.Name = "btnNewTopRight" Then
                    btnNewTopRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LTopRightMO.jpg")
                ElseIf btn.Name = "btnNewCenterLeft" Then
                    btnNewCenterLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LCenterLeftMO.jpg")
                ElseIf btn.Name = "btnNewCenterRight" Then
                    btnNewCenterRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LCenterRightMO.jpg")
                ElseIf btn.Name = "btnNewBottomLeft" Then
                    btnNewBottomLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LBottomLeftMO.jpg")
                ElseIf btn.Name = "btnNewBottomRight" Then
                    btnNewBottomRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LBottomRightMO.jpg")
                End If
            End If

            ' Bitmap.FromFile keeps the file open until the bitmap is disposed, so the old image
            ' is released, but only when a branch actually replaced it; a name outside the six, or
            ' no orientation checked, leaves the same reference, which must not be disposed while
            ' still shown.
            If oldImage IsNot Nothing AndAlso oldImage IsNot CType(sender, RadButton).Image Then oldImage.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors btnMouse_Over, restoring the non-MO image for the same orientation and button and
    ''' resetting the cursor to the default.
    ''' </summary>
    Private Sub btnMouse_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim btn As Control = DirectCast(sender, Control)
            Dim oldImage As Image = CType(sender, RadButton).Image
            Me.Cursor = Cursors.Default
            If rdoPotriat.IsChecked = True Then
                If btn.Name = "btnNewTopLeft" Then
                    btnNewTopLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PTopLeft.jpg")
                ElseIf btn.Name = "btnNewTopRight" Then
                    btnNewTopRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PTopRight.jpg")
                ElseIf btn.Name = "btnNewCenterLeft" Then
                    btnNewCenterLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PCenterLeft.jpg")
                ElseIf btn.Name = "btnNewCenterRight" Then
                    btnNewCenterRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PCenterRight.jpg")
                ElseIf btn.Name = "btnNewBottomLeft" Then
                    btnNewBottomLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PBottomLeft.jpg")
                ElseIf btn.Name = "btnNewBottomRight" Then
                    btnNewBottomRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/PBottomRight.jpg")

                End If
            End If
            If rdoLandscape.IsChecked = True Then
                If btn.Name = "btnNewTopLeft" Then
                    btnNewTopLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LTopLeft.jpg")
                ElseIf btn.Name = "btnNewTopRight" Then
                    btnNewTopRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LTopRight.jpg")
                ElseIf btn.Name = "btnNewCenterLeft" Then
                    btnNewCenterLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LCenterLeft.jpg")
                ElseIf btn.Name = "btnNewCenterRight" Then
                    btnNewCenterRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LCenterRight.jpg")
                ElseIf btn.Name = "btnNewBottomLeft" Then
                    btnNewBottomLeft.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LBottomLeft.jpg")
                ElseIf btn.Name = "btnNewBottomRight" Then
                    btnNewBottomRight.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath + "/Image/QuickAlignImage/LBottomRight.jpg")
                End If
            End If
            ' Same rule as on hover: dispose the previous bitmap only if the button now holds a
            ' different one.
            If oldImage IsNot Nothing AndAlso oldImage IsNot CType(sender, RadButton).Image Then oldImage.Dispose()
        Catch ex As Exception

        End Try
    End Sub

#End Region


#Region "Design Button"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' On the first call count is 0, so the reset is skipped but Edit_Cheque still runs if pLayout
    ''' is visible; from then on every change clears blocks, zeroes offsets and rebuilds the cheque.
    ''' </summary>
    Private Sub ddlBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlBank.SelectedIndexChanged
        Try
            If count = 1 Then
                ' Both block areas are cleared before the margins are zeroed and setup_Cheque
                ' runs, so the rebuilt cheque starts from an empty layout.
                Call remove_pGrid_blocks()
                Call Remove_PLayout_Blocks()
                btnExport.Enabled = True
                btnDelete.Enabled = True

                pLeft = 0
                pRight = 0
                pTop = 0
                pBottom = 0

                Chq_Left = 0
                Chq_Top = 0

                ' normal_alignment and setup_Cheque run after the six fields are zeroed, so they
                ' always see zero margins and a zero cheque offset.
                Call normal_alignment()
                Call setup_Cheque()
            End If
            If pLayout.Visible = True Then
                Edit_Cheque()
            End If
            ' Set last, so if any earlier step throws on the first call, count stays 0 and the
            ' next selection again skips the reset.
            count = 1
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
