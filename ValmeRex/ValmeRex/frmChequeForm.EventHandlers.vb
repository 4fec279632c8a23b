' Event handlers of the cheque layout editor. The user picks a bank in ddlBank, then places the
' labels for recipient, amount, amount in words, date digits, company, signatory, separators and
' signature inside the pLayout panel, which itself moves on the pGrid panel. Selection is held in
' Selectedlist and isMultipleSelect: arrow keys nudge the selected controls and redraw their
' handles, and a click on pGrid clears them. Choosing a bank, or a preset bank at Load, applies
' normal_alignment defaults, zeroes the margin and cheque offsets, then calls setup_Cheque. Save
' and Cancel write or restore the layout, and Export turns Tpl_ templates into Chq_ XML files.
Imports BL
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Enumerations
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.ComponentModel
Imports System.IO
Imports System.Xml
Namespace ValmeRex
Partial Public Class frmChequeForm
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Pixel step between grid dots. DrawGrid uses it as its pixel step and pGrid_Paint1 as the
    ''' cell size for ControlPaint.DrawGrid, so one change moves both grids. At 10, a 710 px wide
    ''' bitmap in DrawGrid gets 71 dot columns, at x = 0 to 700.
    ''' </summary>
    Private Const GRID_SPACING As Integer = 10

    ''' <summary>
    ''' Applies the resources of the given culture name to the control and its controls.
    ''' SubMain.Language is stored before the CultureInfo is built, so an unknown name still changes
    ''' it, while the exception is swallowed and no text changes. ApplyResources finds entries by
    ''' each control's Name, so renaming a control loses its localised text. Each loop walks only
    ''' the direct children of one container. A control nested in a container not listed here keeps
    ''' its current text.
    ''' </summary>
    Private Sub ChangeLanguage(lang As String)
        Try
            'get selected language
            SubMain.Language = lang
            Dim culture As New CultureInfo(lang)
            Dim resources As New ComponentResourceManager(Me.GetType())
            ' The "$this" key holds the properties of the user control itself, which are applied
            ' before its children are visited.
            resources.ApplyResources(Me, "$this", culture)

            'form control apply change 
            For Each ctl As Control In Me.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next

            'pLayout apply change
            For Each ctl As Control In pLayout.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
            For Each ctl As Control In gSelectBank.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
            For Each ctl As Control In gChqImage.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
            For Each ctl As Control In gFont.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
            For Each ctl As Control In gOrientation.Controls

                resources.ApplyResources(ctl, ctl.Name, culture)
            Next

            For Each ctl As Control In tGeneralSetting.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next

            For Each ctl As Control In tPreference.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills ddlBank with one entry per bank code among the accounts of SubMain.CompID.
    ''' ToTable(True, "BankCode") keeps only distinct values, so five accounts held at two banks
    ''' give two rows. The result stays in dvAccount, which btnExportAll_Click_1 walks later to look
    ''' for templates.
    ''' </summary>
    Private Sub add_Bank()
        Try
            dvAccount.Clear()
            dtAccount.Clear()
            dtAccount = oBLAccount.SelectByCompID(SubMain.CompID)
            dvAccount = dtAccount.DefaultView.ToTable(True, "BankCode")
            ddlBank.DataSource = dvAccount
            ddlBank.DisplayMember = "BankCode"
            ' btnImport_Click_1 compares against this placeholder text literally, and
            ' btnSave_Click_1 writes it back, so every copy must match exactly, spaces included.
            ddlBank.Text = " --- Select Bank --- "
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves every control in Selectedlist by 5 px per arrow key. Left and Up stop at 0. Right and
    ''' Down stop at the edge of the container: pLayout stays inside pGrid, and any other control
    ''' stays inside pLayout. After each move the selection handles are rebuilt, with
    ''' create_pLayoutblocks for the panel and create_lblblocks for a label. The function assigns no
    ''' result, so it returns False for every key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

        If keyData = Keys.Left Then

            For Each ctrl As Control In Selectedlist
                ' Clamp at the left edge: a label at Left = 3 would move to -2, so it is set to 0
                ' instead.
                If ctrl.Left - 5 < 0 Then
                    ctrl.Left = 0
                Else
                    ctrl.Left = ctrl.Left - 5
                End If

                ' In this branch and the Up branch the panel is recognised by its type. The Right
                ' and Down branches recognise it by the name "pLayout".
                If TypeOf ctrl Is Panel Then

                    create_pLayoutblocks()

                Else

                    create_lblblocks(ctrl)

                End If
            Next

        End If


        If keyData = Keys.Right Then

            For Each ctrl As Control In Selectedlist
                If ctrl.Name = "pLayout" Then
                    ' The farthest Left that keeps the panel inside pGrid is pGrid.Width -
                    ' ctrl.Width. With pGrid 800 wide and pLayout 710 wide, Left 88 would become
                    ' 93, so it is set to 90.
                    If ctrl.Left + 5 > pGrid.Width - ctrl.Width Then
                        ctrl.Left = pGrid.Width - ctrl.Width
                    Else
                        ctrl.Left = ctrl.Left + 5
                    End If
                    create_pLayoutblocks()
                Else
                    ' A label's limit is pLayout.Width minus its own width. A 277 px label at Left
                    ' 430 in the 710 px layout would reach 435, past 433, so it stops at 433.
                    If ctrl.Left + 5 > pLayout.Width - ctrl.Width Then
                        ctrl.Left = pLayout.Width - ctrl.Width
                    Else
                        ctrl.Left = ctrl.Left + 5
                    End If
                    create_lblblocks(ctrl)
                End If
            Next
        End If

        If keyData = Keys.Up Then

            For Each ctrl As Control In Selectedlist
                If ctrl.Top - 5 < 0 Then
                    ctrl.Top = 0
                Else
                    ctrl.Top = ctrl.Top - 5
                End If

                If TypeOf ctrl Is Panel Then

                    create_pLayoutblocks()

                Else

                    create_lblblocks(ctrl)

                End If
            Next

        End If

        If keyData = Keys.Down Then

            For Each ctrl As Control In Selectedlist
                If ctrl.Name = "pLayout" Then
                    ' The same clamp applied vertically. A 27 px high date label in the 255 px
                    ' layout stops at Top 228.
                    If ctrl.Top + 5 > pGrid.Height - ctrl.Height Then
                        ctrl.Top = pGrid.Height - ctrl.Height
                    Else
                        ctrl.Top = ctrl.Top + 5
                    End If
                    create_pLayoutblocks()
                Else
                    If ctrl.Top + 5 > pLayout.Height - ctrl.Height Then
                        ctrl.Top = pLayout.Height - ctrl.Height
                    Else
                        ctrl.Top = ctrl.Top + 5
                    End If
                    create_lblblocks(ctrl)
                End If
            Next

        End If
    End Function

    ''' <summary>
    ''' Holding Ctrl turns isMultipleSelect on. frmChequeForm_KeyUp turns it off when any key is
    ''' released, so releasing an arrow key while Ctrl is still down also ends multiple selection.
    ''' </summary>
    Private Sub frmChequeForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.ControlKey Then

            isMultipleSelect = True

        End If

    End Sub

    ''' <summary>
    ''' Loads the chosen picture twice, so bgImage (shown as pLayout's background) and setupImage
    ''' are separate Image objects. ImageLayout.None draws it unscaled from the top-left corner.
    ''' ImagePath records the file for btnExport_Click_1, which asks for confirmation when it is
    ''' empty, and isImageChange records that the image changed. Image.FromFile keeps the file open
    ''' until the Image is disposed.
    ''' </summary>
    Private Sub btnSelectImage_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectImage.Click
        Try
            With Me.objopendialog
                .Filter = "Image files (*.jpg)|*.jpg|All files (*.*)|*.*"
                .FilterIndex = 1
                .Title = "Import Image"
            End With

            If objopendialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim selpic As String = objopendialog.FileName
                Try

                    bgImage = Image.FromFile(selpic)
                    setupImage = Image.FromFile(selpic)
                    pLayout.BackgroundImage = bgImage
                    pLayout.BackgroundImageLayout = ImageLayout.None
                    ImagePath = selpic
                    isImageChange = True
                Catch ex As Exception
                    ' Rethrowing passes a load failure, such as a file that is not an image, to
                    ' the outer handler, which shows the full exception text including the stack
                    ' trace.
                    Throw ex
                End Try

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub frmChequeForm_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        isMultipleSelect = False
    End Sub

    ''' <summary>
    ''' Sets one pixel every GRID_SPACING pixels in both directions: black when chkShowGrid is on,
    ''' white when it is off. A 100 × 50 bitmap gets dots at x = 0, 10, … 90 and y = 0, 10, … 40,
    ''' which is 50 pixels in all. The toggle state is read again for every pixel.
    ''' </summary>
    Private Sub DrawGrid(ByVal bm As Bitmap)
        For Y As Integer = 0 To bm.Height - 1 Step GRID_SPACING
            For X As Integer = 0 To bm.Width - 1 Step GRID_SPACING
                If chkShowGrid.ToggleState = ToggleState.Off Then
                    bm.SetPixel(X, Y, Color.White)
                Else
                    bm.SetPixel(X, Y, Color.Black)
                End If
            Next X
        Next Y
    End Sub

    ''' <summary>
    ''' One font chosen in the dialog goes to every printed label of the layout, and each label gets
    ''' the same Font instance. Cancelling the dialog leaves all fonts as they were.
    ''' normal_alignment later replaces most of them with a new Tahoma 9.
    ''' </summary>
    Private Sub mnuAll_Click1(sender As System.Object, e As System.EventArgs) Handles mnuAll.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblRecipient.Font = FontDialog1.Font
                lblACPay.Font = FontDialog1.Font
                lblAmount.Font = FontDialog1.Font
                lblAmountWord2.Font = FontDialog1.Font
                lblAmountWord1.Font = FontDialog1.Font
                lblD1.Font = FontDialog1.Font
                lblD2.Font = FontDialog1.Font
                fm.Font = FontDialog1.Font
                CS.Font = FontDialog1.Font
                lblM1.Font = FontDialog1.Font
                lblM2.Font = FontDialog1.Font
                lblM3.Font = FontDialog1.Font
                lblY1.Font = FontDialog1.Font
                lblY2.Font = FontDialog1.Font
                lblY3.Font = FontDialog1.Font
                lblY4.Font = FontDialog1.Font
                lblSeparator1.Font = FontDialog1.Font
                lblSeparator2.Font = FontDialog1.Font
                lblCompany.Font = FontDialog1.Font
                lblAuthorizedPerson.Font = FontDialog1.Font

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each of these menu handlers changes only the labels of one field. All other labels keep
    ''' their fonts.
    ''' </summary>
    Private Sub mnuAmt_Click1(sender As System.Object, e As System.EventArgs) Handles mnuAmt.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                lblAmount.Font = FontDialog1.Font

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub mnuAuthPerson_Click(sender As System.Object, e As System.EventArgs) Handles mnuAuthPerson.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblAuthorizedPerson.Font = FontDialog1.Font


            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub mnuAmountinWords_Click(sender As System.Object, e As System.EventArgs) Handles mnuAmountinWords.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblAmountWord2.Font = FontDialog1.Font
                lblAmountWord1.Font = FontDialog1.Font

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The date font goes to the day, month and year digit labels, both separators, fm and CS,
    ''' which is the same set mnuAll_Click1 covers apart from the text fields.
    ''' </summary>
    Private Sub mnuDate_Click(sender As System.Object, e As System.EventArgs) Handles mnuDate.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblD1.Font = FontDialog1.Font
                lblD2.Font = FontDialog1.Font
                fm.Font = FontDialog1.Font
                CS.Font = FontDialog1.Font
                lblM1.Font = FontDialog1.Font
                lblM2.Font = FontDialog1.Font
                lblM3.Font = FontDialog1.Font
                lblY1.Font = FontDialog1.Font
                lblY2.Font = FontDialog1.Font
                lblY3.Font = FontDialog1.Font
                lblY4.Font = FontDialog1.Font
                lblSeparator1.Font = FontDialog1.Font
                lblSeparator2.Font = FontDialog1.Font
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub mnuRecipient_Click1(sender As System.Object, e As System.EventArgs) Handles mnuRecipient.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblRecipient.Font = FontDialog1.Font
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub mnuCompany_Click(sender As System.Object, e As System.EventArgs) Handles mnuCompany.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblCompany.Font = FontDialog1.Font
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clicking the empty grid removes the selection handles from pLayout and pGrid and empties
    ''' Selectedlist, so the next arrow key moves nothing.
    ''' </summary>
    Private Sub pGrid_Click(sender As System.Object, e As System.EventArgs) Handles pGrid.Click
        Try
            Remove_PLayout_Blocks()
            remove_pGrid_blocks()
            Selectedlist.Clear()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' With the grid on, only the clip rectangle is repainted, so an invalidated area gets its dots
    ''' back without redrawing the rest. With the grid off, the whole surface is cleared to white.
    ''' This keeps the white surface that chkShowGrid_ToggleStateChanged_1 paints when a later
    ''' repaint happens.
    ''' </summary>
    Private Sub pGrid_Paint1(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles pGrid.Paint

        If chkShowGrid.ToggleState = ToggleState.On Then
            ControlPaint.DrawGrid(e.Graphics, e.ClipRectangle, New Size(GRID_SPACING, GRID_SPACING), Color.Blue)
        Else
            e.Graphics.Clear(Color.White)
        End If


    End Sub

    ''' <summary>
    ''' Removes the cheque image from the layout. The empty ImagePath makes btnExport_Click_1 ask
    ''' whether to export without an image.
    ''' </summary>
    Private Sub RadButton1_Click(sender As System.Object, e As System.EventArgs) Handles RadButton1.Click
        ImagePath = ""
        pLayout.BackgroundImage = Nothing
    End Sub

    ''' <summary>
    ''' Only the sample text changes, showing how the recipient looks with stars around it.
    ''' </summary>
    Private Sub chkstarPayee_ToggleStateChanged(sender As System.Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkstarPayee.ToggleStateChanged
        Try
            If chkstarPayee.ToggleState = ToggleState.On Then
                lblRecipient.Text = "*** Recipient ***"
            Else
                lblRecipient.Text = "Recipient"
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub chkstarAmount_ToggleStateChanged(sender As System.Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkstarAmount.ToggleStateChanged
        Try
            If chkstarAmount.ToggleState = ToggleState.On Then
                lblAmount.Text = "*** 0.00 ***"
            Else
                lblAmount.Text = "0.00"
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub chkstarAmountinWords_ToggleStateChanged(sender As System.Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkstarAmountinWords.ToggleStateChanged
        Try

            If chkstarAmountinWords.ToggleState = ToggleState.On Then
                If chkprintAllCapt.Checked = True Then
                    lblAmountWord1.Text = "*** AMOUNT IN WORDS#1 ***"
                    lblAmountWord2.Text = "*** AMOUNT IN WORDS#2 ***"
                Else
                    lblAmountWord1.Text = "*** Amount in Words#1 ***"
                    lblAmountWord2.Text = "*** Amount in Words#2 ***"
                End If

                AmtWordStar = True
            Else
                If chkprintAllCapt.Checked = True Then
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

    ''' <summary>
    ''' The hover image is driven by MouseMove rather than an enter event, so btnMouse_Over runs on
    ''' every mouse movement over a button and reloads its image file each time. The dispose step at
    ''' the end of that handler keeps these repeated loads from piling up.
    ''' </summary>
    Private Sub addHandler_QuickAlignBtn()
        AddHandler btnNewTopLeft.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnNewTopRight.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnNewCenterLeft.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnNewCenterRight.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnNewBottomLeft.MouseLeave, AddressOf btnMouse_Leave
        AddHandler btnNewBottomRight.MouseLeave, AddressOf btnMouse_Leave

        AddHandler btnNewTopLeft.MouseMove, AddressOf btnMouse_Over
        AddHandler btnNewTopRight.MouseMove, AddressOf btnMouse_Over
        AddHandler btnNewCenterLeft.MouseMove, AddressOf btnMouse_Over
        AddHandler btnNewCenterRight.MouseMove, AddressOf btnMouse_Over
        AddHandler btnNewBottomLeft.MouseMove, AddressOf btnMouse_Over
        AddHandler btnNewBottomRight.MouseMove, AddressOf btnMouse_Over

    End Sub

    ''' <summary>
    ''' Sets the six quick-align button images for the checked orientation. Portrait uses the
    ''' P-prefixed files and landscape the L-prefixed ones, all under Image/QuickAlignImage beside
    ''' the executable. If a file is missing, Image.FromFile throws, and the remaining buttons of
    ''' that block keep their old images.
    ''' </summary>
    Private Sub change_QLBtnImage()
        Try
            If rdoPotriat.IsChecked Then
                btnNewTopLeft.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/PTopLeft.jpg"))
                btnNewTopRight.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/PTopRight.jpg"))
                btnNewCenterLeft.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/PCenterLeft.jpg"))
                btnNewCenterRight.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/PCenterRight.jpg"))
                btnNewBottomLeft.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/PBottomLeft.jpg"))
                btnNewBottomRight.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/PBottomRight.jpg"))

            End If

            If rdoLandscape.IsChecked Then

                btnNewTopLeft.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/LTopLeft.jpg"))
                btnNewTopRight.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/LTopRight.jpg"))
                btnNewCenterLeft.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/LCenterLeft.jpg"))
                btnNewCenterRight.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/LCenterRight.jpg"))
                btnNewBottomLeft.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/LBottomLeft.jpg"))
                btnNewBottomRight.Image = Image.FromFile(Application.StartupPath & ("/Image/QuickAlignImage/LBottomRight.jpg"))

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the hand cursor and swaps the hovered button's image for its ...MO.jpg variant in the
    ''' checked orientation, choosing the file by the button's Name. The current image is read first
    ''' so it can be disposed once replaced.
    ''' </summary>
    Private Sub btnMouse_Over(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim btn As Control = DirectCast(sender, Control)
            Dim oldImage As Image = CType(sender, RadButton).Image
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

            ' Disposes the old image only if a new one replaced it. If neither orientation is
            ' checked, or the name matches no branch, the button keeps its image and nothing is
            ' disposed.
            If oldImage IsNot Nothing AndAlso oldImage IsNot CType(sender, RadButton).Image Then oldImage.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Restores the plain image of the button the mouse left and the default cursor, disposing the
    ''' old image under the same rule as btnMouse_Over.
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
            If oldImage IsNot Nothing AndAlso oldImage IsNot CType(sender, RadButton).Image Then oldImage.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' count is 0 from Load until this handler first finishes, so the first selection change after
    ''' Load skips the reset. Every later change clears the handles, enables Export and Delete,
    ''' zeroes the margins and cheque offsets, applies normal_alignment and then setup_Cheque.
    ''' Defaults come first so the stored layout is applied over a known state. Edit_Cheque runs in
    ''' either case while pLayout is visible.
    ''' </summary>
    Private Sub ddlBank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles ddlBank.SelectedIndexChanged
        Try
            If count = 1 Then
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

                Call normal_alignment()
                Call setup_Cheque()
            End If
            If pLayout.Visible = True Then
                Edit_Cheque()
            End If
            count = 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the layout to fixed default geometry. pLayout is 710 × 255 at (50, 20), and the text
    ''' fields are 277 × 23. Date digits are 25 × 27, placed 30 px apart within a group, with the
    ''' day, month and year groups starting at Left 370, 435 and 510. Each call creates new Tahoma 9
    ''' fonts. lblM3, lblY3, lblY4, the separators, fm and CS are not moved here and keep their
    ''' positions.
    ''' </summary>
    Private Sub normal_alignment()
        oAlignDetail.ControlName = "lblACPay"
        lblACPay.Left = 40
        lblACPay.Top = 20
        lblACPay.Width = 105
        lblACPay.Height = 45

        lblRecipient.Left = 40
        lblRecipient.Top = 100
        lblRecipient.Width = 277
        lblRecipient.Height = 23
        lblRecipient.Text = "Recipient"
        lblRecipient.Font = New Font("Tahoma", 9, FontStyle.Regular)

        lblAmountWord1.Left = 40
        lblAmountWord1.Top = 133
        lblAmountWord1.Width = 277
        lblAmountWord1.Height = 23
        lblAmountWord1.Text = "Amount in Words#1"
        lblAmountWord1.Font = New Font("Tahoma", 9, FontStyle.Regular)

        lblAmountWord2.Left = 40
        lblAmountWord2.Top = 166
        lblAmountWord2.Width = 277
        lblAmountWord2.Height = 23
        lblAmountWord2.Text = "Amount in Words#2"
        lblAmountWord2.Font = New Font("Tahoma", 9, FontStyle.Regular)


        lblLine.Left = 370
        lblLine.Top = 80
        lblLine.Width = 80
        lblLine.Height = 3

        lblAmount.Left = 370
        lblAmount.Top = 166
        lblAmount.Width = 277
        lblAmount.Height = 23
        lblAmount.Text = "0.00"
        lblAmount.Font = New Font("Tahoma", 9, FontStyle.Regular)

        lblCompany.Left = 370
        lblCompany.Top = 100
        lblCompany.Width = 277
        lblCompany.Height = 23
        lblCompany.Font = New Font("Tahoma", 9, FontStyle.Regular)

        lblAuthorizedPerson.Left = 370
        lblAuthorizedPerson.Top = 133
        lblAuthorizedPerson.Width = 277
        lblAuthorizedPerson.Height = 23
        lblAuthorizedPerson.Font = New Font("Tahoma", 9, FontStyle.Regular)

        lblD1.Left = 370
        lblD1.Top = 20
        lblD1.Width = 25
        lblD1.Height = 27
        lblD1.Font = New Font("Tahoma", 9, FontStyle.Regular)

        lblD2.Left = 400
        lblD2.Top = 20
        lblD2.Width = 25
        lblD2.Height = 27
        lblD2.Font = New Font("Tahoma", 9, FontStyle.Regular)

        lblM1.Left = 435
        lblM1.Top = 20
        lblM1.Width = 25
        lblM1.Height = 27
        lblM1.Font = New Font("Tahoma", 9, FontStyle.Regular)

        lblM2.Left = 465
        lblM2.Top = 20
        lblM2.Width = 25
        lblM2.Height = 27
        lblM2.Font = New Font("Tahoma", 9, FontStyle.Regular)

        lblY1.Left = 510
        lblY1.Top = 20
        lblY1.Width = 25
        lblY1.Height = 27
        lblY1.Font = New Font("Tahoma", 9, FontStyle.Regular)

        lblY2.Left = 540
        lblY2.Top = 20
        lblY2.Width = 25
        lblY2.Height = 27
        lblY2.Font = New Font("Tahoma", 9, FontStyle.Regular)

        ' The signature label loses its picture and is hidden, so the layout starts without a
        ' signature image.
        lblDigitalSignature.Left = 470
        lblDigitalSignature.Top = 200
        lblDigitalSignature.Font = New Font("Tahoma", 9, FontStyle.Bold)

        lblDigitalSignature.BackgroundImage = Nothing
        lblDigitalSignature.Visible = False

        pLayout.BackgroundImage = Nothing
        pLayout.Left = 50
        pLayout.Top = 20
        pLayout.Width = 710
        pLayout.Height = 255

        ' Setting these options runs their ToggleStateChanged handlers whenever the state actually
        ' changes, so the sample texts and visible date labels follow. For example, rdoDefaultDate
        ' hides lblM3, lblY3 and lblY4.
        chkShowGrid.Checked = True
        UCWidth.TextBox.Text = ""
        UCHeight.TextBox.Text = ""
        chkprintAllCapt.Checked = False
        chkstarAmount.Checked = False
        chkstarAmountinWords.Checked = False
        chkstarPayee.Checked = False
        rdoDefaultDate.IsChecked = True

        ' All six quick-align captions return to one shared colour, so none is marked as the
        ' current choice.
        btnNewBottomLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        btnNewBottomRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        btnNewCenterLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        btnNewCenterRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        btnNewTopLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        btnNewTopRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)

    End Sub

    ''' <summary>
    ''' Turning capitals on upper-cases the current text and keeps any stars. Lower-casing cannot
    ''' undo that, so turning it off rebuilds both lines from the star option instead.
    ''' </summary>
    Private Sub chkprintAllCapt_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkprintAllCapt.ToggleStateChanged
        If chkprintAllCapt.Checked = True Then
            lblAmountWord1.Text = lblAmountWord1.Text.ToUpper
            lblAmountWord2.Text = lblAmountWord2.Text.ToUpper
            AmtWordCap = True
        Else
            If chkstarAmountinWords.Checked = True Then
                lblAmountWord1.Text = "***Amount in Words#1***"
                lblAmountWord2.Text = "***Amount in Words#2***"

            Else
                lblAmountWord1.Text = "Amount in Words#1"
                lblAmountWord2.Text = "Amount in Words#2"
            End If

            AmtWordCap = False
        End If
    End Sub

    ''' <summary>
    ''' Import runs only if the folder in filepath holds at least one Chq_*.xml file; the loop only
    ''' sets the flag. The layout background is cleared and setupImage disposed before
    ''' FrmChequeImport opens, which releases the file Image.FromFile held open. After the dialog,
    ''' setup_Cheque runs if a bank is selected, then once more unconditionally, even after the
    ''' no-template message.
    ''' </summary>
    Private Sub btnImport_Click_1(sender As System.Object, e As System.EventArgs) Handles btnImport.Click
        Try
            Dim fileexists As Boolean = False
            Dim dirinfo As New IO.DirectoryInfo(filepath)

            For Each fileItem As System.IO.FileInfo In dirinfo.GetFiles("Chq_*.xml")
                fileexists = True

            Next

            If fileexists = True Then

                Try

                    pLayout.BackgroundImage = Nothing
                    setupImage.Dispose()
                Catch ex As Exception

                End Try

                FrmChequeImport.ShowDialog()
                If Not ddlBank.Text = " --- Select Bank --- " Then
                    setup_Cheque()
                End If

            Else
                MessageBox.Show("There is no Cheque Template for import.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            Try
                setup_Cheque()
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes Chq_&lt;bank&gt;.xml into the chosen folder from Tpl_&lt;bank&gt;.xml in xmlfilepath;
    ''' for bank "ABC" the output is &lt;folder&gt;\Chq_ABC.xml. Child elements are read by
    ''' position, not by tag, so the template must keep this order: ControlName, Left, Top, Width,
    ''' Height, FontName, FontSize, Bold, Star, AllCap, ShowGrid, Orientation, DateUpdated,
    ''' QuickAlign, BgImage, Chq_Left, Chq_Top, DigitalSign. A missing template goes to the empty
    ''' handler, so no message appears.
    ''' </summary>
    Private Sub btnExport_Click_1(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        Try
            Try
                FolderBrowserDialog1.SelectedPath = Application.StartupPath & "\Cheque\ChqTemplate\"

            Catch ex As Exception

            End Try

            ' An empty ImagePath means no cheque image was chosen. Answering No ends the export
            ' before the folder dialog opens.
            If ImagePath = "" Then

                If MessageBox.Show("You want to Export Cheque without Cheque Image?", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Exit Sub
                End If
            End If


            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim selected As String = FolderBrowserDialog1.SelectedPath
                Dim xmlfile As String = selected & "\Chq_" & ddlBank.Text & ".xml"

                Dim xmlws As New XmlWriterSettings
                xmlws.Indent = True
                Dim doc As New XmlDataDocument
                ' With no resolver, loading fetches no external DTDs or entities that the template
                ' might reference.
                doc.XmlResolver = Nothing
                Dim fstream As New FileStream(xmlfilepath & "Tpl_" & ddlBank.Text & ".xml", FileMode.Open, FileAccess.Read)
                doc.Load(fstream)
                Dim Node As XmlNodeList = doc.GetElementsByTagName("Control")

                Using writer As XmlWriter = XmlWriter.Create(xmlfile, xmlws)
                    writer.WriteStartDocument()
                    writer.WriteStartElement("Controls")

                    For i = 0 To Node.Count - 1
                        writer.WriteStartElement("Control")

                        ' Children 0 to 13 are copied unchanged. Child 14 is rebuilt from the
                        ' screen below, then 15 to 17 are copied.
                        writer.WriteElementString("ControlName", Node.Item(i).ChildNodes.Item(0).InnerText)
                        writer.WriteElementString("Left", Node.Item(i).ChildNodes.Item(1).InnerText)
                        writer.WriteElementString("Top", Node.Item(i).ChildNodes.Item(2).InnerText)
                        writer.WriteElementString("Width", Node.Item(i).ChildNodes.Item(3).InnerText)
                        writer.WriteElementString("Height", Node.Item(i).ChildNodes.Item(4).InnerText)
                        writer.WriteElementString("FontName", Node.Item(i).ChildNodes.Item(5).InnerText)
                        writer.WriteElementString("FontSize", Node.Item(i).ChildNodes.Item(6).InnerText)
                        writer.WriteElementString("Bold", Node.Item(i).ChildNodes.Item(7).InnerText)
                        writer.WriteElementString("Star", Node.Item(i).ChildNodes.Item(8).InnerText)
                        writer.WriteElementString("AllCap", Node.Item(i).ChildNodes.Item(9).InnerText)
                        writer.WriteElementString("ShowGrid", Node.Item(i).ChildNodes.Item(10).InnerText)
                        writer.WriteElementString("Orientation", Node.Item(i).ChildNodes.Item(11).InnerText)
                        writer.WriteElementString("DateUpdated", Node.Item(i).ChildNodes.Item(12).InnerText)
                        writer.WriteElementString("QuickAlign", Node.Item(i).ChildNodes.Item(13).InnerText)

                        ' The pLayout entry carries the current background, re-encoded as JPEG in
                        ' Base64 whatever format it was loaded from. An empty element means no
                        ' image.
                        If Node.Item(i).ChildNodes.Item(0).InnerText = "pLayout" Then
                            Dim ms As New IO.MemoryStream
                            If Not pLayout.BackgroundImage Is Nothing Then
                                pLayout.BackgroundImage.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                                writer.WriteElementString("BgImage", Convert.ToBase64String(ms.ToArray()))
                            Else
                                writer.WriteElementString("BgImage", "")
                            End If
                        ElseIf Node.Item(i).ChildNodes.Item(0).InnerText = "lblACPay" Then
                            ' lblACPay's entry stores its visibility in the BgImage element, as
                            ' "Show" or "NotShow".
                            If lblACPay.Visible = True Then
                                writer.WriteElementString("BgImage", "Show")
                            Else

                                writer.WriteElementString("BgImage", "NotShow")
                            End If
                        ElseIf Node.Item(i).ChildNodes.Item(0).InnerText = "lblSeparator1" Or Node.Item(i).ChildNodes.Item(0).InnerText = "lblSeparator2" Then
                            ' Both separator entries get lblSeparator1's text, since each
                            ' separator radio button sets both labels to the same text.
                            writer.WriteElementString("BgImage", lblSeparator1.Text)
                        Else
                            writer.WriteElementString("BgImage", "")
                        End If

                        writer.WriteElementString("Chq_Left", Node.Item(i).ChildNodes.Item(15).InnerText)
                        writer.WriteElementString("Chq_Top", Node.Item(i).ChildNodes.Item(16).InnerText)
                        writer.WriteElementString("DigitalSign", Node.Item(i).ChildNodes.Item(17).InnerText)


                        writer.WriteEndElement()
                    Next

                    writer.WriteEndElement()
                    writer.WriteEndDocument()
                End Using

                MessageBox.Show("Successfully Exported!", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Collects in dtExport every bank code of dvAccount that has a Tpl_ file in filepath, then
    ''' writes one Chq_ file per entry into the chosen folder. Unlike the single export, every value
    ''' comes from the template rather than the screen: the pLayout image comes from a file under
    ''' Cheque\ChequeLogo, and the lblACPay and separator values are copied as stored. Each output
    ''' Control element ends with Chq_Top.
    ''' </summary>
    Private Sub btnExportAll_Click_1(sender As System.Object, e As System.EventArgs) Handles btnExportAll.Click
        Try
            Dim dirinfo As New IO.DirectoryInfo(filepath)
            Dim templateFile As String
            Dim templatePath As String
            dtExport.Columns.Clear()
            dtExport.Clear()
            dtExport.Columns.Add("BankCode")
            dtExport.Columns.Add("FilePath")
            For i = 0 To dvAccount.Rows.Count - 1
                ' The pattern has no wildcard, so GetFiles returns either the one matching file or
                ' none.
                For Each fileItem As System.IO.FileInfo In dirinfo.GetFiles("Tpl_" & dvAccount.Rows.Item(i)(0).ToString & ".xml")
                    templateFile = fileItem.Name
                    templatePath = fileItem.FullName

                    drbankcode = dtExport.NewRow
                    ' Strips "Tpl_" and the extension. In "Tpl_ABC.xml" the first dot is at index
                    ' 7, so Substring(4, 3) gives "ABC". The cut is made at the first dot, so a
                    ' code that contains a dot comes out shortened.
                    drbankcode(0) = templateFile.Substring(4, templateFile.IndexOf(".") - 4)
                    drbankcode(1) = templatePath
                    dtExport.Rows.Add(drbankcode)
                Next
            Next
            Try
                FolderBrowserDialog1.SelectedPath = Application.StartupPath & "\Cheque\ChqTemplate\"
            Catch ex As Exception

            End Try

            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim selected As String = FolderBrowserDialog1.SelectedPath

                Dim xmlfile As String


                Dim xmlws As New XmlWriterSettings
                xmlws.Indent = True
                Dim doc As New XmlDataDocument
                doc.XmlResolver = Nothing

                For j = 0 To dtExport.Rows.Count - 1
                    ' Empties the document before the next bank's template is loaded into it.
                    doc.RemoveAll()
                    Dim fstream As New FileStream(xmlfilepath & "Tpl_" & dtExport.Rows(j)(0).ToString & ".xml", FileMode.Open, FileAccess.Read)
                    doc.Load(fstream)
                    Dim Node As XmlNodeList = doc.GetElementsByTagName("Control")


                    ' Output name for each entry, such as <folder>\Chq_ABC.xml; an existing file
                    ' of that name is overwritten.
                    xmlfile = selected & "\Chq_" & dtExport.Rows(j)(0).ToString & ".xml"
                    Using writer As XmlWriter = XmlWriter.Create(xmlfile, xmlws)
                        writer.WriteStartDocument()
                        writer.WriteStartElement("Controls")

                        For i = 0 To Node.Count - 1
                            writer.WriteStartElement("Control")

                            writer.WriteElementString("ControlName", Node.Item(i).ChildNodes.Item(0).InnerText)
                            writer.WriteElementString("Left", Node.Item(i).ChildNodes.Item(1).InnerText)
                            writer.WriteElementString("Top", Node.Item(i).ChildNodes.Item(2).InnerText)
                            writer.WriteElementString("Width", Node.Item(i).ChildNodes.Item(3).InnerText)
                            writer.WriteElementString("Height", Node.Item(i).ChildNodes.Item(4).InnerText)
                            writer.WriteElementString("FontName", Node.Item(i).ChildNodes.Item(5).InnerText)
                            writer.WriteElementString("FontSize", Node.Item(i).ChildNodes.Item(6).InnerText)
                            writer.WriteElementString("Bold", Node.Item(i).ChildNodes.Item(7).InnerText)
                            writer.WriteElementString("Star", Node.Item(i).ChildNodes.Item(8).InnerText)
                            writer.WriteElementString("AllCap", Node.Item(i).ChildNodes.Item(9).InnerText)
                            writer.WriteElementString("ShowGrid", Node.Item(i).ChildNodes.Item(10).InnerText)
                            writer.WriteElementString("Orientation", Node.Item(i).ChildNodes.Item(11).InnerText)
                            writer.WriteElementString("DateUpdated", Node.Item(i).ChildNodes.Item(12).InnerText)
                            writer.WriteElementString("QuickAlign", Node.Item(i).ChildNodes.Item(13).InnerText)

                            If Node.Item(i).ChildNodes.Item(0).InnerText = "pLayout" Then
                                ' The template's BgImage text names a file under Cheque\ChequeLogo
                                ' beside the executable. An empty name produces an empty element.
                                If Not Node.Item(i).ChildNodes.Item(14).InnerText = "" Then
                                    Dim ms As New IO.MemoryStream
                                    Dim strimage As String = Node.Item(i).ChildNodes.Item(14).InnerText

                                    Dim logoPath As String = Application.StartupPath & "\Cheque\ChequeLogo\" & strimage
                                    ' The logo file is read as Base64 text, not as image bytes. It
                                    ' is decoded, loaded as an image and written back as JPEG
                                    ' Base64, so a logo stored in another format is converted.
                                    Dim objReader As New System.IO.StreamReader(logoPath)
                                    Dim Base64String As String = objReader.ReadToEnd()
                                    Dim memStream As MemoryStream = New MemoryStream(Convert.FromBase64String(Base64String))
                                    Dim logoImage As Image = Image.FromStream(memStream)
                                    logoImage.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                                    writer.WriteElementString("BgImage", Convert.ToBase64String(ms.ToArray()))
                                Else
                                    writer.WriteElementString("BgImage", "")
                                End If

                            ElseIf Node.Item(i).ChildNodes.Item(0).InnerText = "lblACPay" Then
                                writer.WriteElementString("BgImage", Node.Item(i).ChildNodes.Item(14).InnerText)
                            ElseIf Node.Item(i).ChildNodes.Item(0).InnerText = "lblSeparator1" Or Node.Item(i).ChildNodes.Item(0).InnerText = "lblSeparator2" Then
                                writer.WriteElementString("BgImage", Node.Item(i).ChildNodes.Item(14).InnerText)
                            Else
                                writer.WriteElementString("BgImage", "")
                            End If


                            writer.WriteElementString("Chq_Left", Node.Item(i).ChildNodes.Item(15).InnerText)
                            writer.WriteElementString("Chq_Top", Node.Item(i).ChildNodes.Item(16).InnerText)


                            writer.WriteEndElement()
                        Next

                        writer.WriteEndElement()
                        writer.WriteEndDocument()


                    End Using

                Next

                MessageBox.Show("Total Templates Exported: " & dvAccount.Rows.Count & vbCrLf & "Destination Folder: " & selected, appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Restores the cheque offsets from the first row of dtChq_LRTB, the values read in Load or
    ''' re-read by Save_ChqAdjust after the last save. With no rows, Rows(0) throws and Chq_Left and
    ''' Chq_Top keep their current values.
    ''' </summary>
    Private Sub Cancel_ChqAdjust()
        Try


            Chq_Left = CInt(dtChq_LRTB.Rows(0)("Chq_Left"))
            Chq_Top = CInt(dtChq_LRTB.Rows(0)("Chq_Top"))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The text is parsed as a Double, then rounded by CInt, which rounds halves to even: "710.5"
    ''' gives 710 and "711.5" gives 712. Empty or non-numeric text throws and leaves the width
    ''' unchanged.
    ''' </summary>
    Private Sub UCWidth_Leave(sender As System.Object, e As System.EventArgs) Handles UCWidth.Leave
        Try
            pLayout.Width = CInt(CDbl(UCWidth.TextBox.Text))
            ' The current quick-align position is applied again so the layout keeps its anchored
            ' edge. With "TR", pGrid 800 wide and a new width of 700, Left becomes 100.
            If QuickAlign = "CL" Then
                Call btnNewCenterLeft_Click(sender, e)
            ElseIf QuickAlign = "CR" Then
                Call btnNewCenterRight_Click(sender, e)
            ElseIf QuickAlign = "TL" Then
                Call btnNewTopLeft_Click(sender, e)
            ElseIf QuickAlign = "TR" Then
                Call btnNewTopRight_Click(sender, e)
            ElseIf QuickAlign = "BL" Then
                Call btnNewBottomLeft_Click(sender, e)
            ElseIf QuickAlign = "BR" Then
                Call btnNewBottomRight_Click(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the height changes here. Top stays where it is, so a bottom or centre quick-align is
    ''' not recomputed for the new height.
    ''' </summary>
    Private Sub UCHeight_Leave(sender As System.Object, e As System.EventArgs) Handles UCHeight.Leave
        Try
            pLayout.Height = CInt(CDbl(UCHeight.TextBox.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens a web page in the default browser through the shell; a failure to start it is ignored.
    ''' </summary>
    Private Sub lnklblVideo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblVideo.LinkClicked
        Try
            Process.Start("http://vendor.example/preview-cheque-printing-software.shtml")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the video download link the same way.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDownloadVideo.LinkClicked
        Try
            Process.Start("http://www.vendor.example/dwld/videos/Layout-Alignment.mp4")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Chq_Left is the template base plus the right margin minus the left margin: pRight 12, pLeft
    ''' 4 and tplChq_Left 30 give 38. Chq_Top is built the same way from pBottom, pTop and
    ''' tplChq_Top.
    ''' </summary>
    Private Sub CalculateTopLeft()
        Try
            Chq_Left = (pRight - pLeft) + tplChq_Left
            Chq_Top = (pBottom - pTop) + tplChq_Top

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each optional field's visibility follows its checkbox, both on screen and in the lblACPay
    ''' Show or NotShow value that export writes.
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
    ''' Each separator choice sets both separators to the same character and shows them, and rdoNone
    ''' empties and hides them. Each handler acts only when its own button becomes checked, so only
    ''' the newly checked button changes the labels.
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

    ''' <summary>
    ''' Paints each tab of tbSetting: the selected tab as white text on black, the others as black
    ''' text on white. The title is centred in a box moved 2 px down. DrawItem is raised only while
    ''' the tab control is in an owner-draw mode.
    ''' </summary>
    Private Sub tbSetting_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles tbSetting.DrawItem
        Try
            Dim g As Graphics = e.Graphics
            Dim tp As TabPage = tbSetting.TabPages(e.Index)
            Dim br As Brush
            Dim sf As New StringFormat
            Dim r As New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
            sf.Alignment = StringAlignment.Center
            Dim strTitle As String = tp.Text

            If tbSetting.SelectedIndex = e.Index Then
                br = New SolidBrush(Color.Black)
                g.FillRectangle(br, e.Bounds)
                br = New SolidBrush(Color.White)
                g.DrawString(strTitle, tbSetting.Font, br, r, sf)
            Else
                br = New SolidBrush(Color.White)
                g.FillRectangle(br, e.Bounds)
                br = New SolidBrush(Color.Black)
                g.DrawString(strTitle, tbSetting.Font, br, r, sf)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When the signature option is checked, saving requires an uploaded signature image.
    ''' save_alignment runs before Save_ChqAdjust, which also re-reads dtChq_LRTB. If either save
    ''' throws, the handler swallows it and no success message appears.
    ''' </summary>
    Private Sub btnSave_Click_1(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If chkuploadsign.Checked = True Then
                If (lblDigitalSignature.BackgroundImage Is Nothing) Then
                    MessageBox.Show("Please upload Digital Signature.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            save_alignment()
            Save_ChqAdjust()

            MessageBox.Show("Cheque Alignment is saved successfully.", appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The editor returns to its locked state: first tab selected, handles removed,
            ' settings and layout disabled and hidden, Preview and Delete enabled, Save and Cancel
            ' disabled, and the bank text back to the placeholder.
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

        End Try
    End Sub

    ''' <summary>
    ''' Discards edits in order: defaults are applied first, then the bank's stored alignment is
    ''' reloaded into dtAlignmentDetail, setup_Cheque applies it, and Cancel_ChqAdjust restores the
    ''' saved cheque offsets.
    ''' </summary>
    Private Sub btnCancel_Click_1(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try

            normal_alignment()
            dtAlignmentDetail.Clear()
            dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(ddlBank.Text)
            Remove_PLayout_Blocks()

            Remove_PLayout_Blocks()
            setup_Cheque()
            Cancel_ChqAdjust()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, save_Resetalignment stores the reset and setup_Cheque redraws the layout
    ''' from it. Answering No changes nothing.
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

        End Try
    End Sub

    ''' <summary>
    ''' On invalidates pGrid so pGrid_Paint1 draws the dots. Off paints the visible surface white at
    ''' once, and pGrid_Paint1 keeps clearing it to white on later repaints.
    ''' </summary>
    Private Sub chkShowGrid_ToggleStateChanged_1(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkShowGrid.ToggleStateChanged
        If chkShowGrid.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            Me.pGrid.Invalidate()
        Else
            Using g As Graphics = Me.pGrid.CreateGraphics
                g.Clear(Color.White)
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Both orientation buttons reload the quick-align images for whichever orientation is checked.
    ''' </summary>
    Private Sub rdoLandscape_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoLandscape.ToggleStateChanged
        Try
            change_QLBtnImage()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rdoPotriat_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoPotriat.ToggleStateChanged
        Try
            change_QLBtnImage()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each quick-align button places pLayout at one position inside pGrid and stores its
    ''' two-letter code in QuickAlign for UCWidth_Leave. It also zeroes the four margins and their
    ''' labels, and turns its own caption red while the other five return to the shared colour.
    ''' </summary>
    Private Sub btnNewTopLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewTopLeft.Click
        Try
            remove_pGrid_blocks()
            pLayout.Left = 0
            pLayout.Top = 0
            QuickAlign = "TL"
            lblQuickAlign.Text = "Current Setting is Top Left"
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
            btnNewTopLeft.ButtonElement.ForeColor = Color.Red
            btnNewTopRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnNewTopRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewTopRight.Click
        Try
            remove_pGrid_blocks()
            pLayout.Top = 0
            ' Right alignment: pGrid 800 wide and pLayout 710 wide give Left 90.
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
            ' The two halves are Doubles, and the difference is rounded when assigned, with halves
            ' going to even. pGrid 300 high and pLayout 255 high give 150 - 127.5 = 22.5, stored
            ' as 22.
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
            ' Bottom alignment: pGrid 300 high and pLayout 255 high give Top 45.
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
    ''' The date buttons decide which extra digit labels show. Default hides lblM3, lblY3 and lblY4,
    ''' Format1 shows lblY3 and lblY4, Format2 shows lblM3 only, and Format3 shows all three.
    ''' dateformat stores the choice as a string.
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
    ''' Uses the same file dialog as the cheque image. The signature is stretched to fill
    ''' lblDigitalSignature and the label text is cleared so only the picture shows, and
    ''' isSignatureChange records the change. There is no outer handler here, so a file that fails
    ''' to load raises its exception out of the Click handler.
    ''' </summary>
    Private Sub btnSignUpload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSignUpload.Click
        With objopendialog
            .Filter = "Image files (*.jpg)|*.jpg|All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Import Digital Signature"
        End With
        If objopendialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ds_filepath = objopendialog.FileName
            Try
                digitalsignature = Image.FromFile(ds_filepath)
                lblDigitalSignature.BackgroundImage = digitalsignature
                lblDigitalSignature.BackgroundImageLayout = ImageLayout.Stretch
                lblDigitalSignature.Text = ""
                isSignatureChange = True
            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' btnSave_Click_1 refuses to save while this is checked and the label has no picture.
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
    ''' Format4 hides all month digit labels and shows fm instead, along with all four year digits.
    ''' The Else branch runs when this button is unchecked: it brings back lblM1 and lblM2 and hides
    ''' fm, and leaves lblM3 and the year labels to the handler of the newly checked button.
    ''' </summary>
    Private Sub rdoDateFormat4_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDateFormat4.ToggleStateChanged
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

    ''' <summary>
    ''' Order matters here. Texts are localised first, then edition settings decide the signature
    ''' controls and video links. count is set to 0 before add_Bank binds ddlBank, so the first
    ''' selection change skips the reset. origin1 and origin2 keep the amount-in-words texts before
    ''' any option changes them. Editing buttons start disabled. A preset bankcodePrinting opens
    ''' that bank's layout at once; otherwise the layout stays hidden. Any error silently stops the
    ''' remaining steps.
    ''' </summary>
    Private Sub frmChequeForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            Me.ChangeLanguage(App_Language)
            ' The signature controls show only for the SoftwareType value tested here, and they
            ' are enabled only when allowSignature is "TRUE".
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


            count = 0

            origin1 = lblAmountWord1.Text
            origin2 = lblAmountWord2.Text


            ' Every printed label, including lblLine and the signature label, shares the
            ' Label_Click and Label_MouseUp handlers.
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


            pLayout.Enabled = False
            btnPreview.Enabled = False
            btnSave.Enabled = False
            btnCancel.Enabled = False
            btnDelete.Enabled = False

            add_Bank()
            addHandler_QuickAlignBtn()

            normal_alignment()
            ' Performs the same reset as a later bank change in ddlBank_SelectedIndexChanged. It
            ' also loads dtAlignmentDetail and dtChq_LRTB for the bank, so Cancel_ChqAdjust has
            ' saved offsets to restore, and then runs Edit_Cheque.
            If bankcodePrinting <> "" Then
                ddlBank.Text = bankcodePrinting
                remove_pGrid_blocks()
                Remove_PLayout_Blocks()
                btnExport.Enabled = True
                btnDelete.Enabled = True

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

            ' Set after setup_Cheque, so lblACPay always shows this fixed two-line text.
            lblACPay.Text = "NOT NEGOTIABLE" & vbNewLine & "A/C PAYEE ONLY"
            Me.Change_ButtonText()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' vbNewLine splits each quick-align caption over two lines.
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

    ''' <summary>
    ''' Writes the offsets, then re-reads dtChq_LRTB, so a later Cancel_ChqAdjust restores these
    ''' saved values rather than older ones.
    ''' </summary>
    Private Sub Save_ChqAdjust()
        oBLChq_LRTB.DBUpdate(ddlBank.Text, Chq_Left, Chq_Top)
        dtChq_LRTB = oBLChq_LRTB.SelectByBankCode(ddlBank.Text)
    End Sub

End Class
End Namespace
