' Provides the interactive editor for placing cheque fields, which are labels on a layout panel
' over a grid panel, with a background cheque image, per-field fonts and arrow-key nudging. A
' caller may pass a bank code through From_Cheque_Printing before the form loads. Load then
' localizes the form, wires the shared label handlers, fills the bank list and, when a bank code
' was passed, loads that bank's alignment details and lays out the cheque. Selectedlist is the
' shared selection that key moves, block rebuilding and grid clicks all read or clear. The form
' owns bgImage and setupImage and disposes the old instances whenever they are replaced.
Imports BL
Imports DL
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI

Imports Microsoft.Office.Interop

Namespace GUI
Partial Public Class ChequeForm
    Inherits RadForm

#Region "Page_Load - Pass Bank Code from Printing form"

    ''' <summary>
    ''' Rebuilds the four surrounding block controls for one label, but only if that label is
    ''' currently in Selectedlist, so an unselected label is left untouched. The match is by Name,
    ''' and names outside the fourteen listed here do nothing. If the same name appears twice in
    ''' Selectedlist, createBlock runs twice.
    ''' </summary>
    Private Sub create_lblblocks(ByVal c As Control)
        For Each obj As Control In Me.Selectedlist
            If obj.Name = c.Name Then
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
                End If

            End If
        Next
    End Sub
    Private Sub pLayout_MouseUp(sender As Object, e As MouseEventArgs) Handles pLayout.MouseUp
        create_pLayoutblocks()
    End Sub

    Private Sub ChequeForm_Load(sender As Object, e As EventArgs)
        ChangeLanguage(App_Language)
        ' origin1 and origin2 are captured after ChangeLanguage has run, so they hold the
        ' localized texts of the two amount-in-words labels.
        count = 0
        lblShow.Text = "No Cheque Profile for Alignment, select Bank and click Edit button."
        lblShow.ForeColor = Color.Red
        origin1 = lblAmountWord1.Text
        origin2 = lblAmountWord2.Text

        ' KeyPreview lets the form's KeyDown and KeyUp see the Ctrl key even while a label or
        ' other child control has focus, which multiple selection depends on.
        Me.KeyPreview = True
        ' The fourteen labels wired here are the same fourteen that create_lblblocks knows about,
        ' so a new cheque field needs an entry in both places to be selectable and movable.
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


        ' The layout stays disabled until a bank is chosen; cboBank_SelectedIndexChanged is the
        ' handler in this code that turns it back on.
        pLayout.Enabled = False
        add_Bank()
        addHandler_QuickAlignBtn()
        normal_alignment()
        ' bankcodePrinting is only non-empty when From_Cheque_Printing ran before this Load, so
        ' this path opens straight into that bank's profile.
        If bankcodePrinting <> "" Then
            ddlBank.Text = bankcodePrinting
            remove_pGrid_blocks()
            ' Old blocks on both panels are removed before the new profile is drawn, so no
            ' selection outlines from the previous layout remain.
            Remove_PLayout_Blocks()
            btnEdit.Enabled = True
            btnExport.Enabled = True
            lblShow.Text = "Click Edit button to edit Cheque Alignment Profile."
            lblShow.ForeColor = Color.Blue
            btnDelete.Enabled = True
            dtAlignmentDetail.Clear()
            ' The alignment rows for the bank are fetched before the second normal_alignment and
            ' setup_Cheque calls, which run only after this data is in place.
            dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(ddlBank.Text)


            normal_alignment()
            setup_Cheque()
            lblShow.Text = ""
        Else
            ' Without a preset bank the layout panel is hidden rather than just disabled, and the
            ' user must pick a bank first.
            pLayout.Visible = False
        End If

   
    End Sub

