' Handles the import, export, cancel and delete actions of the cheque layout editor, and resets
' the printed fields to a fixed default layout. Export writes each row of dtAlignmentDetail to a
' Chq_<bank>.xml file as one Control element, and embeds the pLayout background as base64 JPEG
' text. Export All does the same for every bank whose pLayout row has a stored image, reading that
' image from a base64 text file under the startup folder. Import, cancel and delete reload
' dtAlignmentDetail through oBLAlignDetail and then call setup_Cheque, which applies the reloaded
' rows to the layout.
Imports BL
Imports System.IO
Imports Modal
Imports System.Xml
Imports System.Drawing
Imports Telerik.WinControls.UI
Imports System.Drawing.Imaging
Namespace GUI
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Alignment record; in this file only normal_alignment touches it, setting its ControlName.
    ''' </summary>
    Private oAlignDetail As clsAlignmentDetails
    Private ImagePath As String
    ''' <summary>
    ''' Controls currently selected for resizing; btnManual resets it so that it holds only pLayout.
    ''' </summary>
    Private Selectedlist As List(Of Control)
    Dim cr As ControlResize

    ''' <summary>
    ''' Set to "Manual" before save_alignment on delete; the export methods take QuickAlign from
    ''' each table row, not from this field.
    ''' </summary>
    Public QuickAlign As String
    Dim setupImage As Image

    ''' <summary>
    ''' Mirrors chkprintAllCapt: True while the amount-in-words labels are shown in upper case.
    ''' </summary>
    Dim AmtWordCap As Boolean


    ''' <summary>
    ''' Hard-coded default layout: the payee and both amount-in-words lines sit in a left column at
    ''' x=40, and the amount, company, signatory and date digits sit in a right column at x=370,
    ''' each with a 9-point regular Tahoma font.
    ''' </summary>
    Private Sub normal_alignment()
        'Layout
        oAlignDetail.ControlName = "lblACPay"
        lblACPay.Left = 40
        lblACPay.Top = 20
        lblACPay.Width = 105
        lblACPay.Height = 45
        lblACPay.Font = New Font("Tahoma", 9, FontStyle.Regular)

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

        ' Only 3 pixels tall and given no text or font, so it shows as a thin rule rather than a
        ' caption.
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

        ' Each date digit box is 25 wide and the two digits of a pair are 30 apart; the day and
        ' month groups are 35 apart (400 to 435), and the month and year groups are 45 apart (465
        ' to 510).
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

        ' Dropping the background leaves a blank 710 by 255 panel with no cheque picture.
        pLayout.BackgroundImage = Nothing
        pLayout.Left = 50
        pLayout.Top = 20
        pLayout.Width = 710
        pLayout.Height = 255


        'layout
        chkShowGrid.Checked = True

        chksnaptogrid.Checked = True
        ' Emptying these boxes does not resize pLayout: their Leave handlers fail to convert an
        ' empty string and ignore the error.
        UCWidth.TextBox.Text = ""
        UCHeight.TextBox.Text = ""
        ' If a box was checked, unchecking it raises its ToggleStateChanged handler; for
        ' chkprintAllCapt that puts back the placeholder amount-in-words text.
        chkprintAllCapt.Checked = False
        chkstarAmount.Checked = False
        chkstarAmountinWords.Checked = False
        chkstarPayee.Checked = False

    End Sub

  

    ''' <summary>
    ''' Upper-casing changes the current text in place, so unchecking cannot restore the original
    ''' case; it writes the placeholder text back instead, with stars if chkstarAmountinWords is
    ''' checked.
    ''' </summary>
    Private Sub chkprintAllCapt_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkprintAllCapt.ToggleStateChanged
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
    ''' Folder that import searches for templates; both export methods declare local variables of
    ''' the same name, which hide this field.
    ''' </summary>
    Private filepath As String
    ''' <summary>
    ''' Scratch tables for Export All: dtAll holds every exportable row, dtBankCode the banks chosen
    ''' for export, and dtExport one bank's rows at a time.
    ''' </summary>
    Private dtExport As DataTable
    Private dtBankCode As DataTable
    Private dtAll As DataTable
    Private drbankcode As DataRow

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            Try
                ' Presets the dialog's folder; the inner Try ignores any failure here so the
                ' dialog still opens.
                FolderBrowserDialog1.SelectedPath = Application.StartupPath & "\Cheque\ChqTemplate\"
            Catch ex As Exception

            End Try

            ' An empty ImagePath means no cheque image is loaded, so the user must confirm an
            ' export without a picture.
            If ImagePath = "" Then
                If MessageBox.Show("You want to Export Cheque without Cheque Image?", "ValmeRex", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim filepath As String = FolderBrowserDialog1.SelectedPath
                ' The file is named after the selected bank's text, e.g. bank "ABC" gives
                ' Chq_ABC.xml in the chosen folder.
                Dim Xfilepath As String = filepath & "\Chq_" & ddlBank.Text & ".xml"

                Dim settings As New XmlWriterSettings()
                settings.Indent = True

                Using writer As XmlWriter = XmlWriter.Create(Xfilepath, settings)
                    writer.WriteStartDocument()
                    writer.WriteStartElement("Controls")

                    ' Each row becomes one Control element with its children in a fixed order;
                    ' every value goes through ToString, so a DBNull column is written as an empty
                    ' element.
                    For Each item In dtAlignmentDetail.Rows
                        writer.WriteStartElement("Control")
                        writer.WriteElementString("ControlName", item("ControlName").ToString)
                        writer.WriteElementString("Left", item("Left").ToString())
                        writer.WriteElementString("Top", item("Top").ToString)
                        writer.WriteElementString("Width", item("Width").ToString)
                        writer.WriteElementString("Height", item("Height").ToString)
                        writer.WriteElementString("FontName", item("FontName").ToString)
                        writer.WriteElementString("FontSize", item("FontSize").ToString)
                        writer.WriteElementString("Bold", item("Bold").ToString)
                        writer.WriteElementString("Star", item("Star").ToString)
                        writer.WriteElementString("AllCap", item("AllCap").ToString)
                        writer.WriteElementString("ShowGrid", item("ShowGrid").ToString)
                        writer.WriteElementString("Orientation", item("Orientation").ToString)
                        writer.WriteElementString("DateUpdated", item("DateUpdated").ToString)
                        writer.WriteElementString("QuickAlign", item("QuickAlign").ToString)

                        ' Only the pLayout row carries an image, taken from the panel's current
                        ' background rather than from the table; every other row gets an empty
                        ' BgImage so all Control elements have the same children.
                        If item("ControlName").ToString = "pLayout" AndAlso pLayout.BackgroundImage IsNot Nothing Then
                            Dim ms As MemoryStream = New MemoryStream()
                            pLayout.BackgroundImage.Save(ms, ImageFormat.Jpeg)
                            Dim imageBase64 = Convert.ToBase64String(ms.ToArray())
                            writer.WriteElementString("BgImage", imageBase64)
                        Else
                            writer.WriteElementString("BgImage", "")
                        End If

                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    writer.WriteEndDocument()
                End Using
                ' Shown only after the Using block has closed the writer and finished the file.
                MessageBox.Show("Successfully Exported!", "VALMEREX", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try
            Dim fileexists As Boolean = False
            ' Checks for at least one Chq_*.xml in filepath before the import dialog is opened;
            ' with none, only the error message is shown.
            Dim dirinfo As New System.IO.DirectoryInfo(filepath)
            Dim fileItem As IO.FileInfo
            For Each fileItem In dirinfo.GetFiles("Chq_*.xml")
                fileexists = True
            Next
            If fileexists = True Then
                Try
                    ' Releases the current background and setupImage before importing; if
                    ' setupImage was never set, the resulting exception is ignored.
                    pLayout.BackgroundImage = Nothing
                    setupImage.Dispose()
                Catch ex As Exception

                End Try
                FrmChequeImport.ShowDialog()
                ' The placeholder text means no bank is selected, so there is no layout to
                ' rebuild.
                If Not ddlBank.Text = " --- Select Bank --- " Then
                    setup_Cheque()
                End If
            Else
                MessageBox.Show("There is no Cheque Template for import.", "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Runs whether or not a template was found: the selected bank's rows are reloaded and
            ' reapplied, and any failure in this step is ignored.
            Try
                dtAlignmentDetail.Clear()
                dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(ddlBank.Text)
                setup_Cheque()
            Catch ex As Exception
            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
     
    End Sub

    Private Sub btnManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManual.Click
        ' Manual mode: old resize blocks are removed, pLayout becomes the only selection, new
        ' blocks are built for it, and it is registered with cr.
        Remove_PLayout_Blocks()
        Selectedlist.Clear()
        Selectedlist.Add(pLayout)
        create_pLayoutblocks()
        cr.addItem(pLayout)
        rdoManual.IsChecked = True
    End Sub

    Private Sub btnExportAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportAll.Click
        Try
            dtAll.Clear()

            dtExport.Clear()
            ' dtBankCode is rebuilt from nothing, with one BankCode column, on every run.
            dtBankCode.Columns.Clear()
            dtBankCode.Rows.Clear()
            dtBankCode.Columns.Add("BankCode")
            dtAll = oBLAlignDetail.SelectToExport
            For i = 0 To dtAll.Rows.Count - 1
                ' A bank is exported only if its pLayout row has a BgImage that is neither DBNull
                ' nor empty; a bank whose pLayout BgImage is DBNull gets no file.
                If dtAll.Rows(i)("ControlName") = "pLayout" Then
                    ' IsDBNull is tested first, and AndAlso stops evaluation there, so the <>
                    ' comparison never sees a DBNull value.
                    If Not IsDBNull(dtAll.Rows(i)("BgImage")) AndAlso dtAll.Rows(i)("BgImage") <> Nothing Then
                        drbankcode = dtBankCode.NewRow
                        drbankcode(0) = dtAll.Rows(i)("BankCode")
                        dtBankCode.Rows.Add(drbankcode)
                    End If

                End If
            Next
            Try
                FolderBrowserDialog1.SelectedPath = Application.StartupPath & "\Cheque\ChqTemplate\"
            Catch ex As Exception

            End Try


            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim filepath As String = FolderBrowserDialog1.SelectedPath
                For k As Integer = 0 To dtBankCode.Rows.Count - 1
                    dtExport.Clear()
                    ' Each bank's full row set is queried separately, so its file holds every
                    ' control row, not only the pLayout row found above.
                    dtExport = oBLAlignDetail.SelectByBankCode(dtBankCode.Rows(k).Item(0).ToString)
                    Dim Xfilepath As String = filepath & "\Chq_" & dtBankCode.Rows(k).Item(0).ToString & ".xml"

                    Dim settings As New XmlWriterSettings()
                    settings.Indent = True

                    Using writer As XmlWriter = XmlWriter.Create(Xfilepath, settings)
                        writer.WriteStartDocument()
                        writer.WriteStartElement("Controls")

                        For Each item In dtExport.Rows
                            writer.WriteStartElement("Control")
                            writer.WriteElementString("ControlName", item("ControlName").ToString)
                            writer.WriteElementString("Left", item("Left").ToString())
                            writer.WriteElementString("Top", item("Top").ToString)
                            writer.WriteElementString("Width", item("Width").ToString)
                            writer.WriteElementString("Height", item("Height").ToString)
                            writer.WriteElementString("FontName", item("FontName").ToString)
                            writer.WriteElementString("FontSize", item("FontSize").ToString)
                            writer.WriteElementString("Bold", item("Bold").ToString)
                            writer.WriteElementString("Star", item("Star").ToString)
                            writer.WriteElementString("AllCap", item("AllCap").ToString)
                            writer.WriteElementString("ShowGrid", item("ShowGrid").ToString)
                            writer.WriteElementString("Orientation", item("Orientation").ToString)
                            writer.WriteElementString("DateUpdated", item("DateUpdated").ToString)
                            writer.WriteElementString("QuickAlign", item("QuickAlign").ToString)
                            
                            If item("ControlName").ToString = "pLayout" Then

                                Dim ms As MemoryStream = New MemoryStream()
                                ' Here BgImage holds a file name under Cheque\ChequeLogo whose
                                ' content is base64 text; it is decoded, loaded as an image and
                                ' re-encoded as JPEG base64 for the XML.
                                Dim BankImage As String = item("BgImage").ToString

                                Dim setPath As [String] = System.Windows.Forms.Application.StartupPath & "\Cheque\ChequeLogo\" & BankImage

                                Dim sr As StreamReader = New StreamReader(setPath)
                                Dim chqImage As Image = Nothing
                                Try
                                    Dim strs As [String] = sr.ReadToEnd()

                                    Dim bytes As Byte() = Convert.FromBase64String(strs)
                                    chqImage = Image.FromStream(New MemoryStream(bytes))
                                    chqImage.Save(ms, ImageFormat.Jpeg)
                                    Dim imageBase64 = Convert.ToBase64String(ms.ToArray())
                                    writer.WriteElementString("BgImage", imageBase64)
                                Finally
                                    sr.Close()

                                    If chqImage IsNot Nothing Then chqImage.Dispose()
                                End Try
             
                            Else
                                writer.WriteElementString("BgImage", "")
                            End If


                            writer.WriteEndElement()
                        Next
                        writer.WriteEndElement()

                        writer.WriteEndDocument()
                    End Using
                Next

                ' Reports the number of banks selected for export, which equals the number of
                ' files written when no error occurred.
                MessageBox.Show("Total Exported Cheque Template: " & dtBankCode.Rows.Count & vbCrLf & "Destination Folder: " & filepath, "ValmeRex", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("Export failed!")
        End Try

    End Sub

    ''' <summary>
    ''' Delete loads the "Default" bank's rows, applies them through setup_Cheque, sets QuickAlign
    ''' to "Manual" and then calls save_alignment.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If MessageBox.Show("Are you sure you want to delete Cheque Alignment?", "ValmeRex", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                dtAlignmentDetail.Clear()
                dtAlignmentDetail = oBLAlignDetail.SelectByBankCode("Default")
                setup_Cheque()
                QuickAlign = "Manual"
                save_alignment()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
 
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' First resets every field to the hard-coded defaults, then reloads and reapplies the
            ' selected bank's stored alignment; any error is ignored, leaving the form in whatever
            ' state it had reached.
            normal_alignment()

            dtAlignmentDetail.Clear()
            dtAlignmentDetail = oBLAlignDetail.SelectByBankCode(ddlBank.Text)
            Remove_PLayout_Blocks()
            Remove_PLayout_Blocks()
            setup_Cheque()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UCWidth_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UCWidth.Leave
        Try
            ' The Double is narrowed to the Integer width with banker's rounding, e.g. "300.5"
            ' gives 300 and "300.6" gives 301; non-numeric text throws and is ignored.
            pLayout.Width = CDbl(UCWidth.TextBox.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UCHeight_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UCHeight.Leave
        Try
            ' Same conversion as the width box: the text is rounded to a whole height, and input
            ' that cannot be converted leaves pLayout unchanged.
            pLayout.Height = CDbl(UCHeight.TextBox.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lnklblVideo_LinkClicked(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnklblVideo.LinkClicked
        Try
            ' Opens a web page in the default browser; any failure to start it is ignored.
            System.Diagnostics.Process.Start("http://vendor.example/preview-cheque-printing-software.shtml")
        Catch ex As Exception

        End Try


    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Opens an alignment video link in the same way; failures are ignored.
            System.Diagnostics.Process.Start("http://www.vendor.example/dwld/videos/Product-Alignment.mp4")
        Catch ex As Exception

        End Try


    End Sub


End Class

End Namespace
