' Loads a bank's cheque template from XML into the layout designer, and moves the layout panel one
' pixel at a time when the user asks. setup_Cheque reads each Control element and applies its
' position, size, font and option flags to the matching child of pLayout, to fm, to pLayout itself
' or to pGrid. As it does this it sets the checkboxes and radio buttons that mirror those flags.
' It also fills shared form fields such as dateformat, strimg, ImagePath, QuickAlign, tplChq_Left
' and pLeft/pTop. The four nudge handlers then keep pLeft, pRight, pTop and pBottom and their
' labels in step with each move.
Imports System.Drawing.Imaging
Imports Telerik.WinControls
Imports System.Drawing.Drawing2D
Imports Telerik.WinControls.UI
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.IO
Imports System.Xml
Imports BL
Imports ValmeRex.SharedClass
Imports ValmeRex.SharedClass.SharedClass
Namespace ValmeRex
Partial Public Class frmChequeForm
    Inherits System.Windows.Forms.UserControl


#Region "pLayout resize"

    ''' <summary>
    ''' Scales by drawing the whole source into a new width by height bitmap with bicubic
    ''' interpolation, so the aspect ratio is not kept. For example, a 1000x200 logo resized to
    ''' 500x60 is squeezed vertically. The Graphics object is disposed before returning, and the
    ''' caller owns the new image.
    ''' </summary>
    Public Shared Function ResizeImage(ByVal originalImage As Image, ByVal width As Integer, ByVal height As Integer, ByVal format As ImageFormat) As Image
        Dim newImage As Image = New Bitmap(width, height)
        Dim gr As Graphics = Graphics.FromImage(newImage)
        gr.CompositingQuality = CompositingQuality.HighQuality
        gr.SmoothingMode = SmoothingMode.HighQuality
        gr.InterpolationMode = InterpolationMode.HighQualityBicubic
        Dim rect As New Rectangle(0, 0, width, height)
        gr.DrawImage(originalImage, rect)
        gr.Dispose()
        Return newImage
    End Function

    ''' <summary>
    ''' Fills the designer from the selected bank's template. Any exception outside the inner Try
    ''' blocks stops the load partway and shows the exception text.
    ''' </summary>
    Private Sub setup_Cheque()
        Try

            Dim DDate As Date = "01/01/2011"

            Dim doc As XmlDataDocument = New XmlDataDocument()
            Dim fs As System.IO.FileStream
            Dim ControlsList As XmlNodeList
            Dim cpnNodes As XmlNodeList
            Dim counter As Integer
            Dim temp_Name As String
            Dim ctrl As Control
            Dim centAllow As String = ""
            ' No separator is inserted between filepath and the file name, so filepath must
            ' already end with one. For example, bank text ABC opens filepath & "Tpl_ABC.xml". A
            ' missing file throws here and goes straight to the final message box.
            fs = New System.IO.FileStream(String.Concat(filepath, "Tpl_" & ddlBank.Text & ".xml"), IO.FileMode.Open, IO.FileAccess.Read)
            Using fs
                doc.Load(fs)
            End Using     ' the template is read and closed; a save rewrites the same file
            ' Both lists search the whole document. Each Control's child elements are read by
            ' position, not by tag name, so the order of children in the template decides which
            ' value goes where.
            ControlsList = doc.GetElementsByTagName("Control")
            cpnNodes = doc.GetElementsByTagName("CPN")

            ' When several CPN elements exist, only the last one's first child counts.
            For counter = 0 To cpnNodes.Count - 1
                centAllow = cpnNodes(counter).ChildNodes.Item(0).InnerText
            Next

            ' Only the value 1 changes the checkbox, and only to checked. Any other value leaves
            ' it as it was.
            If centAllow = "1" Then
                ckbcentsinnumber.Checked = True
            End If

            Dim lblBorder As Boolean = False
            ' Each template entry is applied in file order. When two entries set the same thing,
            ' such as the grid checkbox from pLayout and from pGrid, the later entry wins.
            For counter = 0 To ControlsList.Count - 1
                ' A Control element with no children makes Item(0) return Nothing, which throws
                ' and ends the whole load.
                temp_Name = ControlsList(counter).ChildNodes.Item(0).InnerText.Trim
                ' Matching is by exact Name among the direct children of pLayout. After the first
                ' match, the Exit For at the end of the block stops the search.
                For Each ctrl In pLayout.Controls
                    If ctrl.Name = temp_Name Then
                        ' The inner text is converted implicitly to Integer. Non-numeric text
                        ' throws and ends the load.
                        ctrl.Left = ControlsList(counter).ChildNodes.Item(1).InnerText
                        ctrl.Top = ControlsList(counter).ChildNodes.Item(2).InnerText
                        ctrl.Width = ControlsList(counter).ChildNodes.Item(3).InnerText
                        ctrl.Height = ControlsList(counter).ChildNodes.Item(4).InnerText
                        ' lblACPay keeps its current font. Its child 14 is read as a show/hide
                        ' flag instead of font data.
                        If ctrl.Name <> "lblACPay" Then

                            ' Child 7 is text compared with a Boolean, so it must convert to
                            ' Boolean, for example True or False. Otherwise the load stops here.
                            ' Children 5 and 6 give the font family and point size.
                            If ControlsList(counter).ChildNodes.Item(7).InnerText = True Then
                                ctrl.Font = New Font(ControlsList(counter).ChildNodes.Item(5).InnerText, CSng(ControlsList(counter).ChildNodes.Item(6).InnerText), FontStyle.Bold)
                            Else
                                ctrl.Font = New Font(ControlsList(counter).ChildNodes.Item(5).InnerText, CSng(ControlsList(counter).ChildNodes.Item(6).InnerText), FontStyle.Regular)
                            End If

                        Else
                            ' A missing child 14 throws, but the error is swallowed here. The
                            ' label and checkbox then keep their previous state.
                            Try

                                If ControlsList(counter).ChildNodes.Item(14).InnerText = "NotShow" Then
                                    lblACPay.Visible = False
                                    chkShowACPayeeOnly.Checked = False
                                Else
                                    lblACPay.Visible = True
                                    chkShowACPayeeOnly.Checked = True
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                        ' Only lblD1 carries the date format, in child 13. A failure inside this
                        ' block is ignored, so the rest of the entry is still applied.
                        Try
                            If ctrl.Name = "lblD1" Then
                                dateformat = ControlsList(counter).ChildNodes.Item(13).InnerText

                                ' Each format shows its own set of month, year and
                                ' separator-related labels. Only Format4 hides lblM1 and lblM2 and
                                ' shows fm and CS. The other branches do not set lblM1 or lblM2 at
                                ' all.
                                If dateformat = "Default" Then
                                    rdoDefaultDate.IsChecked = True
                                    Me.fm.Visible = False
                                    lblM3.Visible = False
                                    lblY3.Visible = False
                                    lblY4.Visible = False
                                    CS.Visible = False
                                ElseIf dateformat = "Format1" Then
                                    rdoDateFormat1.IsChecked = True
                                    Me.fm.Visible = False
                                    lblM3.Visible = False
                                    lblY3.Visible = True
                                    lblY4.Visible = True
                                    CS.Visible = False
                                ElseIf dateformat = "Format2" Then
                                    rdoDateFormat2.IsChecked = True
                                    Me.fm.Visible = False
                                    lblM3.Visible = True
                                    lblY3.Visible = False
                                    lblY4.Visible = False
                                    CS.Visible = False
                                ElseIf dateformat = "Format3" Then
                                    Me.fm.Visible = False
                                    rdoDateFormat3.IsChecked = True
                                    lblM3.Visible = True
                                    lblY3.Visible = True
                                    lblY4.Visible = True
                                    CS.Visible = False
                                ElseIf dateformat = "Format4" Then
                                    Me.fm.Visible = True
                                    rdoDateFormat4.IsChecked = True
                                    lblM1.Visible = False
                                    lblM2.Visible = False
                                    lblM3.Visible = False
                                    lblY3.Visible = True
                                    lblY4.Visible = True
                                    CS.Visible = True
                                Else
                                    ' An unrecognised value is treated as Default, and the shared
                                    ' dateformat is reset to Default so later code sees a known
                                    ' value.
                                    rdoDefaultDate.IsChecked = True
                                    Me.fm.Visible = False
                                    lblM3.Visible = False
                                    lblY3.Visible = False
                                    lblY4.Visible = False
                                    CS.Visible = False
                                    dateformat = "Default"
                                End If

                            End If
                        Catch ex As Exception

                        End Try
                        If ctrl.Name = "lblSeparator1" Then

                            ' The separator character chosen in the template both selects the
                            ' radio button and becomes the text of both separator labels. For
                            ' example, a dash gives rdoDash and the text "-" on both labels.
                            If ControlsList(counter).ChildNodes.Item(14).InnerText = "." Then
                                rdoDot.IsChecked = True
                                Me.lblSeparator1.Visible = True
                                Me.lblSeparator2.Visible = True

                            ElseIf ControlsList(counter).ChildNodes.Item(14).InnerText = "-" Then
                                rdoDash.IsChecked = True
                                Me.lblSeparator1.Visible = True
                                Me.lblSeparator2.Visible = True
                            ElseIf ControlsList(counter).ChildNodes.Item(14).InnerText = "/" Then
                                rdoSlash.IsChecked = True
                                Me.lblSeparator1.Visible = True
                                Me.lblSeparator2.Visible = True
                            Else
                                rdoNone.IsChecked = True
                                Me.lblSeparator1.Visible = False
                                Me.lblSeparator2.Visible = False
                            End If
                            lblSeparator1.Text = ControlsList(counter).ChildNodes.Item(14).InnerText
                            lblSeparator2.Text = ControlsList(counter).ChildNodes.Item(14).InnerText
                        End If
                        If ctrl.Name = "lblAuthorizedPerson" Then
                            ' Child 10 acts as a visibility flag for the authorised person and
                            ' company labels. It keeps the label's Visible state and its checkbox
                            ' in step.
                            If ControlsList(counter).ChildNodes.Item(10).InnerText = True Then
                                chkAuthSignatory.Checked = True
                                lblAuthorizedPerson.Visible = True
                            Else
                                chkAuthSignatory.Checked = False
                                lblAuthorizedPerson.Visible = False
                            End If

                        End If
                        If ctrl.Name = "lblCompany" Then
                            If ControlsList(counter).ChildNodes.Item(10).InnerText = True Then
                                chkCompany.Checked = True
                                lblCompany.Visible = True
                            Else
                                chkCompany.Checked = False
                                lblCompany.Visible = False
                            End If

                        End If

                        ' Child 8 wraps the label's current text in three asterisks on each side.
                        ' For example, 1,000.00 becomes ***1,000.00***. For the amount in words,
                        ' both word lines are wrapped but only the first line's entry is checked.
                        If ControlsList(counter).ChildNodes.Item(8).InnerText = True Then
                            If ctrl.Name = "lblRecipient" Then
                                Me.lblRecipient.Text = "***" & Me.lblRecipient.Text & "***"
                                chkstarPayee.Checked = True

                            ElseIf ctrl.Name = "lblAmount" Then
                                Me.lblAmount.Text = "***" & Me.lblAmount.Text & "***"
                                chkstarAmount.Checked = True

                            ElseIf ctrl.Name = "lblAmountWord1" Then
                                Me.lblAmountWord1.Text = "***" & Me.lblAmountWord1.Text & "***"
                                Me.lblAmountWord2.Text = "***" & Me.lblAmountWord2.Text & "***"
                                chkstarAmountinWords.Checked = True
                            End If
                        End If
                        If ctrl.Name = "lblAmountWord1" Then
                            ' Child 9 can only turn the all-capitals option on. A false value
                            ' leaves the checkbox as it was.
                            If ControlsList(counter).ChildNodes.Item(9).InnerText = True Then
                                chkprintAllCapt.Checked = True
                            End If
                        End If

                        ' This check runs for every matched control, not just the signature label.
                        ' Non-Ultimate editions therefore hide the signature controls on every
                        ' match.
                        If SoftwareType = "Ultimate" Then
                            If ctrl.Name = "lblDigitalSignature" Then
                                ' Child 17 holds the signature image as Base64 text. An empty
                                ' value leaves the label untouched. Text that is not valid Base64
                                ' throws and ends the load.
                                Dim sign As String = ControlsList(counter).ChildNodes.Item(17).InnerText
                                If sign <> String.Empty Then
                                    Dim enSign As Byte() = Convert.FromBase64String(sign)
                                    Me.lblDigitalSignature.BackgroundImage = Image.FromStream(New MemoryStream(enSign))
                                    Me.lblDigitalSignature.BackgroundImageLayout = ImageLayout.Stretch
                                    Me.lblDigitalSignature.Text = ""
                                    Me.lblDigitalSignature.Visible = True
                                    Me.chkuploadsign.Checked = True

                                End If
                            End If
                            ' This is an exact, case-sensitive comparison with the upper-case text
                            ' TRUE. Any other value disables uploading but leaves an already
                            ' loaded signature in place.
                            If allowSignature = "TRUE" Then
                                chkuploadsign.Enabled = True
                                btnSignUpload.Enabled = True
                            Else
                                chkuploadsign.Enabled = False
                                btnSignUpload.Enabled = False
                            End If
                        Else
                            lblDigitalSignature.Visible = False
                            chkuploadsign.Visible = False
                            btnSignUpload.Visible = False

                        End If

                        Exit For
                    End If
                Next

                ' These checks run whether or not a pLayout child matched, because fm and pLayout
                ' are placed by name directly.
                If temp_Name = "fm" Then
                    Me.fm.Left = ControlsList(counter).ChildNodes.Item(1).InnerText
                    Me.fm.Top = ControlsList(counter).ChildNodes.Item(2).InnerText
                    Me.fm.Width = ControlsList(counter).ChildNodes.Item(3).InnerText
                    Me.fm.Height = ControlsList(counter).ChildNodes.Item(4).InnerText
                End If
                ' The saved panel width and height are copied into the size inputs as text, and
                ' also applied to the panel itself.
                If temp_Name = "pLayout" Then
                    Me.UCWidth.TextBox.Text = ControlsList(counter).ChildNodes.Item(3).InnerText ' Panel Width
                    Me.UCHeight.TextBox.Text = ControlsList(counter).ChildNodes.Item(4).InnerText ' Panel Height
                    Me.pLayout.Left = ControlsList(counter).ChildNodes.Item(1).InnerText
                    Me.pLayout.Top = ControlsList(counter).ChildNodes.Item(2).InnerText
                    Me.pLayout.Width = ControlsList(counter).ChildNodes.Item(3).InnerText
                    Me.pLayout.Height = ControlsList(counter).ChildNodes.Item(4).InnerText

                    ' For pLayout, child 14 names a logo file under the application's
                    ' Cheque\ChequeLogo folder. That file holds Base64 text, which is decoded into
                    ' the background image.
                    If ControlsList(counter).ChildNodes.Item(14).InnerText <> "" Then
                        Try
                            strimg = ControlsList(counter).ChildNodes.Item(14).InnerText
                            Dim logoPath As String = System.Windows.Forms.Application.StartupPath() & "\Cheque\ChequeLogo\" & strimg
                            Dim sr As StreamReader
                            sr = New StreamReader(logoPath)
                            Dim logoBase64 As String = sr.ReadToEnd()
                            sr.Close()
                            Dim CryptoKey As String = ""
                            Dim logoBytes As Byte() = Convert.FromBase64String(logoBase64)
                            setupImage = Image.FromStream(New MemoryStream(logoBytes))

                            Dim _image As New Bitmap(setupImage)
                            _image.Dispose()

                            Dim _rect As New Rectangle(0, 0, 500, 60)
                            Me.pLayout.BackgroundImage = setupImage
                            Me.pLayout.BackgroundImageLayout = ImageLayout.Stretch
                            ImagePath = ControlsList(counter).ChildNodes.Item(14).InnerText
                        Catch ex As Exception
                            Me.pLayout.BackgroundImage = Nothing
                            ImagePath = ""

                        End Try
                    Else
                        ' With no logo name, ImagePath is not cleared here, unlike in the failure
                        ' path above.
                        Me.pLayout.BackgroundImage = Nothing
                        strimg = ""
                    End If
                    Me.pLayout.BackgroundImageLayout = ImageLayout.Stretch
                    If ControlsList(counter).ChildNodes.Item(10).InnerText = True Then
                        chkShowGrid.Checked = True
                    Else
                        chkShowGrid.Checked = False
                    End If
                    ' Only the exact code L means landscape. Anything else, including empty text,
                    ' selects portrait.
                    If ControlsList(counter).ChildNodes.Item(11).InnerText = "L" Then
                        rdoLandscape.IsChecked = True
                    Else
                        rdoPotriat.IsChecked = True
                    End If
                    ' Children 15 and 16 are offsets added on top of the saved position. Integer
                    ' plus numeric text adds numerically, so Left 10 with offset 5 gives 15. The
                    ' same offset also becomes tplChq_Left, pLeft and the label "Left: 5".
                    pLayout.Left = pLayout.Left + ControlsList(counter).ChildNodes.Item(15).InnerText
                    pLayout.Top = pLayout.Top + ControlsList(counter).ChildNodes.Item(16).InnerText

                    tplChq_Left = ControlsList(counter).ChildNodes.Item(15).InnerText
                    tplChq_Top = ControlsList(counter).ChildNodes.Item(16).InnerText
                    pLeft = ControlsList(counter).ChildNodes.Item(15).InnerText
                    pTop = ControlsList(counter).ChildNodes.Item(16).InnerText

                    lblLeft.Text = "Left: " & pLeft
                    lblTop.Text = "Top: " & pTop
                End If
                If temp_Name = "pGrid" Then
                    If ControlsList(counter).ChildNodes.Item(10).InnerText = True Then
                        chkShowGrid.Checked = True
                    Else
                        chkShowGrid.Checked = False
                    End If

                    ' The quick-align code is stored even when it matches none of the six cases.
                    ' In that case the label and buttons are left unchanged.
                    QuickAlign = ControlsList(counter).ChildNodes.Item(13).InnerText

                    If ControlsList(counter).ChildNodes.Item(13).InnerText = "TL" Then

                        lblQuickAlign.Text = "Current Setting is Top Left"
                        btnNewTopLeft.ButtonElement.ForeColor = Color.Red
                    ElseIf ControlsList(counter).ChildNodes.Item(13).InnerText = "TR" Then

                        lblQuickAlign.Text = "Current Setting is Top Right"
                        btnNewTopRight.ButtonElement.ForeColor = Color.Red

                    ElseIf ControlsList(counter).ChildNodes.Item(13).InnerText = "CL" Then

                        lblQuickAlign.Text = "Current Setting is Center Left"
                        btnNewCenterLeft.ButtonElement.ForeColor = Color.Red

                    ElseIf ControlsList(counter).ChildNodes.Item(13).InnerText = "CR" Then

                        lblQuickAlign.Text = "Current Setting is Center Right"
                        btnNewCenterRight.ButtonElement.ForeColor = Color.Red

                    ElseIf ControlsList(counter).ChildNodes.Item(13).InnerText = "BL" Then

                        lblQuickAlign.Text = "Current Setting is Bottom Left"
                        btnNewBottomLeft.ButtonElement.ForeColor = Color.Red
                    ElseIf ControlsList(counter).ChildNodes.Item(13).InnerText = "BR" Then

                        lblQuickAlign.Text = "Current Setting is Bottom Right"
                        btnNewBottomRight.ButtonElement.ForeColor = Color.Red
                    End If

                End If


            Next

            ' This runs only after every entry has been applied, so it sees the final QuickAlign.
            ' The panel becomes visible only on a successful load.
            change_QLBtnImage()
            pLayout.Visible = True
        Catch ex As Exception

            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the panel, the settings tab and the preview, save, cancel and delete buttons
    ''' together, switching the form from viewing to editing.
    ''' </summary>
    Private Sub Edit_Cheque()
        pLayout.Enabled = True
        tbSetting.Enabled = True
        btnPreview.Enabled = True
        btnSave.Enabled = True
        btnCancel.Enabled = True
        btnDelete.Enabled = True
    End Sub
    ''' <summary>
    ''' The selection is reset to hold only pLayout before the blocks are rebuilt, so the new blocks
    ''' surround the whole panel.
    ''' </summary>
    Private Sub btnManual_Click(sender As Object, e As EventArgs)
        Remove_PLayout_Blocks()
        Selectedlist.Clear()
        Selectedlist.Add(pLayout)
        create_pLayoutblocks()
        cr.addItem(Me.pLayout)
    End Sub

    ''' <summary>
    ''' Moves pLayout one pixel left but never past zero. Reaching that edge only clamps the panel
    ''' and changes no counter.
    ''' </summary>
    Private Sub btnNewLeft_Click(sender As Object, e As EventArgs) Handles btnNewLeft.Click
        Try
            'panel move left
            If (Me.pLayout.Left - 1 < 0) Then
                Me.pLayout.Left = 0
            Else
                ' Moving left adds one to pLeft and, while pRight is positive, takes one off
                ' pRight. For example, pLeft 2 and pRight 1 become pLeft 3 and pRight 0. A
                ' negative pRight skips both branches, so the panel does not move.
                If (Me.pRight = 0) Then


                    Me.pLayout.Left = Me.pLayout.Left - 1
                    pLeft = pLeft + 1
                    lblLeft.Text = "Left: " & Me.pLeft

                ElseIf (pRight > 0) Then
                    Me.pLayout.Left = Me.pLayout.Left - 1
                    pLeft = pLeft + 1
                    lblLeft.Text = "Left: " & Me.pLeft
                    pRight = pRight - 1
                    Me.lblRight.Text = "Right: " & Me.pRight

                End If
                If pLeft = 0 Then
                    lblLeft.Text = "Left: " & Me.pLeft
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Moves the panel up by one pixel. It clamps at zero and adds one to pTop, taking one off
    ''' pBottom only while pBottom is positive. A negative pBottom means no move.
    ''' </summary>
    Private Sub btnNewTop_Click(sender As Object, e As EventArgs) Handles btnNewTop.Click
        Try
            'panel move up
            If (Me.pLayout.Top - 1 < 0) Then
                Me.pLayout.Top = 0
            Else
                If (pBottom = 0) Then
                    Me.pLayout.Top = Me.pLayout.Top - 1
                    pTop = pTop + 1
                    Me.lblTop.Text = "Top: " & Me.pTop
                ElseIf (pBottom > 0) Then
                    Me.pLayout.Top = Me.pLayout.Top - 1
                    pTop = pTop + 1
                    Me.lblTop.Text = "Top: " & Me.pTop
                    pBottom = pBottom - 1
                    Me.lblBottom.Text = "Bottom: " & Me.pBottom

                End If
                If pBottom = 0 Then
                    Me.lblBottom.Text = "Bottom:  " & Me.pBottom
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The right limit is pGrid's width minus the panel's width, which keeps the panel inside
    ''' pGrid. For example, grid 800 and panel 700 cap Left at 100.
    ''' </summary>
    Private Sub btnNewRight_Click(sender As Object, e As EventArgs) Handles btnNewRight.Click
        Try
            'panel move right
            If (Me.pLayout.Left + 1 > Me.pGrid.Width - Me.pLayout.Width) Then
                Me.pLayout.Left = Me.pGrid.Width - Me.pLayout.Width
            Else
                ' This mirrors the left move. pRight gains one, and pLeft loses one while it is
                ' positive, so pLeft 3 and pRight 0 become pLeft 2 and pRight 1.
                If (pLeft = 0) Then
                    Me.pLayout.Left = Me.pLayout.Left + 1
                    pRight = pRight + 1
                    Me.lblRight.Text = "Right: " & Me.pRight
                ElseIf (pLeft > 0) Then
                    Me.pLayout.Left = Me.pLayout.Left + 1
                    pRight = pRight + 1
                    Me.lblRight.Text = "Right: " & Me.pRight
                    pLeft = pLeft - 1
                    Me.lblLeft.Text = "Left: " & Me.pLeft

                End If
                If pLeft = 0 Then
                    lblLeft.Text = "Left: " & Me.pLeft
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Moving down clamps at pGrid's height minus the panel's height. Otherwise it adds one to
    ''' pBottom and takes one off pTop while pTop is positive. As in the other handlers, errors are
    ''' ignored silently.
    ''' </summary>
    Private Sub btnNewBottom_Click(sender As Object, e As EventArgs) Handles btnNewBottom.Click
        Try
            'panel move down
            If (Me.pLayout.Top + 1 > Me.pGrid.Height - Me.pLayout.Height) Then
                Me.pLayout.Top = Me.pGrid.Height - Me.pLayout.Height
            ElseIf (pTop = 0) Then
                Me.pLayout.Top = Me.pLayout.Top + 1
                pBottom = pBottom + 1
                Me.lblBottom.Text = "Bottom: " & Me.pBottom
            ElseIf (pTop > 0) Then

                Me.pLayout.Top = Me.pLayout.Top + 1
                pBottom = pBottom + 1
                Me.lblBottom.Text = "Bottom: " & Me.pBottom
                pTop = pTop - 1
                Me.lblTop.Text = "Top: " & Me.pTop
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
End Namespace
