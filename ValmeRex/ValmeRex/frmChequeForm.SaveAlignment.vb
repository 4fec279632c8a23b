' Saves the cheque layout for the bank picked in ddlBank as an XML template file. The template
' holds one Control record per label or panel, giving its position, size, font and per-field
' options. save_alignment reads the live geometry of each control and several form-level fields
' (QuickAlign, dateformat, AmtWordStar, AmtWordCap, Chq_Left, Chq_Top, strimg, isImageChange) and
' streams everything through one XmlWriter in a fixed order. A changed pLayout background image is
' saved to a separate Base64 text file and only its name goes into the template, while the
' signature image is embedded as Base64 inside the template itself. CalculateTopLeft is called
' just before the pLayout record, and the change flags are cleared only once the whole file has
' been written.
Imports System.IO
Imports System.Xml

Namespace ValmeRex
Partial Public Class frmChequeForm
    Inherits System.Windows.Forms.UserControl


#Region " Saving Alignment "
    ''' <summary>
    ''' Builds the whole template in one pass. It writes a Controls root holding twenty-four Control
    ''' records, then a CPN element between the CS and pLayout records, with both background-image
    ''' side files and signature encoding handled inline. Every value passed to WriteElementString
    ''' that is not already a String (Integer positions, Single font sizes, Boolean flags, the Date)
    ''' is turned into text by Visual Basic's implicit conversion, so its textual form follows the
    ''' current culture rather than an invariant XML format.
    ''' </summary>
    Private Sub save_alignment()
        Try
            ' Stays empty when neither orientation option is selected, and that empty value is
            ' then written into the Orientation element of every record.
            Dim fileOrientation As String
            fileOrientation = ""
            ' The bank name is glued straight onto filepath, so filepath must already end with a
            ' path separator. For example, with ddlBank.Text "ABC" the result is filepath &
            ' "Tpl_ABC.xml". Saving again for the same bank replaces that file.
            Dim strFileName As String = filepath & "Tpl_" & ddlBank.Text & ".xml"
            Dim settings As New XmlWriterSettings()
            ' Indentation only changes the layout of the text, putting each element on its own
            ' line; the element content is the same either way.
            settings.Indent = True
            ' Portrait gives "P" and Landscape gives "L". The single letter is copied unchanged
            ' into every record below, so each record repeats the page orientation.
            If rdoPotriat.IsChecked = True Then
                fileOrientation = "P"
            ElseIf rdoLandscape.IsChecked = True Then
                fileOrientation = "L"
            End If
            ' Creating the writer from a path replaces any existing file of that name. Leaving the
            ' Using block disposes the writer, which flushes and closes the file. If an exception
            ' escapes part way through, the file keeps only the records written so far.
            Using writer As XmlWriter = XmlWriter.Create(strFileName, settings)
                writer.WriteStartDocument()
                ' Root element. It stays open until the end of the record list, so every record
                ' and the CPN element below are its children.
                writer.WriteStartElement("Controls")
                ' Every Control record has the same eighteen children in the same order:
                ' ControlName through DigitalSign. Only a few slots differ between records: Star,
                ' AllCap and ShowGrid, QuickAlign for lblD1, BgImage, the Chq offsets and
                ' DigitalSign. Anything that reads the template back sees this one shape for all
                ' records.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblACPay")
                ' Left, Top, Width and Height are the control's current pixel geometry relative to
                ' its parent, taken at the moment of saving.
                writer.WriteElementString("Left", lblACPay.Left)
                writer.WriteElementString("Top", lblACPay.Top)
                writer.WriteElementString("Width", lblACPay.Width)
                writer.WriteElementString("Height", lblACPay.Height)
                writer.WriteElementString("FontName", lblACPay.Font.Name)
                ' Font.Size is a Single, so a size such as 9.75 is written with the culture's
                ' decimal separator; under a comma-decimal culture it becomes "9,75".
                writer.WriteElementString("FontSize", lblACPay.Font.Size)
                ' Boolean values are written as the words "True" or "False", not as 1 or 0.
                writer.WriteElementString("Bold", lblACPay.Font.Bold)
                ' This label has no star, all-caps or grid options, so all three are fixed to
                ' False.
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                ' Now.Date drops the time of day. Every record in one save gets the same date,
                ' unless the save happens to run across midnight.
                writer.WriteElementString("DateUpdated", Now.Date)
                ' The same QuickAlign value is repeated in every record except lblD1, whose slot
                ' carries dateformat instead.
                writer.WriteElementString("QuickAlign", QuickAlign)
                ' For this record only, the BgImage slot holds a show or hide marker driven by
                ' chkShowACPayeeOnly rather than an image name.
                If chkShowACPayeeOnly.Checked = True Then
                    writer.WriteElementString("BgImage", "Show")
                Else
                    writer.WriteElementString("BgImage", "NotShow")
                End If
                ' Only the pLayout and lblDigitalSignature records carry real offsets; every other
                ' record writes zero here.
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                ' Left empty in every record except lblDigitalSignature, which may carry the
                ' Base64 signature image.
                writer.WriteElementString("DigitalSign", "")
                ' Each WriteStartElement must be paired with a WriteEndElement. An unpaired one
                ' would nest the following records inside this one.
                writer.WriteEndElement()

                ' Payee record; identical in shape to the one above.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblRecipient")
                writer.WriteElementString("Left", lblRecipient.Left)
                writer.WriteElementString("Top", lblRecipient.Top)
                writer.WriteElementString("Width", lblRecipient.Width)
                writer.WriteElementString("Height", lblRecipient.Height)
                writer.WriteElementString("FontName", lblRecipient.Font.Name)
                writer.WriteElementString("FontSize", lblRecipient.Font.Size)
                writer.WriteElementString("Bold", lblRecipient.Font.Bold)
                ' The star option for the payee comes straight from the chkstarPayee checkbox.
                writer.WriteElementString("Star", chkstarPayee.Checked)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' First of the two amount-in-words lines.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmountWord1")
                writer.WriteElementString("Left", lblAmountWord1.Left)
                writer.WriteElementString("Top", lblAmountWord1.Top)
                writer.WriteElementString("Width", lblAmountWord1.Width)
                writer.WriteElementString("Height", lblAmountWord1.Height)
                writer.WriteElementString("FontName", lblAmountWord1.Font.Name)
                writer.WriteElementString("FontSize", lblAmountWord1.Font.Size)
                writer.WriteElementString("Bold", lblAmountWord1.Font.Bold)
                ' Both amount-in-words records take their star and all-caps options from the same
                ' two fields, so the two lines always save the same settings.
                writer.WriteElementString("Star", AmtWordStar)
                writer.WriteElementString("AllCap", AmtWordCap)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' Second amount-in-words line; it copies AmtWordStar and AmtWordCap exactly as the
                ' first line does.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmountWord2")
                writer.WriteElementString("Left", lblAmountWord2.Left)
                writer.WriteElementString("Top", lblAmountWord2.Top)
                writer.WriteElementString("Width", lblAmountWord2.Width)
                writer.WriteElementString("Height", lblAmountWord2.Height)
                writer.WriteElementString("FontName", lblAmountWord2.Font.Name)
                writer.WriteElementString("FontSize", lblAmountWord2.Font.Size)
                writer.WriteElementString("Bold", lblAmountWord2.Font.Bold)
                writer.WriteElementString("Star", AmtWordStar)
                writer.WriteElementString("AllCap", AmtWordCap)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' The line record has all three options fixed to False.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblLine")
                writer.WriteElementString("Left", lblLine.Left)
                writer.WriteElementString("Top", lblLine.Top)
                writer.WriteElementString("Width", lblLine.Width)
                writer.WriteElementString("Height", lblLine.Height)
                writer.WriteElementString("FontName", lblLine.Font.Name)
                writer.WriteElementString("FontSize", lblLine.Font.Size)
                writer.WriteElementString("Bold", lblLine.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' Numeric amount record.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmount")
                writer.WriteElementString("Left", lblAmount.Left)
                writer.WriteElementString("Top", lblAmount.Top)
                writer.WriteElementString("Width", lblAmount.Width)
                writer.WriteElementString("Height", lblAmount.Height)
                writer.WriteElementString("FontName", lblAmount.Font.Name)
                writer.WriteElementString("FontSize", lblAmount.Font.Size)
                writer.WriteElementString("Bold", lblAmount.Font.Bold)
                ' Star for the numeric amount comes from chkstarAmount, separate from the
                ' amount-in-words setting.
                writer.WriteElementString("Star", chkstarAmount.Checked)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' Company record; its ShowGrid slot is driven by its own checkbox.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblCompany")
                writer.WriteElementString("Left", lblCompany.Left)
                writer.WriteElementString("Top", lblCompany.Top)
                writer.WriteElementString("Width", lblCompany.Width)
                writer.WriteElementString("Height", lblCompany.Height)
                writer.WriteElementString("FontName", lblCompany.Font.Name)
                writer.WriteElementString("FontSize", lblCompany.Font.Size)
                writer.WriteElementString("Bold", lblCompany.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                ' ShowGrid here reflects chkCompany rather than the main grid checkbox, which is
                ' saved only with pGrid.
                writer.WriteElementString("ShowGrid", chkCompany.Checked)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' Authorised-person record.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAuthorizedPerson")
                writer.WriteElementString("Left", lblAuthorizedPerson.Left)
                writer.WriteElementString("Top", lblAuthorizedPerson.Top)
                writer.WriteElementString("Width", lblAuthorizedPerson.Width)
                writer.WriteElementString("Height", lblAuthorizedPerson.Height)
                writer.WriteElementString("FontName", lblAuthorizedPerson.Font.Name)
                writer.WriteElementString("FontSize", lblAuthorizedPerson.Font.Size)
                writer.WriteElementString("Bold", lblAuthorizedPerson.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                ' ShowGrid here reflects chkAuthSignatory.
                writer.WriteElementString("ShowGrid", chkAuthSignatory.Checked)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' First of the date-part records: D1 and D2, then M1 to M3, then Y1 to Y4, each
                ' saved with its own geometry.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblD1")
                writer.WriteElementString("Left", lblD1.Left)
                writer.WriteElementString("Top", lblD1.Top)
                writer.WriteElementString("Width", lblD1.Width)
                writer.WriteElementString("Height", lblD1.Height)
                writer.WriteElementString("FontName", lblD1.Font.Name)
                writer.WriteElementString("FontSize", lblD1.Font.Size)
                writer.WriteElementString("Bold", lblD1.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                ' For lblD1 only, the QuickAlign slot carries dateformat instead of QuickAlign.
                ' The date format is therefore stored once, in this record, and a reader must take
                ' it from lblD1.
                writer.WriteElementString("QuickAlign", dateformat)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' From here on the date-part records go back to storing QuickAlign in that slot.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblD2")
                writer.WriteElementString("Left", lblD2.Left)
                writer.WriteElementString("Top", lblD2.Top)
                writer.WriteElementString("Width", lblD2.Width)
                writer.WriteElementString("Height", lblD2.Height)
                writer.WriteElementString("FontName", lblD2.Font.Name)
                writer.WriteElementString("FontSize", lblD2.Font.Size)
                writer.WriteElementString("Bold", lblD2.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblM1")
                writer.WriteElementString("Left", lblM1.Left)
                writer.WriteElementString("Top", lblM1.Top)
                writer.WriteElementString("Width", lblM1.Width)
                writer.WriteElementString("Height", lblM1.Height)
                writer.WriteElementString("FontName", lblM1.Font.Name)
                writer.WriteElementString("FontSize", lblM1.Font.Size)
                writer.WriteElementString("Bold", lblM1.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblM2")
                writer.WriteElementString("Left", lblM2.Left)
                writer.WriteElementString("Top", lblM2.Top)
                writer.WriteElementString("Width", lblM2.Width)
                writer.WriteElementString("Height", lblM2.Height)
                writer.WriteElementString("FontName", lblM2.Font.Name)
                writer.WriteElementString("FontSize", lblM2.Font.Size)
                writer.WriteElementString("Bold", lblM2.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblM3")
                writer.WriteElementString("Left", lblM3.Left)
                writer.WriteElementString("Top", lblM3.Top)
                writer.WriteElementString("Width", lblM3.Width)
                writer.WriteElementString("Height", lblM3.Height)
                writer.WriteElementString("FontName", lblM3.Font.Name)
                writer.WriteElementString("FontSize", lblM3.Font.Size)
                writer.WriteElementString("Bold", lblM3.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' Written like the neighbouring date-part records, with all three options False.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "fm")
                writer.WriteElementString("Left", fm.Left)
                writer.WriteElementString("Top", fm.Top)
                writer.WriteElementString("Width", fm.Width)
                writer.WriteElementString("Height", fm.Height)
                writer.WriteElementString("FontName", fm.Font.Name)
                writer.WriteElementString("FontSize", fm.Font.Size)
                writer.WriteElementString("Bold", fm.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' Year-part records follow; each one's options are fixed to False.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblY1")
                writer.WriteElementString("Left", lblY1.Left)
                writer.WriteElementString("Top", lblY1.Top)
                writer.WriteElementString("Width", lblY1.Width)
                writer.WriteElementString("Height", lblY1.Height)
                writer.WriteElementString("FontName", lblY1.Font.Name)
                writer.WriteElementString("FontSize", lblY1.Font.Size)
                writer.WriteElementString("Bold", lblY1.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblY2")
                writer.WriteElementString("Left", lblY2.Left)
                writer.WriteElementString("Top", lblY2.Top)
                writer.WriteElementString("Width", lblY2.Width)
                writer.WriteElementString("Height", lblY2.Height)
                writer.WriteElementString("FontName", lblY2.Font.Name)
                writer.WriteElementString("FontSize", lblY2.Font.Size)
                writer.WriteElementString("Bold", lblY2.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblY3")
                writer.WriteElementString("Left", lblY3.Left)
                writer.WriteElementString("Top", lblY3.Top)
                writer.WriteElementString("Width", lblY3.Width)
                writer.WriteElementString("Height", lblY3.Height)
                writer.WriteElementString("FontName", lblY3.Font.Name)
                writer.WriteElementString("FontSize", lblY3.Font.Size)
                writer.WriteElementString("Bold", lblY3.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblY4")
                writer.WriteElementString("Left", lblY4.Left)
                writer.WriteElementString("Top", lblY4.Top)
                writer.WriteElementString("Width", lblY4.Width)
                writer.WriteElementString("Height", lblY4.Height)
                writer.WriteElementString("FontName", lblY4.Font.Name)
                writer.WriteElementString("FontSize", lblY4.Font.Size)
                writer.WriteElementString("Bold", lblY4.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' Separator records reuse the BgImage slot for the label's current text.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblSeparator1")
                writer.WriteElementString("Left", lblSeparator1.Left)
                writer.WriteElementString("Top", lblSeparator1.Top)
                writer.WriteElementString("Width", lblSeparator1.Width)
                writer.WriteElementString("Height", lblSeparator1.Height)
                writer.WriteElementString("FontName", lblSeparator1.Font.Name)
                writer.WriteElementString("FontSize", lblSeparator1.Font.Size)
                writer.WriteElementString("Bold", lblSeparator1.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                ' Whatever separator character the label shows is saved here, so changing the
                ' label text changes what the template stores.
                writer.WriteElementString("BgImage", lblSeparator1.Text)
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblSeparator2")
                writer.WriteElementString("Left", lblSeparator2.Left)
                writer.WriteElementString("Top", lblSeparator2.Top)
                writer.WriteElementString("Width", lblSeparator2.Width)
                writer.WriteElementString("Height", lblSeparator2.Height)
                writer.WriteElementString("FontName", lblSeparator2.Font.Name)
                writer.WriteElementString("FontSize", lblSeparator2.Font.Size)
                writer.WriteElementString("Bold", lblSeparator2.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                ' The second separator keeps its own text, independently of the first.
                writer.WriteElementString("BgImage", lblSeparator2.Text)
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "CS")
                writer.WriteElementString("Left", CS.Left)
                writer.WriteElementString("Top", CS.Top)
                writer.WriteElementString("Width", CS.Width)
                writer.WriteElementString("Height", CS.Height)
                writer.WriteElementString("FontName", CS.Font.Name)
                writer.WriteElementString("FontSize", CS.Font.Size)
                writer.WriteElementString("Bold", CS.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                ' BgImage again carries the control's Text rather than an image name.
                writer.WriteElementString("BgImage", CS.Text)
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' CPN is a sibling of the Control records inside the root, not a Control itself.
                ' Unlike the Boolean options elsewhere, its flag is written as 1 or 0.
                writer.WriteStartElement("CPN")
                If ckbcentsinnumber.Checked = True Then
                    writer.WriteElementString("CentsPrintInNo", 1)
                Else
                    writer.WriteElementString("CentsPrintInNo", 0)
                End If
                writer.WriteEndElement()

                ' The pLayout image is handled before the pLayout record is written, because
                ' strimg set here is written into that record's BgImage slot.
                If Not pLayout.BackgroundImage Is Nothing Then
                    Try
                        Try
                            ' The image file is rewritten only when isImageChange is set.
                            ' Otherwise the existing text file stays as it is and strimg keeps
                            ' whatever value it had before this call.
                            If isImageChange Then
                                ' The image goes to its own text file under the application
                                ' folder, not under filepath. The template keeps only the bare
                                ' file name, through strimg on the next line. Any exception in
                                ' this block is caught and ignored, and the template save carries
                                ' on.
                                Dim filename As String = Application.StartupPath & "\Cheque\ChequeLogo\Cheque_" & ddlBank.Text & ".txt"
                                strimg = "Cheque_" & ddlBank.Text & ".txt"
                                ' FileMode.OpenOrCreate does not truncate. Deleting first stops a
                                ' shorter new Base64 string from leaving the tail of an older,
                                ' longer one in the file.
                                If System.IO.File.Exists(filename) Then
                                    System.IO.File.Delete(filename)
                                End If
                                Dim fs As New FileStream(filename, FileMode.OpenOrCreate, FileAccess.Write)
                                Dim logoWriter As StreamWriter
                                logoWriter = New StreamWriter(fs)
                                Dim msBg As New System.IO.MemoryStream()
                                ' The image is re-encoded as JPEG on every save. An image loaded
                                ' in another format is stored, and later reloaded, as JPEG.
                                pLayout.BackgroundImage.Save(msBg, System.Drawing.Imaging.ImageFormat.Jpeg)
                                ' Base64 text is about four thirds the size of the bytes: a
                                ' 30,000-byte JPEG becomes a 40,000-character string.
                                logoWriter.Write(Convert.ToBase64String(msBg.ToArray()))
                                logoWriter.Close()
                                fs.Close()
                            End If
                        Catch ex As Exception
                        End Try
                    Catch ex As Exception
                    End Try
                Else
                    ' With no background image the pLayout record gets an empty BgImage, whatever
                    ' strimg held before.
                    strimg = ""
                End If
                ' Chq_Left and Chq_Top are read right after this call, in the pLayout and
                ' lblDigitalSignature records, and in no other record.
                CalculateTopLeft()
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "pLayout")
                writer.WriteElementString("Left", pLayout.Left)
                writer.WriteElementString("Top", pLayout.Top)
                writer.WriteElementString("Width", pLayout.Width)
                writer.WriteElementString("Height", pLayout.Height)
                writer.WriteElementString("FontName", pLayout.Font.Name)
                writer.WriteElementString("FontSize", pLayout.Font.Size)
                writer.WriteElementString("Bold", pLayout.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                ' Holds only the bare file name of the logo text file, or empty. The image data
                ' itself never goes into the template.
                writer.WriteElementString("BgImage", strimg)
                ' The offsets are the current form-level values, so they are the same in this
                ' record and in the signature record below.
                writer.WriteElementString("Chq_Left", Chq_Left)
                writer.WriteElementString("Chq_Top", Chq_Top)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblDigitalSignature")
                writer.WriteElementString("Left", lblDigitalSignature.Left)
                writer.WriteElementString("Top", lblDigitalSignature.Top)
                writer.WriteElementString("Width", lblDigitalSignature.Width)
                writer.WriteElementString("Height", lblDigitalSignature.Height)
                writer.WriteElementString("FontName", lblDigitalSignature.Font.Name)
                writer.WriteElementString("FontSize", lblDigitalSignature.Font.Size)
                writer.WriteElementString("Bold", lblDigitalSignature.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                ' The signature record shares the pLayout offsets instead of writing zero like the
                ' label records.
                writer.WriteElementString("Chq_Left", Chq_Left)
                writer.WriteElementString("Chq_Top", Chq_Top)
                ' The signature is encoded as GIF into memory, unlike the pLayout image, which
                ' uses JPEG.
                Dim ms As New System.IO.MemoryStream()
                Dim itemImage As String
                ' With no signature image, an empty string is produced rather than an encoding of
                ' nothing.
                If Not lblDigitalSignature.BackgroundImage Is Nothing Then
                    lblDigitalSignature.BackgroundImage.Save(ms, System.Drawing.Imaging.ImageFormat.Gif)
                    itemImage = Convert.ToBase64String(ms.ToArray())
                Else
                    itemImage = ""
                End If
                ' The signature is encoded whenever one exists, but it is embedded only when
                ' chkuploadsign is checked; otherwise DigitalSign is written empty and the encoded
                ' text is discarded. This record is written from lblDigitalSignature whatever
                ' isSignatureChange holds.
                If chkuploadsign.Checked = True Then
                    writer.WriteElementString("DigitalSign", itemImage)
                Else
                    writer.WriteElementString("DigitalSign", "")
                End If
                writer.WriteEndElement()

                ' Last record; it carries the main grid option.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "pGrid")
                writer.WriteElementString("Left", pGrid.Left)
                writer.WriteElementString("Top", pGrid.Top)
                writer.WriteElementString("Width", pGrid.Width)
                writer.WriteElementString("Height", pGrid.Height)
                writer.WriteElementString("FontName", pGrid.Font.Name)
                writer.WriteElementString("FontSize", pGrid.Font.Size)
                writer.WriteElementString("Bold", pGrid.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                ' chkShowGrid is saved only here, separately from the company and signatory grid
                ' checkboxes above.
                writer.WriteElementString("ShowGrid", chkShowGrid.Checked)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()
                ' Closes the Controls root opened at the start; the CPN element and all records
                ' are inside it.
                writer.WriteEndElement()

                ' Closes anything still open and ends the document before the Using block disposes
                ' the writer.
                writer.WriteEndDocument()
            End Using
            ' Runs only after the file has been fully written and closed. If any exception occurs
            ' earlier, control jumps to the Catch, the flags stay set, and the next save writes
            ' the logo file again.
            isImageChange = False
            isSignatureChange = False
        Catch ex As Exception
            ' The full exception text is shown and the method returns normally, so a caller cannot
            ' tell from the call itself whether the template was saved.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
#End Region

End Class
End Namespace
