' Holds part of the cheque layout designer form. It resets the preview labels and layout panel to
' default positions and toggles capitals in the amount-in-words labels. It imports templates
' through a dialog and turns stored Tpl_ template XML into Chq_ export files, one bank at a time
' or all at once. It also nudges the layout panel one pixel at a time while keeping left and right
' counters. The methods share form-level state such as filepath, xmlfilepath, ImagePath,
' QuickAlign, pLeft, pRight, AmtWordCap and dtExport, so changes to one handler can shift what
' another reads.
#Region " Imports "

Imports ValmeRex.SubMain
Imports System.Net.Mail

Imports System.IO
Imports Modal.Modal
Imports Modal.ModalProperty
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports Telerik.WinControls.Enumerations
Imports System.Runtime.Serialization.Formatters.Binary

Imports System.Xml
Imports System.Drawing.Drawing2D

#End Region

Namespace ValmeRex
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Puts the cheque preview back to a fixed default design: each label gets hard-coded position,
    ''' size, placeholder text and a Tahoma 9 font, the digital signature is hidden, and the layout
    ''' panel loses its background and becomes 710 x 255 at (50, 20). The option controls are reset
    ''' at the end, so calling this also discards any star, capital and size settings the user had
    ''' entered.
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

        ' The two amount-in-words lines sit 33 px apart (133 and 166), matching the gap between
        ' the recipient and the first line. The second line shares its Top of 166 with lblAmount
        ' on the right-hand side.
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

        ' The six 25 px boxes form three pairs. Inside each pair the gap is 5 px (370 ends at 395,
        ' next starts at 400). Between the first and second pair it is 10 px (425 to 435), and
        ' between the second and third pair it is 20 px (490 to 510).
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

        ' Only position and font are set for the signature label. Its size is left as it was, and
        ' it is hidden until something else makes it visible.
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

        ' Option controls are reset after the labels. Their change handlers, such as
        ' chkprintAllCapt_ToggleStateChanged, may rewrite label text when these values flip.
        chkShowGrid.Checked = True
        UCWidth.TextBox.Text = ""
        UCHeight.TextBox.Text = ""
        chkprintAllCapt.Checked = False
        chkstarAmount.Checked = False
        chkstarAmountinWords.Checked = False
        chkstarPayee.Checked = False
        rdoDefaultDate.IsChecked = True

        ' All six quick-align buttons get the same foreground colour, RGB (21, 66, 139).
        btnNewBottomLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        btnNewBottomRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        btnNewCenterLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        btnNewCenterRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        btnNewTopLeft.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)
        btnNewTopRight.ButtonElement.ForeColor = Color.FromArgb(21, 66, 139)

    End Sub