#End Region

    ''' <summary>
    ''' Only stores the code. It has an effect only if called before the form's Load runs, because
    ''' Load is where bankcodePrinting is read.
    ''' </summary>
    Public Sub From_Cheque_Printing(ByVal bankcode As String)
        Try
            bankcodePrinting = bankcode

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ChangeLanguage(ByVal lang As String)
        Try
            Language = lang
            ' An unknown culture name makes the CultureInfo constructor throw, and the empty Catch
            ' then leaves every text unchanged. Language is already assigned at that point.
            Dim culture As New System.Globalization.CultureInfo(lang)
            'Localize Form
            Dim resources As New System.ComponentModel.ComponentResourceManager(Me.GetType())
            resources.ApplyResources(Me, "$this", culture)

            ' ApplyResources walks just one level. The form's direct children and the direct
            ' children of each container listed below are localized, and controls nested any
            ' deeper are reached only if their container is in this list.
            For Each ctl As Control In Me.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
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
            For Each ctl As Control In gGrid.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
            For Each ctl As Control In tQuickAlign.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
            For Each ctl As Control In tGeneralSetting.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
            For Each ctl As Control In tPreference.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
            For Each ctl As Control In pButton.Controls
                resources.ApplyResources(ctl, ctl.Name, culture)
            Next
        Catch ex As Exception

        End Try
    End Sub

