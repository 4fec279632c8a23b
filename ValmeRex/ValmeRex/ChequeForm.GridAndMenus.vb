' Provides the interactive side of a cheque layout designer: template labels sit on the pLayout
' panel, which itself sits on the pGrid panel. Arrow keys move every control in Selectedlist by 5
' pixels, clamped to its container, and then rebuild its selection handles through
' create_pLayoutblocks or create_lblblocks. Clicking pGrid removes all handles and empties
' Selectedlist, so later arrow keys get normal handling again. Menu handlers open FontDialog1 and
' apply the chosen font to groups of labels, check boxes rewrite the sample text of labels, and
' the image button swaps pLayout's background while disposing the images it replaces. The grid
' behind the layout is drawn from GRID_SPACING and chkShowGrid, and ChangeLanguage reapplies
' localized resources to the form and its containers.
Imports System.Drawing.Drawing2D.PathPoint
Imports System.ComponentModel
Imports TCMSGlobal
Imports Telerik.WinControls
Imports Telerik.WinControls.Styles
Imports Telerik.WinControls.Enumerations
Imports System.Globalization
Imports System.Resources
Imports ValmeRex.CLS
Namespace ValmeRex
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm
#Region "Declaration of Class Variables"
    ''' <summary>
    ''' Only stores the given bank code in the form-level field bankcodePrinting; nothing else
    ''' happens here.
    ''' </summary>
    Public Sub From_Cheque_Printing(bankcode As String)
        Try
            bankcodePrinting = bankcode
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' SubMain.Language is set before any resource is applied. If CultureInfo rejects the name,
    ''' nothing is relocalized, and a failure partway leaves controls handled up to that point in
    ''' the new language.
    ''' </summary>
    Private Sub ChangeLanguage(lang As String)
        Try
            'get selected language
            SubMain.Language = lang
            Dim culture As New CultureInfo(lang)
            ' Resources are looked up by the form's type and then by each control's Name, so
            ' renaming a control needs matching resource keys.
            Dim resources As New ComponentResourceManager(Me.GetType())
            resources.ApplyResources(Me, "$this", culture)

            'form control apply change 
            For Each ctl As Control In Me.Controls
                ' ApplyResources updates only the object it is given, not its children, so
                ' controls inside containers are covered by the loops below.
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next

            'pLayout apply change
            For Each ctl As Control In pLayout.Controls
                ' Only direct children of each listed container are updated; controls nested one
                ' level deeper are not reached.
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

            ' The two tab containers get the same one-level treatment as the group boxes above.
            For Each ctl As Control In tGeneralSetting.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next

            For Each ctl As Control In tPreference.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub add_Bank()
        Try
            ' Existing rows are emptied before reloading; if either table is Nothing, Clear throws
            ' and the catch below shows the exception text.
            dvAccount.Clear()
            dtAccount.Clear()
            dtAccount = oBLAccount.SelectByCompID(SubMain.CompID)
            ' ToTable(True, "BankCode") keeps one row per distinct bank code, so three accounts
            ' held at two banks produce two entries in the drop-down.
            dvAccount = dtAccount.DefaultView.ToTable(True, "BankCode")
            ddlBank.DataSource = dvAccount
            ddlBank.DisplayMember = "BankCode"
            ' Setting Text after binding shows the prompt in the box's text area.
            ddlBank.Text = " --- Select Bank --- "
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' ProcessCmdKey runs before the focused control sees the key, so arrow keys can move the
    ''' selected layout items instead of moving focus.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

        If keyData = Keys.Left Then

            ' Moving left clamps at 0. For example, Left = 3 gives 3 - 5 < 0, so Left becomes 0
            ' rather than -2.
            For Each ctrl As Control In Selectedlist
                If ctrl.Left - 5 < 0 Then
                    ctrl.Left = 0
                Else
                    ctrl.Left = ctrl.Left - 5
                End If

                ' Any Panel in the selection is treated as the layout panel and gets its handles
                ' rebuilt, while other controls get label handles rebuilt at their new spot.
                If TypeOf ctrl Is Panel Then

                    create_pLayoutblocks()

                Else

                    create_lblblocks(ctrl)

                End If
            Next

        End If


        If keyData = Keys.Right Then

            For Each ctrl As Control In Selectedlist
                ' pLayout is clamped inside pGrid and everything else inside pLayout. With pLayout
                ' 400 wide and a label 100 wide at Left 298, 303 exceeds 300, so Left becomes 300.
                If ctrl.Name = "pLayout" Then
                    If ctrl.Left + 5 > pGrid.Width - ctrl.Width Then
                        ctrl.Left = pGrid.Width - ctrl.Width
                    Else
                        ctrl.Left = ctrl.Left + 5
                    End If
                    create_pLayoutblocks()
                Else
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

            ' Up mirrors Left: the top edge clamps at 0, and the Panel test picks which handle
            ' builder runs.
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
                ' Down mirrors Right. For example, pLayout 250 high inside pGrid 300 high at Top
                ' 48 gives 53 > 50, so Top becomes 50.
                If ctrl.Name = "pLayout" Then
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
        ' Returning True marks an arrow key as handled only while something is selected. With an
        ' empty selection the key goes to the base class for normal navigation.
        If Selectedlist.Count > 0 AndAlso (keyData = Keys.Left OrElse keyData = Keys.Right OrElse keyData = Keys.Up OrElse keyData = Keys.Down) Then
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' isMultipleSelect is raised while Ctrl is down; ChequeForm_KeyUp lowers it on the release of
    ''' any key, not only Ctrl.
    ''' </summary>
    Private Sub ChequeForm_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.ControlKey Then

            isMultipleSelect = True

        End If

    End Sub
    Private Sub btnSelectImage_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectImage.Click
        Try
            With Me.objopendialog
                .Filter = "Image files (*.jpg)|*.jpg|All files (*.*)|*.*"
                .FilterIndex = 1
                .Title = "Import Image"
            End With

            ' A cancelled dialog leaves the current images and ImagePath unchanged.
            If objopendialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim selpic As String = objopendialog.FileName
                Try

                    Dim oldBgImage As Image = bgImage
                    Dim oldSetupImage As Image = setupImage
                    ' Two separate Image objects are loaded from the same file, so disposing
                    ' bgImage through RadButton1_Click does not affect setupImage. Image.FromFile
                    ' keeps the file open until each image is disposed.
                    bgImage = Image.FromFile(selpic)
                    setupImage = Image.FromFile(selpic)
                    ' The new image is assigned to the panel before the old ones are disposed, so
                    ' the panel never paints a disposed image.
                    pLayout.BackgroundImage = bgImage
                    If oldBgImage IsNot Nothing Then oldBgImage.Dispose()
                    If oldSetupImage IsNot Nothing Then oldSetupImage.Dispose()
                    pLayout.BackgroundImageLayout = ImageLayout.None
                    ImagePath = selpic
                    ' isImageChange and ImagePath record the new file for other code in the form.
                    isImageChange = True
                Catch ex As Exception
                    ' A load failure is rethrown to the outer Catch, which shows the exception
                    ' text.
                    Throw ex
                End Try

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies one chosen font to the recipient, crossing, amount, amount-in-words and date labels.
    ''' Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub mnuAll_Click(sender As System.Object, e As System.EventArgs)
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
        End If
    End Sub
    Private Sub mnuAmt_Click(sender As System.Object, e As System.EventArgs)
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            lblAmount.Font = FontDialog1.Font
        End If
    End Sub
    Private Sub mnuAmtinWords_Click(sender As System.Object, e As System.EventArgs)
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblAmountWord2.Font = FontDialog1.Font
            lblAmountWord1.Font = FontDialog1.Font
        End If
    End Sub
    ''' <summary>
    ''' The date is made of separate per-character labels plus fm and CS, so all of them get the
    ''' font together to keep their sizes matched.
    ''' </summary>
    Private Sub mnuCDate_Click(sender As System.Object, e As System.EventArgs)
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
        End If
    End Sub
    Private Sub mnuRecipient_Click(sender As System.Object, e As System.EventArgs)
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblRecipient.Font = FontDialog1.Font
        End If
    End Sub
    Private Sub ChequeForm_KeyUp(sender As Object, e As KeyEventArgs)
        isMultipleSelect = False
    End Sub
    ''' <summary>
    ''' Turning the grid on invalidates pGrid so its Paint handler redraws the dots. Turning it off
    ''' paints white directly; pGrid_Paint1 also clears to white whenever it runs with the box off.
    ''' </summary>
    Private Sub chkShowGrid_ToggleStateChanged(sender As System.Object, args As Telerik.WinControls.UI.StateChangedEventArgs)
        If chkShowGrid.ToggleState = ToggleState.[On] Then

            pGrid.Invalidate()

        Else


            Using g As Graphics = pGrid.CreateGraphics
                g.Clear(Color.White)
            End Using

        End If
    End Sub
    ''' <summary>
    ''' Builds a new pGrid-sized bitmap with grid dots, then draws the previous snapshot over it. If
    ''' pGrid grew, the new area shows bare grid, and if it shrank, the old image is clipped.
    ''' </summary>
    Private Sub SaveSnapshot()
        ' Save a snapshot of what is in picGrid.
        Dim new_bm As New Bitmap(pGrid.Size.Width, pGrid.Size.Height)
        ' The old Graphics is disposed before being replaced; the new one stays in
        ' m_BufferGraphics and targets new_bm.
        If m_BufferGraphics IsNot Nothing Then m_BufferGraphics.Dispose()
        m_BufferGraphics = Graphics.FromImage(new_bm)
        m_BufferGraphics.Clear(pGrid.BackColor)

        ' Draw the grid on the background.
        DrawGrid(new_bm)

        ' Draw what's already on the screen.
        If m_BufferBitmap IsNot Nothing Then
            m_BufferGraphics.DrawImage(m_BufferBitmap, 0, 0)
        End If

        ' Save the bitmap.
        If m_BufferBitmap IsNot Nothing Then m_BufferBitmap.Dispose()
        ' The previous bitmap is disposed only after it has been copied onto new_bm.
        m_BufferBitmap = new_bm
    End Sub
    ' Draw the snapshot onto the Graphics object.
    Private Sub DrawPicture(ByVal gr As Graphics)
        If m_BufferBitmap IsNot Nothing Then
            gr.DrawImage(m_BufferBitmap, 0, 0)
        End If
    End Sub
    ' Return the rectangle defined by these corners.
    Private Function Rect(ByVal pt1 As Point, ByVal pt3 As Point) As Rectangle
        ' Normalizes two opposite corners in any order. For example, (50,40) and (10,60) give X
        ' 10, Y 40, width 40 and height 20.
        Return New Rectangle( _
            Math.Min(pt1.X, pt3.X), _
            Math.Min(pt1.Y, pt3.Y), _
            Math.Abs(pt3.X - pt1.X), _
            Math.Abs(pt3.Y - pt1.Y))
    End Function
    ''' <summary>
    ''' Rounds both coordinates, passed ByRef, to the nearest multiple of GRID_SPACING. CInt rounds
    ''' halves to even, so with a spacing of 10, 23 becomes 20, 25 becomes 20 and 35 becomes 40.
    ''' </summary>
    Private Sub SnapToGrid(ByRef X As Integer, ByRef Y As Integer)
        X = GRID_SPACING * CInt(X / GRID_SPACING)
        Y = GRID_SPACING * CInt(Y / GRID_SPACING)
    End Sub
    ''' <summary>
    ''' Sets one pixel at each grid intersection, black when the grid is shown and white when
    ''' hidden. The loops end at Height - 1 and Width - 1, so SetPixel stays inside the bitmap.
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
    Private Sub cboBank_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        pLayout.Enabled = True
    End Sub
    ''' <summary>
    ''' Covers every template label, including the separators, company and authorized-person labels.
    ''' A cancelled dialog leaves all fonts as they are.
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
    ''' The separator labels between date parts also get the date font here, so they stay in scale
    ''' with the digits.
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
    ''' Clicking bare grid removes both sets of handles before emptying Selectedlist, so no handle
    ''' stays on screen for an item that is no longer selected.
    ''' </summary>
    Private Sub pGrid_Click(sender As System.Object, e As System.EventArgs) Handles pGrid.Click
        Try
            Remove_PLayout_Blocks()
            remove_pGrid_blocks()
            Selectedlist.Clear()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub pGrid_Paint1(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles pGrid.Paint

        If chkShowGrid.ToggleState = ToggleState.On Then
            ' Only the clip rectangle is redrawn, with dots every GRID_SPACING pixels in blue.
            ' This is separate from the black pixels DrawGrid puts into the snapshot bitmap.
            ControlPaint.DrawGrid(e.Graphics, e.ClipRectangle, New Size(GRID_SPACING, GRID_SPACING), Color.Blue)
        Else
            e.Graphics.Clear(Color.White)
        End If


    End Sub
    ''' <summary>
    ''' The background is detached from the panel before bgImage is disposed. setupImage is left
    ''' untouched.
    ''' </summary>
    Private Sub RadButton1_Click(sender As System.Object, e As System.EventArgs) Handles RadButton1.Click
        ImagePath = ""
        pLayout.BackgroundImage = Nothing
        If bgImage IsNot Nothing Then bgImage.Dispose()
        bgImage = Nothing
    End Sub
    Private Sub chkstarPayee_ToggleStateChanged(sender As System.Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkstarPayee.ToggleStateChanged
        Try
            ' Only the sample text shown in the designer changes, with asterisks around it when
            ' the box is on.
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

            ' The text depends on both boxes: chkprintAllCapt picks upper case at the moment the
            ' star box changes, and the star box adds the asterisks. AmtWordStar keeps the star
            ' state for other code in the form.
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
    ''' Attaches the same leave and move handlers to all six quick-align buttons. Each call adds
    ''' another subscription, so calling it twice makes every handler run twice.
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
    ''' Loads portrait images (P prefix) or landscape images (L prefix) from Image/QuickAlignImage
    ''' under the startup folder. With neither option checked the buttons keep their images, and a
    ''' missing file stops the loading, so buttons later in the list keep their old images.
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

#End Region

End Class
End Namespace
