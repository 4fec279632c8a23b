' Loads and saves a cheque print layout for each bank. setup_Cheque applies stored rows from
' dtAlignmentDetail to the labels inside pLayout, to pLayout itself and to the option controls.
' btnSave_Click captures the quick-align choice, writes each control's bounds and font back
' through oBLAlignDetail.DBUpdate, and returns the form to a view-only state. Rows are keyed by
' control name, so the names written in save_alignment must match the Name of the controls that
' setup_Cheque finds in pLayout.Controls. The panel background travels as a base64 text file in
' the startup folder's Cheque\ChequeLogo directory, written on save and decoded on load;
' check_quickalign must run before save_alignment, which reads Me.QuickAlign.
Imports BL
Imports Telerik.WinControls

Namespace GUI
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    Private Sub setup_Cheque()
        ' Any exception ends setup with the error shown, leaving the remaining rows and QuickAlign
        ' unapplied.
        Try

            ' Rows whose DateUpdated equals this value leave lblShow unchanged; any other date
            ' replaces its text.
            Dim StaticDate As Date = "01/01/2011"
            Dim ItIsAlign As Boolean = False

            ''''''''''''''''Alignment''''''''''''''''''''''''
            For i As Integer = 0 To dtAlignmentDetail.Rows.Count - 1
                ItIsAlign = False
                ' Only direct children of pLayout are searched. The first control whose Name
                ' equals column 1 of the row takes the row's bounds and font, then Exit For stops
                ' the search. A row that names no child, such as pLayout or pGrid, falls through
                ' to the checks below.
                For Each c As Control In pLayout.Controls

                    If c.Name = dtAlignmentDetail.Rows(i)(1) Then

                        ' The control is a child of pLayout, so these values are positions inside
                        ' the panel, not on the form.
                        c.Left = CInt(dtAlignmentDetail.Rows(i)("Left"))
                        c.Top = CInt(dtAlignmentDetail.Rows(i)("Top"))
                        c.Width = CInt(dtAlignmentDetail.Rows(i)("Width"))
                        c.Height = CInt(dtAlignmentDetail.Rows(i)("Height"))

                        If dtAlignmentDetail.Rows(i)("Bold") = True Then
                            ' The font is rebuilt from the stored name and size. A non-bold row
                            ' gets the regular style, so any other style the label had is
                            ' replaced.
                            c.Font = New System.Drawing.Font(dtAlignmentDetail.Rows(i)("FontName").ToString, CSng(dtAlignmentDetail.Rows(i)("FontSize")), FontStyle.Bold)
                        Else
                            c.Font = New System.Drawing.Font(dtAlignmentDetail.Rows(i)("FontName").ToString, CSng(dtAlignmentDetail.Rows(i)("FontSize")))
                        End If

                        ' Star wraps the current text in three asterisks on each side and ticks
                        ' the matching checkbox. For the amount in words, both lines are wrapped,
                        ' but only the lblAmountWord1 row triggers this, so a Star on the
                        ' lblAmountWord2 row alone changes nothing.
                        If dtAlignmentDetail.Rows(i)("Star") = True Then
                            If c.Name = "lblRecipient" Then
                                lblRecipient.Text = "***" & lblRecipient.Text & "***"
                                chkstarPayee.Checked = True
                            ElseIf c.Name = "lblAmount" Then
                                lblAmount.Text = "***" & lblAmount.Text & "***"
                                chkstarAmount.Checked = True
                            ElseIf c.Name = "lblAmountWord1" Then
                                lblAmountWord1.Text = "***" & lblAmountWord1.Text & "***"
                                lblAmountWord2.Text = "***" & lblAmountWord2.Text & "***"
                                chkstarAmountinWords.Checked = True
                            End If
                        End If
                        ' All-caps is read only from the lblAmountWord1 row; the lblAmountWord2
                        ' row's AllCap is ignored here, although save_alignment writes the same
                        ' value to both.
                        If c.Name = "lblAmountWord1" Then
                            If dtAlignmentDetail.Rows(i)("AllCap") = True Then
                                chkprintAllCapt.Checked = True
                            End If
                        End If


                        ' Every matched row with a date other than StaticDate rewrites the
                        ' message, so the last such row in table order decides the date shown.
                        If CDate(dtAlignmentDetail.Rows(i)("DateUpdated")) <> StaticDate Then lblShow.Text = "This profile was last edited on " & dtAlignmentDetail.Rows(i)("DateUpdated")

                        Exit For
                    End If
                Next
                ' pLayout is the container, not one of its children, so its row is handled here
                ' after the child search finds no match. Example: a row with Width 800 and Height
                ' 350 puts 800 and 350 into the two size boxes and resizes the panel to 800 by
                ' 350.
                If dtAlignmentDetail.Rows(i)(1).ToString = "pLayout" Then
                    UCWidth.TextBox.Text = dtAlignmentDetail.Rows(i)("Width").ToString
                    UCHeight.TextBox.Text = dtAlignmentDetail.Rows(i)("Height").ToString
                    pLayout.Left = CInt(dtAlignmentDetail.Rows(i)("Left"))
                    pLayout.Top = CInt(dtAlignmentDetail.Rows(i)("Top"))
                    pLayout.Width = CInt(dtAlignmentDetail.Rows(i)("Width"))
                    pLayout.Height = CInt(dtAlignmentDetail.Rows(i)("Height"))

                    If dtAlignmentDetail.Rows(i)("BgImage").ToString <> "" Then
                        Try


                            ' strimg is set before the file is read, so it keeps the stored name
                            ' even if loading fails below; only ImagePath is cleared in that case.
                            Me.strimg = dtAlignmentDetail.Rows(i)("BgImage").ToString()

                            Dim filename As String = System.Windows.Forms.Application.StartupPath & "\Cheque\ChequeLogo\" & Me.strimg
                            Dim fs As System.IO.StreamReader
                            Dim img2 As System.Drawing.Bitmap

                            ' The file holds the image as base64 text, the same form
                            ' save_alignment writes, so it is read whole and decoded to bytes
                            ' before the image is built.
                            fs = New System.IO.StreamReader(filename)
                            Dim base64 As String = fs.ReadToEnd()
                            fs.Close()
                            Dim strnew As String = ""
                            Dim imgbyte As Byte() = Convert.FromBase64String(base64)
                            ' The MemoryStream is left open because an image created by
                            ' Image.FromStream needs its stream for as long as the image is used,
                            ' and setupImage becomes the panel background below.
                            Me.setupImage = System.Drawing.Image.FromStream(New System.IO.MemoryStream(imgbyte))
                            img2 = New System.Drawing.Bitmap(Me.setupImage)
                            Dim cloneRect As New Rectangle(0, 0, Math.Min(500, img2.Width), Math.Min(60, img2.Height))
                            Dim cloneBmp As System.Drawing.Bitmap = img2.Clone(cloneRect, img2.PixelFormat)
                            cloneBmp.Dispose()
                            img2.Dispose()
                            pLayout.BackgroundImage = Me.setupImage
                            pLayout.BackgroundImageLayout = ImageLayout.None
                            Me.ImagePath = dtAlignmentDetail.Rows(i)("BgImage").ToString()
                        Catch ex As Exception
                            ' A read, decode or image error leaves the panel without a background
                            ' instead of ending setup.
                            pLayout.BackgroundImage = Nothing
                            Me.ImagePath = ""
                        End Try
                    Else
                        ' An empty BgImage means no background; ImagePath is not touched on this
                        ' path.
                        pLayout.BackgroundImage = Nothing
                        Me.strimg = ""
                    End If
                    pLayout.BackgroundImageLayout = ImageLayout.None
                    ' ShowGrid is applied from both the pLayout row and the pGrid row, so
                    ' whichever comes later in the table sets the checkbox. save_alignment writes
                    ' False for pLayout and the checkbox state for pGrid, so the saved choice
                    ' survives when the pGrid row is later.
                    If dtAlignmentDetail.Rows(i)("ShowGrid") = True Then
                        chkShowGrid.Checked = True
                    Else
                        chkShowGrid.Checked = False
                    End If
                    ' Only L selects landscape; P, an empty value or any other code selects
                    ' portrait.
                    If dtAlignmentDetail.Rows(i)("Orientation") = "L" Then
                        rdoLandscape.IsChecked = True
                    Else
                        rdoPotriat.IsChecked = True
                    End If
                End If
                If dtAlignmentDetail.Rows(i)(1).ToString = "pGrid" Then
                    If dtAlignmentDetail.Rows(i)("ShowGrid") = True Then
                        chkShowGrid.Checked = True
                    Else
                        chkShowGrid.Checked = False
                    End If
                End If

            Next

            ' QuickAlign is read from the first row only. With an empty table Rows(0) throws, the
            ' outer Catch shows it, and pLayout is not made visible. A code outside the listed
            ' ones leaves the radio buttons untouched.
            If dtAlignmentDetail.Rows(0)("QuickAlign").ToString = "Manual" Then
                rdoManual.IsChecked = True
            ElseIf dtAlignmentDetail.Rows(0)("QuickAlign").ToString = "TL" Then
                rdoTopLeft.IsChecked = True
            ElseIf dtAlignmentDetail.Rows(0)("QuickAlign").ToString = "TC" Then
                rdoTopCentre.IsChecked = True
            ElseIf dtAlignmentDetail.Rows(0)("QuickAlign").ToString = "TR" Then
                rdoTopRight.IsChecked = True
            ElseIf dtAlignmentDetail.Rows(0)("QuickAlign").ToString = "CL" Then
                rdoCenterLeft.IsChecked = True
            ElseIf dtAlignmentDetail.Rows(0)("QuickAlign").ToString = "CR" Then
                rdoCenterRight.IsChecked = True
            ElseIf dtAlignmentDetail.Rows(0)("QuickAlign").ToString = "BL" Then
                rdoBottomLeft.IsChecked = True
            ElseIf dtAlignmentDetail.Rows(0)("QuickAlign").ToString = "BC" Then
                rdoBottomCenter.IsChecked = True
            ElseIf dtAlignmentDetail.Rows(0)("QuickAlign").ToString = "BR" Then
                rdoBottomRight.IsChecked = True
            End If

            ' The panel is shown only after all rows and the quick-align code have been applied
            ' without error.
            pLayout.Visible = True


        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            check_quickalign()

            ' If save_alignment throws, the Catch below shows the error instead of the success
            ' message and the screen stays in edit mode. Rows written before the failure stay written.
            save_alignment()

            MessageBox.Show("Cheque Alignment is saved successfully.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' After a full save the editing aids are removed and the form switches to view mode:
            ' settings and layout are locked, Save and Cancel are disabled, and Edit, Preview,
            ' Delete and Close are enabled.
            remove_pGrid_blocks()
            Remove_PLayout_Blocks()

            tbSetting.Enabled = False

            pLayout.Enabled = False

            btnEdit.Enabled = True
            btnPreview.Enabled = True
            btnDelete.Enabled = True
            btnCancel.Enabled = False
            btnSave.Enabled = False
            btnClose.Enabled = True

        Catch ex As Exception
            ' Only the message text is shown here, while setup_Cheque shows the full exception.
            MessageBox.Show(ex.Message, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The radio buttons are tested in a fixed order, and the first checked one sets the code.
    ''' These are the same codes setup_Cheque maps back to the buttons. If none is checked,
    ''' Me.QuickAlign keeps its previous value.
    ''' </summary>
    Private Sub check_quickalign()
        If rdoManual.IsChecked = True Then
            Me.QuickAlign = "Manual"
        ElseIf rdoTopLeft.IsChecked = True Then
            Me.QuickAlign = "TL"
        ElseIf rdoTopCentre.IsChecked = True Then
            Me.QuickAlign = "TC"
        ElseIf rdoTopRight.IsChecked = True Then
            Me.QuickAlign = "TR"
        ElseIf rdoCenterLeft.IsChecked = True Then
            Me.QuickAlign = "CL"
        ElseIf rdoCenterRight.IsChecked = True Then
            Me.QuickAlign = "CR"
        ElseIf rdoBottomLeft.IsChecked = True Then
            Me.QuickAlign = "BL"
        ElseIf rdoBottomCenter.IsChecked = True Then
            Me.QuickAlign = "BC"
        ElseIf rdoBottomRight.IsChecked = True Then
            Me.QuickAlign = "BR"
        End If
    End Sub

    ''' <summary>
    ''' Writes one record per control through the single shared oAlignDetail object, so any property
    ''' not assigned before a DBUpdate call keeps the value from the record before it. Example: the
    ''' lblLine record gets no font, Star or AllCap assignment, so it carries lblAmountWord2's font,
    ''' Me.AmtWordStar and Me.AmtWordCap; pGrid carries lblY2's font and pLayout's BgImage.
    ''' Reordering these blocks changes what those fields hold.
    ''' </summary>
    Private Sub save_alignment()
        ' Quick-align and orientation set here ride along on every record, and the pLayout block
        ' sets them again from the same sources. If neither orientation button is checked, the
        ' previous Orientation value stays.
        oAlignDetail.QuickAlign = Me.QuickAlign
        If rdoPotriat.IsChecked = True Then
            oAlignDetail.Orientation = "P"
        ElseIf rdoLandscape.IsChecked = True Then
            oAlignDetail.Orientation = "L"
        End If


        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblACPay"
        oAlignDetail.Left = lblACPay.Left
        oAlignDetail.Top = lblACPay.Top
        oAlignDetail.Width = lblACPay.Width
        oAlignDetail.Height = lblACPay.Height
        oAlignDetail.FontName = lblACPay.Font.Name
        ' Font sizes are stored as whole numbers. CInt rounds to the nearest integer, with halves
        ' going to the even number, so 8.25 saves as 8, 9.75 as 10 and 10.5 as 10, and
        ' setup_Cheque then builds a font of that rounded size.
        oAlignDetail.FontSize = CInt(lblACPay.Font.Size)
        oAlignDetail.FontBold = lblACPay.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = False
        oAlignDetail.AllCap = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblRecipient"
        oAlignDetail.Left = lblRecipient.Left
        oAlignDetail.Top = lblRecipient.Top
        oAlignDetail.Width = lblRecipient.Width
        oAlignDetail.Height = lblRecipient.Height
        oAlignDetail.FontName = lblRecipient.Font.Name
        oAlignDetail.FontSize = CInt(lblRecipient.Font.Size)
        oAlignDetail.FontBold = lblRecipient.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = chkstarPayee.Checked
        oAlignDetail.AllCap = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblAmountWord1"
        oAlignDetail.Left = lblAmountWord1.Left
        oAlignDetail.Top = lblAmountWord1.Top
        oAlignDetail.Width = lblAmountWord1.Width
        oAlignDetail.Height = lblAmountWord1.Height
        oAlignDetail.FontName = lblAmountWord1.Font.Name
        oAlignDetail.FontSize = CInt(lblAmountWord1.Font.Size)
        oAlignDetail.FontBold = lblAmountWord1.Font.Bold
        oAlignDetail.BgImage = ""    ''not in use
        ' Both amount-in-words lines take Star and AllCap from the form fields Me.AmtWordStar and
        ' Me.AmtWordCap, not from chkstarAmountinWords or chkprintAllCapt.
        oAlignDetail.Star = Me.AmtWordStar
        oAlignDetail.AllCap = Me.AmtWordCap
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblAmountWord2"
        oAlignDetail.Left = lblAmountWord2.Left
        oAlignDetail.Top = lblAmountWord2.Top
        oAlignDetail.Width = lblAmountWord2.Width
        oAlignDetail.Height = lblAmountWord2.Height
        oAlignDetail.FontName = lblAmountWord2.Font.Name
        oAlignDetail.FontSize = CInt(lblAmountWord2.Font.Size)
        oAlignDetail.FontBold = lblAmountWord2.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = Me.AmtWordStar
        oAlignDetail.AllCap = Me.AmtWordCap
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblLine"
        oAlignDetail.Left = Me.lblLine.Left
        oAlignDetail.Top = Me.lblLine.Top
        oAlignDetail.Width = Me.lblLine.Width
        oAlignDetail.Height = Me.lblLine.Height
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblAmount"
        oAlignDetail.Left = lblAmount.Left
        oAlignDetail.Top = lblAmount.Top
        oAlignDetail.Width = lblAmount.Width
        oAlignDetail.Height = lblAmount.Height
        oAlignDetail.FontName = lblAmount.Font.Name
        oAlignDetail.FontSize = CInt(lblAmount.Font.Size)
        oAlignDetail.FontBold = lblAmount.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        ' AllCap is not set here, so the lblAmount record keeps Me.AmtWordCap carried through the
        ' lblLine record.
        oAlignDetail.Star = chkstarAmount.Checked
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)


        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblCompany"
        oAlignDetail.Left = Me.lblCompany.Left
        oAlignDetail.Top = Me.lblCompany.Top
        oAlignDetail.Width = Me.lblCompany.Width
        oAlignDetail.Height = Me.lblCompany.Height
        oAlignDetail.FontName = Me.lblCompany.Font.Name
        oAlignDetail.FontSize = CInt(Me.lblCompany.Font.Size)
        oAlignDetail.FontBold = Me.lblCompany.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = False
        ' ShowGrid is not assigned for lblCompany or lblAuthorizedPerson; it stays False from the
        ' lblAmount record.
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblAuthorizedPerson"
        oAlignDetail.Left = Me.lblAuthorizedPerson.Left
        oAlignDetail.Top = Me.lblAuthorizedPerson.Top
        oAlignDetail.Width = Me.lblAuthorizedPerson.Width
        oAlignDetail.Height = Me.lblAuthorizedPerson.Height
        oAlignDetail.FontName = Me.lblAuthorizedPerson.Font.Name
        oAlignDetail.FontSize = CInt(Me.lblAuthorizedPerson.Font.Size)
        oAlignDetail.FontBold = Me.lblAuthorizedPerson.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblD1"
        oAlignDetail.Left = Me.lblD1.Left
        oAlignDetail.Top = Me.lblD1.Top
        oAlignDetail.Width = Me.lblD1.Width
        oAlignDetail.Height = Me.lblD1.Height
        oAlignDetail.FontName = Me.lblD1.Font.Name
        oAlignDetail.FontSize = CInt(Me.lblD1.Font.Size)
        oAlignDetail.FontBold = Me.lblD1.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblD2"
        oAlignDetail.Left = Me.lblD2.Left
        oAlignDetail.Top = Me.lblD2.Top
        oAlignDetail.Width = Me.lblD2.Width
        oAlignDetail.Height = Me.lblD2.Height
        oAlignDetail.FontName = Me.lblD2.Font.Name
        oAlignDetail.FontSize = CInt(Me.lblD2.Font.Size)
        oAlignDetail.FontBold = Me.lblD2.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblM1"
        oAlignDetail.Left = Me.lblM1.Left
        oAlignDetail.Top = Me.lblM1.Top
        oAlignDetail.Width = Me.lblM1.Width
        oAlignDetail.Height = Me.lblM1.Height
        oAlignDetail.FontName = Me.lblM1.Font.Name
        oAlignDetail.FontSize = CInt(Me.lblM1.Font.Size)
        oAlignDetail.FontBold = Me.lblM1.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblM2"
        oAlignDetail.Left = Me.lblM2.Left
        oAlignDetail.Top = Me.lblM2.Top
        oAlignDetail.Width = Me.lblM2.Width
        oAlignDetail.Height = Me.lblM2.Height
        oAlignDetail.FontName = Me.lblM2.Font.Name
        oAlignDetail.FontSize = CInt(Me.lblM2.Font.Size)
        oAlignDetail.FontBold = Me.lblM2.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)


        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblY1"
        oAlignDetail.Left = Me.lblY1.Left
        oAlignDetail.Top = Me.lblY1.Top
        oAlignDetail.Width = Me.lblY1.Width
        oAlignDetail.Height = Me.lblY1.Height
        oAlignDetail.FontName = Me.lblY1.Font.Name
        oAlignDetail.FontSize = CInt(Me.lblY1.Font.Size)
        oAlignDetail.FontBold = Me.lblY1.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "lblY2"
        oAlignDetail.Left = Me.lblY2.Left
        oAlignDetail.Top = Me.lblY2.Top
        oAlignDetail.Width = Me.lblY2.Width
        oAlignDetail.Height = Me.lblY2.Height
        oAlignDetail.FontName = Me.lblY2.Font.Name
        oAlignDetail.FontSize = CInt(Me.lblY2.Font.Size)
        oAlignDetail.FontBold = Me.lblY2.Font.Bold
        oAlignDetail.BgImage = ""  ''not in use
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)


        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "pLayout"
        ' The pLayout record holds the panel size that setup_Cheque puts back into the width and
        ' height boxes, plus the background file name, orientation and quick-align code.
        oAlignDetail.Left = pLayout.Left
        oAlignDetail.Top = pLayout.Top
        oAlignDetail.Width = pLayout.Width
        oAlignDetail.Height = pLayout.Height
        If pLayout.BackgroundImage IsNot Nothing Then


            Try
                Try


                    ' The image file is rewritten only after the background has changed; otherwise
                    ' strimg keeps the name loaded by setup_Cheque, and that name is saved again.
                    ' Errors here pass unchanged through both Catch blocks to btnSave_Click.
                    If isImageChange = True Then

                        ' The file name comes from the bank text, so bank ABC writes
                        ' Cheque_ABC.txt. An earlier file of that name is deleted first, so
                        ' OpenOrCreate starts from an empty file.
                        Dim patht As String = System.Windows.Forms.Application.StartupPath & "\Cheque\ChequeLogo\Cheque_" & ddlBank.Text & ".txt"
                        ' strimg names the new file before it is written; a failed write below
                        ' ends the save before this name reaches the database.
                        strimg = "Cheque_" & ddlBank.Text & ".txt"
                        Dim filestreamt As IO.FileStream
                        Dim streamwritert As IO.StreamWriter

                        If IO.File.Exists(patht) Then
                            IO.File.Delete(patht)
                        End If

                        filestreamt = New IO.FileStream(patht, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                        streamwritert = New IO.StreamWriter(filestreamt)
                        Dim ms As New System.IO.MemoryStream

                        ' The background is re-encoded as JPEG and written as base64 text, the
                        ' format setup_Cheque decodes.
                        pLayout.BackgroundImage.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                        streamwritert.Write(Convert.ToBase64String(ms.ToArray()))

                        streamwritert.Close()
                        filestreamt.Close()

                    End If
                Catch ex As Exception
                    Throw
                End Try
            Catch ex As Exception
                Throw
            End Try

        Else
            ' No background saves an empty BgImage, which setup_Cheque reads as no image.
            strimg = ""

        End If


        oAlignDetail.BgImage = Me.strimg
        oAlignDetail.Star = False
        oAlignDetail.ShowGrid = False

        If rdoPotriat.IsChecked = True Then
            oAlignDetail.Orientation = "P"
        ElseIf rdoLandscape.IsChecked = True Then
            oAlignDetail.Orientation = "L"
        End If

        oAlignDetail.DateUpdated = Now.Date
        oAlignDetail.QuickAlign = Me.QuickAlign
        oBLAlignDetail.DBUpdate(oAlignDetail)


        oAlignDetail.BankCode = ddlBank.Text
        oAlignDetail.ControlName = "pGrid"
        oAlignDetail.Left = pGrid.Left
        oAlignDetail.Top = pGrid.Top
        oAlignDetail.Width = pGrid.Width
        oAlignDetail.Height = pGrid.Height
        ' pGrid is the only record whose ShowGrid follows chkShowGrid; every other record writes
        ' False.
        oAlignDetail.ShowGrid = chkShowGrid.Checked
        oAlignDetail.DateUpdated = Now.Date
        oBLAlignDetail.DBUpdate(oAlignDetail)

        ' This line is reached only when every record and the image file were written. A failed
        ' save therefore leaves the flag set, and the next save writes the file again.
        Me.isImageChange = False
    End Sub

End Class
End Namespace