#Region "BL --> Cheque Name "

    Private Sub add_Bank()
        Try
            dtAccount.Clear()
            dtAccount = oBLAccount.SelectByCompID(CompID)
            ' ToTable(True, "BankCode") keeps distinct bank codes, so a bank with several accounts
            ' for CompID still appears once in the list.
            ddlBank.DataSource = dtAccount.DefaultView.ToTable(True, "BankCode")
            ddlBank.DisplayMember = "BankCode"
            ' Setting Text after binding shows a prompt in place of the first bank; any failure in
            ' this method is shown to the user.
            ddlBank.Text = " --- Select Bank --- "
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region
#Region "Move by Arrow Keys"

    ''' <summary>
    ''' Each arrow press moves every selected control by 5 pixels. While any control is selected
    ''' an arrow key is reported as handled; other keys go on to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Left and Up clamp at 0 in the parent's coordinates. For example, a control at Left 3
        ' moves to 0, not to -2.
        If (keyData = Keys.Left) Then
            For Each ctl As Control In Selectedlist
                If ctl.Left - 5 < 0 Then 'make sure the control no go beyond the container boundry
                    ctl.Left = 0
                Else
                    ctl.Left = ctl.Left - 5
                End If
                ' Left and Up choose the rebuild by type (any Panel), whereas Right and Down below
                ' test for the name pLayout.
                If TypeOf ctl Is Panel Then
                    create_pLayoutblocks()
                Else
                    create_lblblocks(ctl)
                End If
            Next
        End If
        If (keyData = Keys.Right) Then
            For Each ctl As Control In Selectedlist
                If ctl.Name = "pLayout" Then
                    ' The layout panel is bounded by pGrid and the labels by pLayout. For example,
                    ' with pLayout 600 wide, a label 100 wide at Left 498 would reach 503, which
                    ' is over 500, so it stops at 500.
                    If ctl.Left + 5 > pGrid.Width - ctl.Width Then 'make sure the control no go beyond the container boundry
                        ctl.Left = pGrid.Width - ctl.Width
                    Else
                        ctl.Left = ctl.Left + 5
                    End If
                    create_pLayoutblocks()
                Else
                    If ctl.Left + 5 > pLayout.Width - ctl.Width Then 'make sure the control no go beyond the container boundry
                        ctl.Left = pLayout.Width - ctl.Width
                    Else
                        ctl.Left = ctl.Left + 5
                    End If
                    create_lblblocks(ctl)
                End If
            Next
        End If
        If (keyData = Keys.Up) Then
            For Each ctl As Control In Selectedlist
                If ctl.Top - 5 < 0 Then 'make sure the control no go beyond the container boundry
                    ctl.Top = 0
                Else
                    ctl.Top = ctl.Top - 5
                End If
                If TypeOf ctl Is Panel Then
                    create_pLayoutblocks()
                Else
                    create_lblblocks(ctl)
                End If
            Next
        End If
        If (keyData = Keys.Down) Then
            For Each ctl As Control In Selectedlist
                If ctl.Name = "pLayout" Then
                    ' The same far-edge clamp applies vertically: Top never exceeds the container
                    ' height minus the control height.
                    If ctl.Top + 5 > pGrid.Height - ctl.Height Then 'make sure the control no go beyond the container boundry
                        ctl.Top = pGrid.Height - ctl.Height
                    Else
                        ctl.Top = ctl.Top + 5
                    End If
                    create_pLayoutblocks()
                Else
                    If ctl.Top + 5 > pLayout.Height - ctl.Height Then 'make sure the control no go beyond the container boundry
                        ctl.Top = pLayout.Height - ctl.Height
                    Else
                        ctl.Top = ctl.Top + 5
                    End If
                    create_lblblocks(ctl)
                End If
            Next

        End If
        ' Returning True keeps the arrow key from going on to default handling such as moving
        ' focus between controls. With nothing selected, arrows behave normally.
        If (keyData = Keys.Left OrElse keyData = Keys.Right OrElse keyData = Keys.Up OrElse keyData = Keys.Down) AndAlso Selectedlist.Count > 0 Then
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
    ''' <summary>
    ''' This handler relies on KeyPreview, set in Load, to receive Ctrl while a child control has
    ''' focus.
    ''' </summary>
    Private Sub ChequeForm_KeyDown(sender As Object, e As KeyEventArgs)
        ' Holding Ctrl turns on multiple selection.
        If e.KeyCode = Keys.ControlKey Then
            isMultipleSelect = True

        End If
    End Sub

#End Region

    Private Sub btnSelectImage_Click(sender As Object, e As EventArgs) Handles btnSelectImage.Click
        Dim myImage As String
        With objopendialog
            .Filter = "Image files (*.jpg)|*.jpg|All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Import Image"
        End With

        ' The filter lists jpg first and FilterIndex 1 selects it, but the "All files" entry still
        ' lets any file be picked. Non-image files fail in Image.FromFile and end in the Catch.
        If objopendialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            myImage = objopendialog.FileName

            Dim newBgImage As Image = Nothing
            Dim newSetupImage As Image = Nothing
            Try
                ' The file is loaded twice, so bgImage and setupImage are separate objects and
                ' each can be disposed without affecting the other. Both keep the file open until
                ' they are disposed.
                newBgImage = Image.FromFile(myImage)
                newSetupImage = Image.FromFile(myImage)

                ' Cloning a region of a bitmap copy checks that the image can be read into a
                ' Bitmap. The clone is discarded, and any failure reaches the Catch before form
                ' state changes.
                Using myimage1 As New Bitmap(newBgImage)

                    Dim crop As Rectangle
                    ' The crop is kept inside the bitmap, as Bitmap.Clone throws when it leaves it,
                    ' so an image narrower than 500 or shorter than 60 pixels still loads.
                    crop = New Rectangle(0, 0, Math.Min(500, myimage1.Width), Math.Min(60, myimage1.Height))
                    Dim newBitmap As Bitmap = myimage1.Clone(crop, myimage1.PixelFormat)
                    newBitmap.Dispose()
                End Using

                ' The new images are assigned and set on the panel before the old ones are
                ' disposed, so pLayout never holds a disposed background image.
                Dim oldBgImage As Image = bgImage
                Dim oldSetupImage As Image = setupImage
                bgImage = newBgImage
                setupImage = newSetupImage
                pLayout.BackgroundImage = bgImage
                If oldBgImage IsNot Nothing Then oldBgImage.Dispose()
                If oldSetupImage IsNot Nothing Then oldSetupImage.Dispose()
                pLayout.BackgroundImageLayout = ImageLayout.None
                ImagePath = myImage
                isImageChange = True
            Catch ex As Exception
                ' Images already assigned to the fields are not disposed here. This only frees
                ' images from a failed load that never replaced the current ones.
                If newBgImage IsNot Nothing AndAlso newBgImage IsNot bgImage Then newBgImage.Dispose()
                If newSetupImage IsNot Nothing AndAlso newSetupImage IsNot setupImage Then newSetupImage.Dispose()
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub

#Region "Change Font - Right Click"

    ''' <summary>
    ''' This version also sets lblACPay but not lblCompany or lblAuthorizedPerson. mnuAll_Click1 is
    ''' the one bound to mnuAll through Handles.
    ''' </summary>
    Private Sub mnuAll_Click(sender As Object, e As EventArgs)
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblRecipient.Font = FontDialog1.Font
            lblACPay.Font = FontDialog1.Font
            lblAmount.Font = FontDialog1.Font
            ' Every label receives the same Font instance from FontDialog1.
            lblAmountWord2.Font = FontDialog1.Font
            lblAmountWord1.Font = FontDialog1.Font
            lblD1.Font = FontDialog1.Font
            lblD2.Font = FontDialog1.Font
            lblM1.Font = FontDialog1.Font
            lblM2.Font = FontDialog1.Font
            lblY1.Font = FontDialog1.Font
            lblY2.Font = FontDialog1.Font

        End If
    End Sub

    Private Sub mnuAmt_Click(sender As Object, e As EventArgs)
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblAmount.Font = FontDialog1.Font
        End If
    End Sub

    Private Sub mnuAmtinWords_Click(sender As Object, e As EventArgs)
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblAmountWord2.Font = FontDialog1.Font
            lblAmountWord1.Font = FontDialog1.Font
        End If
    End Sub

    Private Sub mnuCDate_Click(sender As Object, e As EventArgs)
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblD1.Font = FontDialog1.Font
            lblD2.Font = FontDialog1.Font
            lblM1.Font = FontDialog1.Font
            lblM2.Font = FontDialog1.Font
            lblY1.Font = FontDialog1.Font
            lblY2.Font = FontDialog1.Font

        End If
    End Sub

    Private Sub mnuRecipient_Click(sender As Object, e As EventArgs)
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblRecipient.Font = FontDialog1.Font
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Any key release clears the flag, not only Ctrl. Releasing another key while Ctrl is still
    ''' held also ends multiple selection.
    ''' </summary>
    Private Sub ChequeForm_KeyUp(sender As Object, e As KeyEventArgs)
        isMultipleSelect = False
    End Sub


    Private Sub chkShowGrid_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkShowGrid.ToggleStateChanged
        If chkShowGrid.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            ' Invalidate makes pGrid_Paint1 redraw the dots. The Else branch paints directly, and
            ' that drawing is not kept, but Paint also clears to white when the grid is off, so
            ' later repaints match.
            pGrid.Invalidate()
        Else
            Dim g As System.Drawing.Graphics = pGrid.CreateGraphics
            g.Clear(Color.White)
            g.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Builds a new buffer the size of pGrid. It clears the buffer to the back colour, sets the
    ''' grid pixels, then draws the previous buffer on top and replaces it. A zero width or height
    ''' makes the Bitmap constructor throw.
    ''' </summary>
    Private Sub SaveSnapshot()

        ' Create the new bitmap and associated graphics object
        ' in here user containter size can be used, instead of any fixed value
        Dim bm As New Bitmap(pGrid.Size.Width, pGrid.Size.Height)
        ' The graphics object kept in m_BufferGraphics always belongs to the newest bitmap, so the
        ' old one is disposed before it is replaced.
        If (m_BufferGraphics IsNot Nothing) Then m_BufferGraphics.Dispose()
        m_BufferGraphics = Graphics.FromImage(bm)

        ' Clear the bitmap
        m_BufferGraphics.Clear(pGrid.BackColor)

        ' Draw the current picture using the buffer.
        DrawGrid(bm)
        ' Draw the most recent rectangle onto the buffer.
        If (m_BufferBitmap IsNot Nothing) Then
            ' The previous buffer is drawn over the fresh grid dots, so its opaque pixels cover
            ' them.
            m_BufferGraphics.DrawImage(m_BufferBitmap, 0, 0)
        End If

        ' Save the new picture.
        If (m_BufferBitmap IsNot Nothing) Then m_BufferBitmap.Dispose()
        m_BufferBitmap = bm
    End Sub

    ' Draw the current selection rectangle onto the buffer.
    Private Sub DrawPicture(ByVal gr As Graphics)
        ' Nothing is drawn until SaveSnapshot has created a buffer at least once.
        If (m_BufferBitmap IsNot Nothing) Then
            gr.DrawImage(m_BufferBitmap, 0, 0)
        End If
    End Sub

    ' Return the selection rectangle given one corner
    ' and the current mouse position.
    Private Function Rect(ByVal pt1 As Point, ByVal pt3 As Point) _
        As Rectangle
        ' Normalizes two corners in any order. For example, (50,40) and (20,70) give X 20, Y 40,
        ' width 30, height 30.
        Return New Rectangle( _
            Math.Min(pt1.X, pt3.X), _
            Math.Min(pt1.Y, pt3.Y), _
            Math.Abs(pt3.X - pt1.X), _
            Math.Abs(pt3.Y - pt1.Y))
    End Function
    Private Sub SnapToGrid(ByRef X As Integer, _
    ByRef Y As Integer)
        ' The division is floating point and CInt rounds halves to even. With a spacing of 10, 25
        ' gives 2.5, which rounds to 2 and snaps to 20, while 35 gives 3.5, which rounds to 4 and
        ' snaps to 40.
        X = GRID_SPACING * CInt(X / GRID_SPACING)
        Y = GRID_SPACING * CInt(Y / GRID_SPACING)
    End Sub
    Private Sub DrawGrid(ByVal bm As Drawing.Bitmap)

        ' Sets one pixel at each grid crossing starting at (0,0): black when the grid is shown and
        ' white when it is hidden. This differs from the blue dots drawn in pGrid_Paint1.
        For y As Integer = 0 To bm.Height - 1 Step GRID_SPACING
            For x As Integer = 0 To bm.Width - 1 Step GRID_SPACING

                If chkShowGrid.ToggleState = Telerik.WinControls.Enumerations.ToggleState.Off Then
                    bm.SetPixel(x, y, Color.White)
                Else
                    bm.SetPixel(x, y, Color.Black)
                End If
            Next
        Next
    End Sub

    Private Sub cboBank_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Choosing a bank is what enables the layout that Load disabled.
        pLayout.Enabled = True
    End Sub

    ''' <summary>
    ''' Applies the chosen font to the fourteen labels except lblLine, which is left with its own
    ''' font.
    ''' </summary>
    Private Sub mnuAll_Click1(sender As Object, e As EventArgs) Handles mnuAll.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblRecipient.Font = FontDialog1.Font
                lblACPay.Font = FontDialog1.Font
                lblAmount.Font = FontDialog1.Font
                lblAmountWord2.Font = FontDialog1.Font
                lblAmountWord1.Font = FontDialog1.Font
                lblD1.Font = FontDialog1.Font
                lblD2.Font = FontDialog1.Font
                lblM1.Font = FontDialog1.Font
                lblM2.Font = FontDialog1.Font
                lblY1.Font = FontDialog1.Font
                lblY2.Font = FontDialog1.Font
                lblCompany.Font = FontDialog1.Font
                lblAuthorizedPerson.Font = FontDialog1.Font

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuAmt_Click1(sender As Object, e As EventArgs) Handles mnuAmt.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblAmount.Font = FontDialog1.Font
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuAuthPerson_Click(sender As Object, e As EventArgs) Handles mnuAuthPerson.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblAuthorizedPerson.Font = FontDialog1.Font
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuAmountinWords_Click(sender As Object, e As EventArgs) Handles mnuAmountinWords.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblAmountWord2.Font = FontDialog1.Font
                lblAmountWord1.Font = FontDialog1.Font
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuDate_Click(sender As Object, e As EventArgs) Handles mnuDate.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblD1.Font = FontDialog1.Font
                lblD2.Font = FontDialog1.Font
                lblM1.Font = FontDialog1.Font
                lblM2.Font = FontDialog1.Font
                lblY1.Font = FontDialog1.Font
                lblY2.Font = FontDialog1.Font

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuRecipient_Click1(sender As Object, e As EventArgs) Handles mnuRecipient.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblRecipient.Font = FontDialog1.Font
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuCompany_Click(sender As Object, e As EventArgs) Handles mnuCompany.Click
        Try
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lblCompany.Font = FontDialog1.Font
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clicking empty grid space drops the whole selection. The blocks are removed before the list
    ''' is cleared, so the removal runs while the old selection is still in place.
    ''' </summary>
    Private Sub pGrid_Click(sender As Object, e As EventArgs) Handles pGrid.Click
        Try
            Remove_PLayout_Blocks()
            remove_pGrid_blocks()
            Selectedlist.Clear()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub pGrid_Paint1(sender As Object, e As PaintEventArgs) Handles pGrid.Paint
        If chkShowGrid.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            ' Only the clip rectangle is redrawn, with blue dots at GRID_SPACING in both
            ' directions.
            ControlPaint.DrawGrid(e.Graphics, e.ClipRectangle, New Size(GRID_SPACING, GRID_SPACING), System.Drawing.Color.Blue)

        Else
            e.Graphics.Clear(Color.White)

        End If
    End Sub

    ''' <summary>
    ''' The background is detached from the panel before bgImage is disposed, so the panel never
    ''' paints a disposed image. setupImage is left as it is.
    ''' </summary>
    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles RadButton1.Click
        ImagePath = ""
        pLayout.BackgroundImage = Nothing
        If bgImage IsNot Nothing Then bgImage.Dispose()
        bgImage = Nothing
    End Sub
End Class
End Namespace