#Region "Set Image Resizing Quality"
    ''' <summary>
    ''' Stretches the whole source image into a new width x height bitmap using high-quality bicubic
    ''' drawing, without keeping the aspect ratio. For example, 1000 x 400 drawn into 710 x 255
    ''' scales x by 0.71 and y by 0.6375. The Graphics object is disposed by Using, but the caller
    ''' owns both the returned bitmap and the original. The format argument is not used in the
    ''' drawing.
    ''' </summary>
    Public Shared Function ResizeImage(ByVal originalImage As Image, ByVal width As Integer, ByVal height As Integer, format As ImageFormat) As Image
        Dim newImage As Image = New Bitmap(width, height)
        Using gr As Graphics = Graphics.FromImage(newImage)
        gr.CompositingQuality = CompositingQuality.HighQuality
        gr.SmoothingMode = SmoothingMode.HighQuality
        gr.InterpolationMode = InterpolationMode.HighQualityBicubic

        Dim rect As Rectangle = New Rectangle(0, 0, width, height)
        gr.DrawImage(originalImage, rect)
        End Using
        Return newImage
    End Function
#End Region

    ''' <summary>
    ''' When checked, the current text of both amount-in-words labels is upper-cased and AmtWordCap
    ''' is set to True. When unchecked, the original casing can't be recovered from the upper-cased
    ''' text. So the labels are rewritten from fixed placeholder strings instead, using the starred
    ''' form if chkstarAmountinWords is checked, and AmtWordCap becomes False.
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

    Private Sub btnImport_Click_1(sender As System.Object, e As System.EventArgs) Handles btnImport.Click
        Try
            Dim fileexists As Boolean = False
            Dim dirinfo As New IO.DirectoryInfo(filepath)

            ' The loop only records that at least one Chq_*.xml file exists in filepath; no file
            ' is opened here.
            For Each fileItem As System.IO.FileInfo In dirinfo.GetFiles("Chq_*.xml")
                fileexists = True

            Next

            If fileexists = True Then

                ' The background is detached from pLayout before setupImage is disposed, so the
                ' panel never paints a disposed image. The empty Catch lets the import go on when
                ' setupImage was never created.
                Try

                    pLayout.BackgroundImage = Nothing
                    setupImage.Dispose()
                Catch ex As Exception

                End Try

                ' After the import dialog closes, the cheque is rebuilt only if a real bank is
                ' selected, meaning the combo no longer shows its placeholder text.
                FrmChequeImport.ShowDialog()
                If Not ddlBank.Text = " --- Select Bank --- " Then
                    setup_Cheque()
                End If

            Else
                MessageBox.Show("There is no Cheque Template for import.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' setup_Cheque is run again here in every case, including when no template was found,
            ' and any error it raises is ignored.
            Try
                setup_Cheque()
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds Chq_&lt;bank&gt;.xml in a user-chosen folder from Tpl_&lt;bank&gt;.xml in
    ''' xmlfilepath. Every child except slot 14 is copied as is. Slot 14 (BgImage) is filled from
    ''' the live form instead of the template. Any exception, from a missing template to a short
    ''' Control node, ends the export with a message box.
    ''' </summary>
    Private Sub btnExport_Click_1(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        Try
            Try
                ' Only sets the folder the dialog starts in; a failure here is ignored and the
                ' dialog opens wherever it would by default.
                FolderBrowserDialog1.SelectedPath = Application.StartupPath & "\Cheque\ChqTemplate\"

            Catch ex As Exception

            End Try

            ' An empty ImagePath means no cheque image is loaded. The user must confirm exporting
            ' without one, and answering No leaves before any file is touched.
            If ImagePath = "" Then

                If MessageBox.Show("You want to Export Cheque without Cheque Image?", appName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Exit Sub
                End If
            End If


            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim selected As String = FolderBrowserDialog1.SelectedPath
                ' The bank combo text goes straight into the file name. Characters that are
                ' invalid in a path make XmlWriter.Create throw, and the outer Catch reports it.
                Dim xmlfile As String = selected & "\Chq_" & ddlBank.Text & ".xml"

                Dim xmlws As New XmlWriterSettings
                xmlws.Indent = True
                Dim doc As New XmlDataDocument
                ' With no resolver, Load does not fetch external DTDs or entities the template may
                ' reference.
                doc.XmlResolver = Nothing
                ' The template is opened read-only and closed before writing starts. If
                ' Tpl_<bank>.xml is missing, FileNotFoundException goes to the outer Catch.
                Using fstream As New FileStream(xmlfilepath & "Tpl_" & ddlBank.Text & ".xml", FileMode.Open, FileAccess.Read)
                    doc.Load(fstream)
                End Using
                Dim Node As XmlNodeList = doc.GetElementsByTagName("Control")

                ' XmlWriter.Create overwrites any existing Chq_ file of the same name without
                ' asking.
                Using writer As XmlWriter = XmlWriter.Create(xmlfile, xmlws)
                    writer.WriteStartDocument()
                    writer.WriteStartElement("Controls")

                    ' Template children are read by position, not by name, so every Control in the
                    ' Tpl_ file must keep the order ControlName, Left, Top, ... DigitalSign, with
                    ' at least 18 children. If a child is missing, InnerText on Nothing throws and
                    ' the outer Catch ends the export and shows the error.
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

                        ' Only the pLayout row carries image data. The panel's current background
                        ' is re-encoded as JPEG, which is lossy, and stored as Base64. An empty
                        ' string is written when there is no background.
                        If Node.Item(i).ChildNodes.Item(0).InnerText = "pLayout" Then
                            Dim ms As New IO.MemoryStream
                            If Not pLayout.BackgroundImage Is Nothing Then
                                pLayout.BackgroundImage.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                                writer.WriteElementString("BgImage", Convert.ToBase64String(ms.ToArray()))
                            Else
                                writer.WriteElementString("BgImage", "")
                            End If
                        ElseIf Node.Item(i).ChildNodes.Item(0).InnerText = "lblACPay" Then
                            ' For lblACPay the BgImage slot stores its current visibility as
                            ' "Show" or "NotShow" rather than an image.
                            If lblACPay.Visible = True Then
                                writer.WriteElementString("BgImage", "Show")
                            Else

                                writer.WriteElementString("BgImage", "NotShow")
                            End If
                        ElseIf Node.Item(i).ChildNodes.Item(0).InnerText = "lblSeparator1" Or Node.Item(i).ChildNodes.Item(0).InnerText = "lblSeparator2" Then
                            ' Both separator rows take their value from lblSeparator1's text, so
                            ' the two separators always export the same string.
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
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnManual_Click(sender As System.Object, e As System.EventArgs)
        Remove_PLayout_Blocks()
        Selectedlist.Clear()
        Selectedlist.Add(pLayout)
        create_pLayoutblocks()
        cr.addItem(pLayout)
    End Sub

    ''' <summary>
    ''' Exports every account's template in one pass. First it collects into dtExport a (BankCode,
    ''' FilePath) row for each account in dvAccount whose Tpl_&lt;code&gt;.xml exists in filepath.
    ''' Then it converts each one into Chq_&lt;code&gt;.xml in the chosen folder. Unlike btnExport,
    ''' slot 14 here comes from the stored template, not from the live form.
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
                ' The pattern is an exact file name, so each account yields zero or one match
                ' unless its code contains wildcard characters. Accounts without a template are
                ' skipped silently.
                For Each fileItem As System.IO.FileInfo In dirinfo.GetFiles("Tpl_" & dvAccount.Rows.Item(i)(0).ToString & ".xml")
                    templateFile = fileItem.Name
                    templatePath = fileItem.FullName

                    drbankcode = dtExport.NewRow
                    ' The code is the text between "Tpl_" and the first dot. "Tpl_ABC.xml" gives
                    ' Substring(4, 7 - 4) = "ABC". A code containing a dot, such as "A.B", is cut
                    ' at that dot and becomes "A".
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

                ' One document object is reused for every bank, so it is emptied first and each
                ' template is read fresh from xmlfilepath. Note that the list above was built from
                ' filepath.
                For j = 0 To dtExport.Rows.Count - 1
                    doc.RemoveAll()
                    Using fstream As New FileStream(xmlfilepath & "Tpl_" & dtExport.Rows(j)(0).ToString & ".xml", FileMode.Open, FileAccess.Read)
                        doc.Load(fstream)
                    End Using
                    Dim Node As XmlNodeList = doc.GetElementsByTagName("Control")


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
                                ' For pLayout, child 14 is treated as a file name under
                                ' Cheque\ChequeLogo whose text content is Base64 image data. It is
                                ' decoded, re-saved as JPEG and encoded to Base64 again. Invalid
                                ' Base64 or a missing logo file throws. The outer Catch then stops
                                ' the remaining banks, and files already written stay on disk.
                                If Not Node.Item(i).ChildNodes.Item(14).InnerText = "" Then
                                    Dim ms As New IO.MemoryStream
                                    Dim strimage As String = Node.Item(i).ChildNodes.Item(14).InnerText

                                    Dim logoPath As String = Application.StartupPath & "\Cheque\ChequeLogo\" & strimage
                                    Dim Base64String As String
                                    Using objReader As New System.IO.StreamReader(logoPath)
                                        Base64String = objReader.ReadToEnd()
                                    End Using
                                    Using memStream As MemoryStream = New MemoryStream(Convert.FromBase64String(Base64String))
                                        Using logoImage As Image = Image.FromStream(memStream)
                                            logoImage.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                                        End Using
                                    End Using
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


                            ' Each Control written here has 17 children, ending with Chq_Top;
                            ' template child 17 is not read in this loop.
                            writer.WriteElementString("Chq_Left", Node.Item(i).ChildNodes.Item(15).InnerText)
                            writer.WriteElementString("Chq_Top", Node.Item(i).ChildNodes.Item(16).InnerText)


                            writer.WriteEndElement()
                        Next

                        writer.WriteEndElement()
                        writer.WriteEndDocument()


                    End Using

                Next

                ' The count reported is the number of rows in dtExport, meaning the templates
                ' found in the first pass.
                MessageBox.Show("Total Templates Exported: " & dtExport.Rows.Count & vbCrLf & "Destination Folder: " & selected, appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the cheque offsets Chq_Left and Chq_Top from the first row of dtChq_LRTB. An empty
    ''' table, a missing column or a non-numeric value raises an error that is swallowed, leaving
    ''' both values as they were.
    ''' </summary>
    Private Sub Cancel_ChqAdjust()
        Try


            Chq_Left = CInt(dtChq_LRTB.Rows(0)("Chq_Left"))
            Chq_Top = CInt(dtChq_LRTB.Rows(0)("Chq_Top"))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The typed width is parsed through CDbl and then CInt, so "710.6" becomes 711, and CInt
    ''' rounds halves to even (710.5 becomes 710). After the resize the panel is re-snapped using
    ''' the stored QuickAlign code. Any other code, including empty, leaves its position alone.
    ''' Blank or non-numeric text throws before the width changes, and the error is ignored.
    ''' </summary>
    Private Sub UCWidth_Leave(sender As System.Object, e As System.EventArgs) Handles UCWidth.Leave
        Try
            pLayout.Width = CInt(CDbl(UCWidth.TextBox.Text))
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
    ''' Parses the height the same way as the width, but it does not re-run the quick alignment. Bad
    ''' input leaves the height unchanged.
    ''' </summary>
    Private Sub UCHeight_Leave(sender As System.Object, e As System.EventArgs) Handles UCHeight.Leave
        Try
            pLayout.Height = CInt(CDbl(UCHeight.TextBox.Text))
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens a web page with the system's default handler. Any failure to start it, such as no
    ''' registered browser, is ignored.
    ''' </summary>
    Private Sub lnklblVideo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            Process.Start("http://vendor.example/preview-cheque-printing-software.shtml")

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens a video link with the system's default handler; errors are ignored.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            Process.Start("http://www.vendor.example/dwld/videos/Layout-Alignment.mp4")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves the layout panel 1 px left and counts the move in pLeft, while taking one off pRight
    ''' if it is positive. With pLeft 0, pRight 2 and Left 30, the result is Left 29, pLeft 1,
    ''' pRight 1. At Left 0 the panel is clamped and the counters stay unchanged. A negative pRight
    ''' matches neither branch, so nothing moves.
    ''' </summary>
    Private Sub btnNewLeft_Click(sender As System.Object, e As System.EventArgs) Handles btnNewLeft.Click
        Try

            If pLayout.Left - 1 < 0 Then
                pLayout.Left = 0
            Else
                If pRight = 0 Then
                    pLayout.Left = pLayout.Left - 1
                    pLeft = pLeft + 1
                    lblLeft.Text = "Left: " & pLeft
                ElseIf pRight > 0 Then
                    pLayout.Left = pLayout.Left - 1
                    pLeft = pLeft + 1
                    lblLeft.Text = "Left: " & pLeft

                    pRight = pRight - 1
                    lblRight.Text = "Right: " & pRight
                End If

                ' pLeft can only be 0 here if it was -1 before the increment; the label is then
                ' rewritten to show 0.
                If pLeft = 0 Then
                    lblLeft.Text = "Left: " & pLeft
                End If

            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of btnNewLeft_Click. The panel moves 1 px right, pRight goes up, and pLeft goes down
    ''' if it is positive. The right edge is clamped so the panel stays inside pGrid. With grid
    ''' width 760 and panel width 710, Left stops at 50.
    ''' </summary>
    Private Sub btnNewRight_Click(sender As System.Object, e As System.EventArgs) Handles btnNewRight.Click
        Try

            If pLayout.Left + 1 > pGrid.Width - pLayout.Width Then
                pLayout.Left = pGrid.Width - pLayout.Width
            Else
                If pLeft = 0 Then
                    pLayout.Left = pLayout.Left + 1
                    pRight = pRight + 1
                    lblRight.Text = "Right: " & pRight
                ElseIf pLeft > 0 Then
                    pLayout.Left = pLayout.Left + 1
                    pRight = pRight + 1
                    lblRight.Text = "Right: " & pRight

                    pLeft = pLeft - 1
                    ' While moving right, the remaining pLeft is shown with a minus sign prefix,
                    ' so pLeft 3 appears as "Left: -3".
                    lblLeft.Text = "Left: -" & pLeft
                End If

                ' Once pLeft reaches 0, the label is rewritten without the prefix. For example,
                ' pLeft 1 moving right shows "Left: 0" rather than "Left: -0".
                If pLeft = 0 Then
                    lblLeft.Text = "Left: " & pLeft
                End If

            End If


        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
