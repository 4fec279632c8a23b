' Event handlers for the cheque layout settings on this form. Six quick-align buttons move the
' pLayout panel to a corner or vertical centre of pGrid, store a two-letter code in QuickAlign,
' zero the pLeft/pRight/pTop/pBottom offsets and mark the chosen button red. Date-format radio
' buttons write a name into dateformat and show or hide the lblM/lblY labels and fm to match. The
' signature controls load a picture into digitalsignature, show it on lblDigitalSignature and set
' isSignatureChange.
Imports System.Management
Imports ValmeRex.BL
Namespace ValmeRex
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Set to True in this file only after a signature image has loaded successfully; unchecking
    ''' chkuploadsign does not reset it.
    ''' </summary>
    Dim isSignatureChange As Boolean

    ''' <summary>
    ''' The image currently shown on lblDigitalSignature; it is disposed here when a newer upload
    ''' replaces it.
    ''' </summary>
    Private digitalsignature As Image
    ''' <summary>
    ''' Path of the file most recently picked in the upload dialog.
    ''' </summary>
    Private ds_filepath As String


    ''' <summary>
    ''' Any exception thrown by change_QLBtnImage is swallowed, so toggling this option never raises
    ''' an error to the user.
    ''' </summary>
    Private Sub rdoPotriat_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoPotriat.ToggleStateChanged
        Try
            change_QLBtnImage()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' All six quick-align handlers follow the same order: call remove_pGrid_blocks, place pLayout,
    ''' record QuickAlign and its caption, reset the offsets, then recolour the buttons.
    ''' </summary>
    Private Sub btnNewTopLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewTopLeft.Click
        Try
            remove_pGrid_blocks()
            pLayout.Left = 0
            pLayout.Top = 0
            QuickAlign = "TL"
            lblQuickAlign.Text = "Current Setting is Top Left"
            ' Resetting the four offsets to 0 makes the newly chosen anchor the starting point,
            ' and the labels below refresh to show those zeros.
            pLeft = 0
            pRight = 0
            pTop = 0
            pBottom = 0
            lblLeft.Text = "Left: " & pLeft
            lblRight.Text = "Right: " & pRight
            lblTop.Text = "Top: " & pTop
            lblBottom.Text = "Bottom: " & pBottom

            ' Every button is given an explicit colour, so the previously selected one goes back
            ' to the normal dark blue and only the new choice stays red.
            btnNewBottomLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewBottomRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewCenterLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewCenterRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewTopLeft.ButtonElement.ForeColor = Color.Red
            btnNewTopRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnNewTopRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewTopRight.Click
        Try
            remove_pGrid_blocks()
            pLayout.Top = 0
            ' Aligns the panel's right edge with the grid's right edge; for example, a grid 600
            ' wide and a panel 250 wide give Left = 350.
            pLayout.Left = pGrid.Width - pLayout.Width
            QuickAlign = "TR"
            lblQuickAlign.Text = "Current Setting is Top Right"
            pLeft = 0
            pRight = 0
            pTop = 0
            pBottom = 0
            lblLeft.Text = "Left: " & pLeft
            lblRight.Text = "Right: " & pRight
            lblTop.Text = "Top: " & pTop
            lblBottom.Text = "Bottom: " & pBottom


            btnNewBottomLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewBottomRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewCenterLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewCenterRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewTopLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewTopRight.ButtonElement.ForeColor = Color.Red
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnNewCenterLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewCenterLeft.Click
        Try
            remove_pGrid_blocks()
            ' Centres the panel vertically. With a grid 400 high and a panel 100 high, 200 - 50 =
            ' 150. Because "/" produces a Double, an odd height gives a half value that is rounded
            ' when stored in Top.
            pLayout.Top = (pGrid.Height / 2) - (pLayout.Height / 2)
            pLayout.Left = 0
            QuickAlign = "CL"
            lblQuickAlign.Text = "Current Setting is Center Left"
            pLeft = 0
            pRight = 0
            pTop = 0
            pBottom = 0
            lblLeft.Text = "Left: " & pLeft
            lblRight.Text = "Right: " & pRight
            lblTop.Text = "Top: " & pTop
            lblBottom.Text = "Bottom: " & pBottom

            btnNewBottomLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewBottomRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewCenterLeft.ButtonElement.ForeColor = Color.Red
            btnNewCenterRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewTopLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewTopRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnNewCenterRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewCenterRight.Click
        Try
            remove_pGrid_blocks()
            pLayout.Top = (pGrid.Height / 2) - (pLayout.Height / 2)
            pLayout.Left = pGrid.Width - pLayout.Width
            QuickAlign = "CR"
            lblQuickAlign.Text = "Current Setting is Center Right"
            pLeft = 0
            pRight = 0
            pTop = 0
            pBottom = 0
            lblLeft.Text = "Left: " & pLeft
            lblRight.Text = "Right: " & pRight
            lblTop.Text = "Top: " & pTop
            lblBottom.Text = "Bottom: " & pBottom

            btnNewBottomLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewBottomRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewCenterLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewCenterRight.ButtonElement.ForeColor = Color.Red
            btnNewTopLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewTopRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnNewBottomLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewBottomLeft.Click
        Try
            remove_pGrid_blocks()
            ' Places the panel's bottom edge on the grid's bottom edge, for example 400 - 100 =
            ' 300.
            pLayout.Top = pGrid.Height - pLayout.Height
            pLayout.Left = 0
            QuickAlign = "BL"
            lblQuickAlign.Text = "Current Setting is Bottom Left"
            pLeft = 0
            pRight = 0
            pTop = 0
            pBottom = 0
            lblLeft.Text = "Left: " & pLeft
            lblRight.Text = "Right: " & pRight
            lblTop.Text = "Top: " & pTop
            lblBottom.Text = "Bottom: " & pBottom

            btnNewBottomLeft.ButtonElement.ForeColor = Color.Red
            btnNewBottomRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewCenterLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewCenterRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewTopLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewTopRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnNewBottomRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewBottomRight.Click
        Try
            remove_pGrid_blocks()
            pLayout.Top = pGrid.Height - pLayout.Height
            pLayout.Left = pGrid.Width - pLayout.Width
            QuickAlign = "BR"
            lblQuickAlign.Text = "Current Setting is Bottom Right"
            pLeft = 0
            pRight = 0
            pTop = 0
            pBottom = 0
            lblLeft.Text = "Left: " & pLeft
            lblRight.Text = "Right: " & pRight
            lblTop.Text = "Top: " & pTop
            lblBottom.Text = "Bottom: " & pBottom

            btnNewBottomLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewBottomRight.ButtonElement.ForeColor = Color.Red
            btnNewCenterLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewCenterRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewTopLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
            btnNewTopRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' ToggleStateChanged fires both when a button is checked and when it is unchecked, so each
    ''' date handler acts only on the check. Visibility of lblM3/lblY3/lblY4 is: Default all hidden;
    ''' Format1 M3 hidden with Y3 and Y4 shown; Format2 M3 shown with the Y labels hidden; Format3
    ''' all shown.
    ''' </summary>
    Private Sub rdoDateFormat2_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDateFormat2.ToggleStateChanged
        If rdoDateFormat2.IsChecked = True Then
            dateformat = "Format2"
            lblM3.Visible = True
            lblY3.Visible = False
            lblY4.Visible = False
        End If
    End Sub

    Private Sub rdoDateFormat3_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDateFormat3.ToggleStateChanged
        If rdoDateFormat3.IsChecked = True Then
            dateformat = "Format3"
            lblM3.Visible = True
            lblY3.Visible = True
            lblY4.Visible = True
        End If
    End Sub

    Private Sub rdoDateFormat1_ToggleStateChanged_1(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDateFormat1.ToggleStateChanged
        If rdoDateFormat1.IsChecked = True Then
            dateformat = "Format1"
            lblM3.Visible = False
            lblY3.Visible = True
            lblY4.Visible = True
        End If
    End Sub

    Private Sub rdoDefaultDate_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDefaultDate.ToggleStateChanged
        If rdoDefaultDate.IsChecked = True Then
            dateformat = "Default"
            lblM3.Visible = False
            lblY3.Visible = False
            lblY4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the file dialog filtered to .jpg files by default. It then loads the chosen file as
    ''' the new signature and displays it stretched, replacing the label's placeholder text.
    ''' </summary>
    Private Sub btnSignUpload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSignUpload.Click
        With objopendialog
            .Filter = "Image files (*.jpg)|*.jpg|All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Import Digital Signature"
        End With
        If objopendialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' The path is stored before the load runs. If loading fails, ds_filepath names the new
            ' file while digitalsignature still holds the earlier image.
            ds_filepath = objopendialog.FileName
            Try
                ' The old image is kept until the label points at the new one, and only then
                ' disposed, so the label never shows a disposed image. Image.FromFile holds the
                ' file open for as long as the image lives.
                Dim oldsignature As Image = digitalsignature
                digitalsignature = Image.FromFile(ds_filepath)
                lblDigitalSignature.BackgroundImage = digitalsignature
                If oldsignature IsNot Nothing Then oldsignature.Dispose()
                lblDigitalSignature.BackgroundImageLayout = ImageLayout.Stretch
                lblDigitalSignature.Text = ""
                isSignatureChange = True
            Catch ex As Exception
                ' If the load fails, digitalsignature, the label and isSignatureChange are left
                ' unchanged before the exception is passed on.
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The checkbox only shows or hides the signature preview and enables or disables uploading; it
    ''' does not clear an image that is already loaded.
    ''' </summary>
    Private Sub chkuploadsign_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkuploadsign.ToggleStateChanged
        Try
            If chkuploadsign.Checked = True Then
                lblDigitalSignature.Visible = True
                btnSignUpload.Enabled = True
            Else
                lblDigitalSignature.Visible = False
                btnSignUpload.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Format4 is the only date option that touches lblM1, lblM2 and fm. Its Else branch therefore
    ''' restores them when it is unchecked. The other handlers set only lblM3/lblY3/lblY4, so the
    ''' order in which the uncheck and check events fire does not change the result.
    ''' </summary>
    Private Sub rdoDateFormat4_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDateFormat4.ToggleStateChanged
        ' The checked branch shows fm in place of lblM1, lblM2 and lblM3, and shows both lblY3 and
        ' lblY4.
        If rdoDateFormat4.IsChecked = True Then
            dateformat = "Format4"
            lblM3.Visible = False
            lblM2.Visible = False
            lblM1.Visible = False
            fm.Visible = True
            lblY3.Visible = True
            lblY4.Visible = True
        Else
            lblM2.Visible = True
            lblM1.Visible = True
            fm.Visible = False
        End If
    End Sub
End Class
End Namespace
