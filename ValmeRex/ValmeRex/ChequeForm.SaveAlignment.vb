' Writes and reads a bank's cheque layout template, Tpl_ followed by the bank name and .xml, in
' the ChqTemplate folder. save_alignment writes one Control record per control, each with the same
' eighteen children in a fixed order, and setup_Cheque reads them back by child position, so the
' two must change together. Several slots hold other flags depending on the control. The logo goes
' to a separate base64 text file named in pLayout's record and the signature sits inside its own
' record. Fields such as strimg, dateformat and QuickAlign carry what setup_Cheque read into the
' next save.
Imports BL
Imports Telerik.WinControls.UI
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Xml
Namespace ValmeRex
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    ' The fields the ChequeForm pieces use, declared as in frmChequeForm.
    Dim brec1, brec2, brec3, brec4, bamt1, bamt2, bamt3, bamt4 As New CreateBlocks
    ''' <summary>
    ''' Listing several names before As New gives each name its own CreateBlocks instance, not one
    ''' shared object.
    ''' </summary>
    Dim bword11, bword12, bword13, bword14, bword21, bword22, bword23, bword24, bD11, bD12, bD13, bD14, fm11, fm12, fm13, fm14, cs11, cs12, cs13, cs14 As New CreateBlocks
    Dim bD21, bD22, bD23, bD24, bM11, bM12, bM13, bM14, bM21, bM22, bM23, bM24, bY11, bY12, bY13, bY14, bY21, bY22, bY23, bY24 As New CreateBlocks
    Dim bACPay1, bACPay2, bACPay3, bACPay4, bCompany1, bCompany2, bCompany3, bCompany4, bAuthorized1, bAuthorized2, bAuthorized3, bAuthorized4 As New CreateBlocks
    Dim bpLayout1, bpLayout2, bpLayout3, bpLayout4, bLine1, bLine2, bLine3, bLine4, bSepara11, bSepara12, bSepara13, bSepara14, bSepara21, bSepara22, bSepara23, bSepara24 As New CreateBlocks
    Dim bM3_1, bM3_2, bM3_3, bM3_4, bY3_1, bY3_2, bY3_3, bY3_4, bY4_1, bY4_2, bY4_3, bY4_4, bSign_1, bSign_2, bSign_3, bSign_4 As New CreateBlocks
    Dim Selectedlist As New List(Of Control), point1 As Point, cr As New ControlResize, isMultipleSelect As Boolean
    ''' <summary>
    ''' setupImage keeps the logo image that setup_Cheque decoded, which also becomes pLayout's
    ''' background.
    ''' </summary>
    Dim m_BufferBitmap As Bitmap, m_BufferGraphics As Graphics, bgImage, setupImage As Image
    ''' <summary>
    ''' dtChq_LRTB holds the bank's stored cheque offsets, and Save_ChqAdjust reloads it after each
    ''' update.
    ''' </summary>
    Dim dtAccount, dvAccount, dtExport, dtChq_LRTB As New DataTable, drbankcode As DataRow
    Dim oBLAccount As New BL.clsAccount, oBLChq_LRTB As New BL.clsChq_LRTB, oAlignDetail As New Modal.clsAlignmentDetails
    ''' <summary>
    ''' filepath starts out as the template folder under the application directory; save_alignment
    ''' and setup_Cheque both build the template path from it and the bank name shown in ddlBank.
    ''' </summary>
    Dim xmlfilepath As String = Application.StartupPath & "\Cheque\ChqTemplate\", filepath As String = xmlfilepath
    ''' <summary>
    ''' strimg carries the logo file name from setup_Cheque to save_alignment, so a save that does
    ''' not change the image still names the same file; ImagePath records the same name once the
    ''' logo has loaded.
    ''' </summary>
    Dim bankcodePrinting As String = "", ImagePath, strimg, origin1, origin2 As String
    ''' <summary>
    ''' AmtWordStar and AmtWordCap are written for both amount-in-words records; isImageChange
    ''' decides whether save_alignment rewrites the logo file, and it is cleared after a successful
    ''' save.
    ''' </summary>
    Dim AmtWordStar, AmtWordCap, isImageChange As Boolean
    ' The template's cents setting, which this form does not show, is kept from setup_Cheque to save_alignment.
    Dim ckbcentsinnumber As New RadCheckBox

    ''' <summary>
    ''' Rewrites the whole template for the bank in ddlBank and replaces any earlier file of the
    ''' same name. Every record shares one orientation, date stamp and QuickAlign code, and the
    ''' per-control flags come from the check boxes and fields named in each record. On success the
    ''' image and signature change flags are cleared; any failure is passed back to the caller.
    ''' </summary>
    Private Sub save_alignment()
        Try
            ' Stays empty when neither orientation button is checked; setup_Cheque then reads
            ' anything other than L as portrait.
            Dim fileOrientation As String
            fileOrientation = ""
            ' For a bank shown as ABC the template is Tpl_ABC.xml in the ChqTemplate folder, the
            ' same name that setup_Cheque opens.
            Dim strFileName As String = filepath & "Tpl_" & ddlBank.Text & ".xml"
            Dim settings As New XmlWriterSettings()
            ' Indentation is only whitespace between elements, and XmlDocument.Load drops it by
            ' default, so the child positions setup_Cheque reads do not change.
            settings.Indent = True
            If rdoPotriat.IsChecked = True Then
                fileOrientation = "P"
            ElseIf rdoLandscape.IsChecked = True Then
                fileOrientation = "L"
            End If
            ' The Using block closes the file even when a write throws, and the exception then
            ' reaches the Catch below without passing the flag resets that follow the block.
            Using writer As XmlWriter = XmlWriter.Create(strFileName, settings)
                writer.WriteStartDocument()
                ' Root element; every Control record and the CPN element sit directly inside it.
                writer.WriteStartElement("Controls")
                ' Each record writes the same eighteen children in this order, numbered as
                ' setup_Cheque reads them: ControlName 0, Left 1, Top 2, Width 3, Height 4,
                ' FontName 5, FontSize 6, Bold 7, Star 8, AllCap 9, ShowGrid 10, Orientation 11,
                ' DateUpdated 12, QuickAlign 13, BgImage 14, Chq_Left 15, Chq_Top 16, DigitalSign
                ' 17. Adding, removing or reordering a child shifts every later position the
                ' reader uses.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblACPay")
                ' Visual Basic's implicit conversion turns numbers and Booleans into text for
                ' WriteElementString; Booleans come out as True or False, which setup_Cheque
                ' compares back against True.
                writer.WriteElementString("Left", lblACPay.Left)
                writer.WriteElementString("Top", lblACPay.Top)
                writer.WriteElementString("Width", lblACPay.Width)
                writer.WriteElementString("Height", lblACPay.Height)
                writer.WriteElementString("FontName", lblACPay.Font.Name)
                ' The Single size is written as text and read back with CSng, so the current
                ' culture's decimal separator is used both ways.
                writer.WriteElementString("FontSize", lblACPay.Font.Size)
                writer.WriteElementString("Bold", lblACPay.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                ' Every record carries the QuickAlign code, but setup_Cheque takes it back from
                ' the pGrid record alone.
                writer.WriteElementString("QuickAlign", QuickAlign)
                ' lblACPay's BgImage slot holds Show or NotShow from chkShowACPayeeOnly; on load
                ' NotShow hides the label and any other text shows it.
                If chkShowACPayeeOnly.Checked = True Then
                    writer.WriteElementString("BgImage", "Show")
                Else
                    writer.WriteElementString("BgImage", "NotShow")
                End If
                ' Offsets are 0 in every record except pLayout and lblDigitalSignature, and
                ' setup_Cheque applies offsets from the pLayout record only.
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblRecipient")
                writer.WriteElementString("Left", lblRecipient.Left)
                writer.WriteElementString("Top", lblRecipient.Top)
                writer.WriteElementString("Width", lblRecipient.Width)
                writer.WriteElementString("Height", lblRecipient.Height)
                writer.WriteElementString("FontName", lblRecipient.Font.Name)
                writer.WriteElementString("FontSize", lblRecipient.Font.Size)
                writer.WriteElementString("Bold", lblRecipient.Font.Bold)
                ' On load a True here wraps the recipient text in three stars on each side and
                ' ticks chkstarPayee.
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

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmountWord1")
                writer.WriteElementString("Left", lblAmountWord1.Left)
                writer.WriteElementString("Top", lblAmountWord1.Top)
                writer.WriteElementString("Width", lblAmountWord1.Width)
                writer.WriteElementString("Height", lblAmountWord1.Height)
                writer.WriteElementString("FontName", lblAmountWord1.Font.Name)
                writer.WriteElementString("FontSize", lblAmountWord1.Font.Size)
                writer.WriteElementString("Bold", lblAmountWord1.Font.Bold)
                ' Both amount-in-words records take their star and all-caps flags from the form
                ' fields, not from check boxes.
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

                writer.WriteStartElement("Control")
                ' setup_Cheque applies the star and all-caps flags from lblAmountWord1's record to
                ' both word lines. From this record the reader uses only the position and font.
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

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmount")
                writer.WriteElementString("Left", lblAmount.Left)
                writer.WriteElementString("Top", lblAmount.Top)
                writer.WriteElementString("Width", lblAmount.Width)
                writer.WriteElementString("Height", lblAmount.Height)
                writer.WriteElementString("FontName", lblAmount.Font.Name)
                writer.WriteElementString("FontSize", lblAmount.Font.Size)
                writer.WriteElementString("Bold", lblAmount.Font.Bold)
                ' chkstarAmount's state; on load True wraps lblAmount's text in stars.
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
                ' lblCompany's ShowGrid slot holds chkCompany's state; on load it both ticks the
                ' box and sets the label's visibility.
                writer.WriteElementString("ShowGrid", chkCompany.Checked)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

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
                ' The same slot reuse for the authorised person: ShowGrid carries
                ' chkAuthSignatory's state and becomes lblAuthorizedPerson's visibility on load.
                writer.WriteElementString("ShowGrid", chkAuthSignatory.Checked)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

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
                ' lblD1's QuickAlign slot holds the date format instead of the quick-align code;
                ' setup_Cheque turns Default or Format1 to Format4 back into the radio choice and
                ' the visible date parts.
                writer.WriteElementString("QuickAlign", dateformat)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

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

                writer.WriteStartElement("Control")
                ' fm's record; on load its position is applied by name, even outside the search of
                ' pLayout's children.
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
                ' The separator text goes into the BgImage slot. On load a dot, dash or slash
                ' picks the matching radio button and shows both separators, and any other text,
                ' empty included, picks None and hides them.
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
                ' setup_Cheque sets both separator texts from lblSeparator1's record, so it takes
                ' only the position and font from this one.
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
                ' CS's text is stored in the BgImage slot.
                writer.WriteElementString("BgImage", CS.Text)
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()

                ' CPN is not a Control element, so the reader's Control list skips it. Its one
                ' child, CentsPrintInNo, is 1 when ckbcentsinnumber is ticked and 0 otherwise, and
                ' setup_Cheque reads it as the first child.
                writer.WriteStartElement("CPN")
                If ckbcentsinnumber.Checked = True Then
                    writer.WriteElementString("CentsPrintInNo", 1)
                Else
                    writer.WriteElementString("CentsPrintInNo", 0)
                End If
                writer.WriteEndElement()

                ' Three cases set strimg for pLayout's record: a changed image is encoded and its
                ' file name stored, an unchanged image keeps the name setup_Cheque read, and no
                ' image stores an empty name.
                If Not pLayout.BackgroundImage Is Nothing Then
                    Try
                        Try
                            If isImageChange Then
                                ' The image goes to its own text file under the application
                                ' folder, not under filepath. The template keeps only the bare
                                ' file name, through strimg on the next line. Any exception in
                                ' this block is caught and ignored, and the template save carries
                                ' on.
                                Dim filename As String = Application.StartupPath & "\Cheque\ChequeLogo\Cheque_" & ddlBank.Text & ".txt"
                                strimg = "Cheque_" & ddlBank.Text & ".txt"
                                ' The old file is deleted first because OpenOrCreate does not
                                ' truncate. A shorter new encoding written over a longer old one
                                ' would leave trailing characters and spoil the base64 text.
                                If System.IO.File.Exists(filename) Then
                                    System.IO.File.Delete(filename)
                                End If
                                Dim fs As New FileStream(filename, FileMode.OpenOrCreate, FileAccess.Write)
                                Dim logoWriter As StreamWriter
                                logoWriter = New StreamWriter(fs)
                                Dim msBg As New System.IO.MemoryStream()
                                ' The background is re-encoded as JPEG before base64, whatever
                                ' format it was loaded from; setup_Cheque decodes it with
                                ' Image.FromStream, which detects the format itself.
                                pLayout.BackgroundImage.Save(msBg, System.Drawing.Imaging.ImageFormat.Jpeg)
                                logoWriter.Write(Convert.ToBase64String(msBg.ToArray()))
                                logoWriter.Close()
                                fs.Close()
                            End If
                        Catch ex As Exception
                        End Try
                    Catch ex As Exception
                    End Try
                Else
                    strimg = ""
                End If
                ' CalculateTopLeft runs just before pLayout's record. That record and
                ' lblDigitalSignature's are the only ones that write the Chq_Left and Chq_Top
                ' fields instead of 0.
                CalculateTopLeft()
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "pLayout")
                ' On load setup_Cheque places the panel at this Left and Top and then adds
                ' Chq_Left and Chq_Top to them.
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
                ' The logo file name, relative to the ChequeLogo folder, or empty when there is no
                ' background.
                writer.WriteElementString("BgImage", strimg)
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
                writer.WriteElementString("Chq_Left", Chq_Left)
                writer.WriteElementString("Chq_Top", Chq_Top)
                ' The signature image is converted to base64 GIF between writing Chq_Top and
                ' DigitalSign, so the record keeps its element order and DigitalSign stays the
                ' eighteenth child.
                Dim ms As New System.IO.MemoryStream()
                Dim itemImage As String
                If Not lblDigitalSignature.BackgroundImage Is Nothing Then
                    lblDigitalSignature.BackgroundImage.Save(ms, System.Drawing.Imaging.ImageFormat.Gif)
                    itemImage = Convert.ToBase64String(ms.ToArray())
                Else
                    itemImage = ""
                End If
                ' The signature is stored only when chkuploadsign is ticked; otherwise DigitalSign
                ' is empty and setup_Cheque loads no signature.
                If chkuploadsign.Checked = True Then
                    writer.WriteElementString("DigitalSign", itemImage)
                Else
                    writer.WriteElementString("DigitalSign", "")
                End If
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "pGrid")
                ' pGrid's record is written after pLayout's, and the order matters: both records
                ' set chkShowGrid on load, and pGrid's, read later, wins.
                writer.WriteElementString("Left", pGrid.Left)
                writer.WriteElementString("Top", pGrid.Top)
                writer.WriteElementString("Width", pGrid.Width)
                writer.WriteElementString("Height", pGrid.Height)
                writer.WriteElementString("FontName", pGrid.Font.Name)
                writer.WriteElementString("FontSize", pGrid.Font.Size)
                writer.WriteElementString("Bold", pGrid.Font.Bold)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                ' chkShowGrid's state; pLayout's record always writes False in the same slot.
                writer.WriteElementString("ShowGrid", chkShowGrid.Checked)
                writer.WriteElementString("Orientation", fileOrientation)
                writer.WriteElementString("DateUpdated", Now.Date)
                writer.WriteElementString("QuickAlign", QuickAlign)
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteElementString("DigitalSign", "")
                writer.WriteEndElement()
                ' Closes the Controls root opened at the start.
                writer.WriteEndElement()

                writer.WriteEndDocument()
            End Using
            ' Reached only when the whole template was written; after a failure both flags stay
            ' set, so the next save writes the logo again.
            isImageChange = False
            isSignatureChange = False
        Catch ex As Exception
            ' The error goes to the caller, which shows it instead of the success message.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the template of the bank in ddlBank and applies it to the layout. It first reads the
    ''' cents flag. Then, for each Control record, it positions the control of that name and
    ''' restores its font and the flags kept in reused slots. It finally handles the fm, pLayout and
    ''' pGrid records by name. Any exception, including a missing template file, stops the load and
    ''' is shown as a message.
    ''' </summary>
    Private Sub setup_Cheque()
        Try

            Dim DDate As Date = "01/01/2011"

            Dim doc As XmlDataDocument = New XmlDataDocument()
            Dim ControlsList As XmlNodeList
            Dim cpnNodes As XmlNodeList
            Dim counter As Integer
            Dim temp_Name As String
            Dim ctrl As Control
            Dim centAllow As String = ""
            ' Opening with FileMode.Open throws when the bank has no template yet; the Catch at
            ' the end then shows the error, and this call does not make pLayout visible.
            Using fs As New System.IO.FileStream(String.Concat(filepath, "Tpl_" & ddlBank.Text & ".xml"), IO.FileMode.Open, IO.FileAccess.Read)
                doc.Load(fs)
            End Using     ' the template is read; a save rewrites the same file
            ' Records come in document order, so the pGrid record, written last, is applied after
            ' pLayout's.
            ControlsList = doc.GetElementsByTagName("Control")
            cpnNodes = doc.GetElementsByTagName("CPN")

            ' When there are several CPN elements, the last one's first child wins; a template
            ' without CPN leaves centAllow empty.
            For counter = 0 To cpnNodes.Count - 1
                centAllow = cpnNodes(counter).ChildNodes.Item(0).InnerText
            Next

            ' The text 1, which save_alignment writes for a ticked box, ticks ckbcentsinnumber.
            If centAllow = "1" Then
                ckbcentsinnumber.Checked = True
            End If

            Dim lblBorder As Boolean = False
            For counter = 0 To ControlsList.Count - 1
                ' ControlName is the first child, and trimming removes whitespace around it before
                ' the names are compared.
                temp_Name = ControlsList(counter).ChildNodes.Item(0).InnerText.Trim
                ' Only direct children of pLayout are searched; the first one whose Name equals
                ' the record's name is updated and the search stops.
                For Each ctrl In pLayout.Controls
                    If ctrl.Name = temp_Name Then
                        ' Position and size texts are converted to Integer on assignment; for
                        ' example a Left of 120 moves the control to x 120 within pLayout. Text
                        ' that is not a number throws and ends the whole load.
                        ctrl.Left = ControlsList(counter).ChildNodes.Item(1).InnerText
                        ctrl.Top = ControlsList(counter).ChildNodes.Item(2).InnerText
                        ctrl.Width = ControlsList(counter).ChildNodes.Item(3).InnerText
                        ctrl.Height = ControlsList(counter).ChildNodes.Item(4).InnerText
                        ' lblACPay keeps the font it already has; only its Show or NotShow flag is
                        ' read.
                        If ctrl.Name <> "lblACPay" Then

                            ' Bold at position 7 is True or False, and the font is rebuilt from
                            ' the name at 5 and the size at 6, so a font name, 10 and True give a
                            ' 10 point bold font of that name.
                            If ControlsList(counter).ChildNodes.Item(7).InnerText = True Then
                                ctrl.Font = New Font(ControlsList(counter).ChildNodes.Item(5).InnerText, CSng(ControlsList(counter).ChildNodes.Item(6).InnerText), FontStyle.Bold)
                            Else
                                ctrl.Font = New Font(ControlsList(counter).ChildNodes.Item(5).InnerText, CSng(ControlsList(counter).ChildNodes.Item(6).InnerText), FontStyle.Regular)
                            End If

                        Else
                            Try

                                ' If the record has no child at position 14, the exception is
                                ' caught here and the label keeps its visibility.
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
                        Try
                            ' lblD1's QuickAlign slot holds the date format, and each format
                            ' decides which extra date parts are visible.
                            If ctrl.Name = "lblD1" Then
                                dateformat = ControlsList(counter).ChildNodes.Item(13).InnerText

                                ' Default hides fm, lblM3, lblY3, lblY4 and CS; Format1 shows
                                ' lblY3 and lblY4; Format2 shows lblM3; Format3 shows lblM3, lblY3
                                ' and lblY4; Format4 shows fm, lblY3, lblY4 and CS and hides lblM1
                                ' to lblM3.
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
                                    ' Unknown or empty format text is treated as Default, and
                                    ' dateformat is reset so the next save writes Default.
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

                            ' lblSeparator1's BgImage slot holds the separator text; a dot, a dash
                            ' and a slash each pick their radio button and show both separators.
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
                            ' Both separators take lblSeparator1's saved text, even when it
                            ' matched none of the three choices.
                            lblSeparator1.Text = ControlsList(counter).ChildNodes.Item(14).InnerText
                            lblSeparator2.Text = ControlsList(counter).ChildNodes.Item(14).InnerText
                        End If
                        If ctrl.Name = "lblAuthorizedPerson" Then
                            ' The ShowGrid slot at position 10 is this label's visibility flag,
                            ' taken from chkAuthSignatory when saving.
                            If ControlsList(counter).ChildNodes.Item(10).InnerText = True Then
                                chkAuthSignatory.Checked = True
                                lblAuthorizedPerson.Visible = True
                            Else
                                chkAuthSignatory.Checked = False
                                lblAuthorizedPerson.Visible = False
                            End If

                        End If
                        If ctrl.Name = "lblCompany" Then
                            ' The same rule for lblCompany, with chkCompany.
                            If ControlsList(counter).ChildNodes.Item(10).InnerText = True Then
                                chkCompany.Checked = True
                                lblCompany.Visible = True
                            Else
                                chkCompany.Checked = False
                                lblCompany.Visible = False
                            End If

                        End If

                        ' Star at position 8 wraps the label's current text in stars, so an amount
                        ' shown as 1,250.00 becomes ***1,250.00***.
                        If ControlsList(counter).ChildNodes.Item(8).InnerText = True Then
                            If ctrl.Name = "lblRecipient" Then
                                Me.lblRecipient.Text = "***" & Me.lblRecipient.Text & "***"
                                chkstarPayee.Checked = True

                            ElseIf ctrl.Name = "lblAmount" Then
                                Me.lblAmount.Text = "***" & Me.lblAmount.Text & "***"
                                chkstarAmount.Checked = True

                            ElseIf ctrl.Name = "lblAmountWord1" Then
                                ' lblAmountWord1's flag stars both word lines; the reader does not
                                ' check lblAmountWord2's own record for stars.
                                Me.lblAmountWord1.Text = "***" & Me.lblAmountWord1.Text & "***"
                                Me.lblAmountWord2.Text = "***" & Me.lblAmountWord2.Text & "***"
                                chkstarAmountinWords.Checked = True
                            End If
                        End If
                        If ctrl.Name = "lblAmountWord1" Then
                            ' AllCap at position 9 of lblAmountWord1 ticks chkprintAllCapt when it
                            ' is True.
                            If ControlsList(counter).ChildNodes.Item(9).InnerText = True Then
                                chkprintAllCapt.Checked = True
                            End If
                        End If

                        ' This check runs for every matched record, not only the signature's. With
                        ' SoftwareType Ultimate a stored signature is restored, and the upload
                        ' controls are enabled when allowSignature is TRUE and disabled otherwise.
                        ' With any other SoftwareType the signature label, its check box and the
                        ' upload button are hidden.
                        If SoftwareType = "Ultimate" Then
                            If ctrl.Name = "lblDigitalSignature" Then
                                ' DigitalSign is position 17; empty text means no signature was
                                ' stored.
                                Dim sign As String = ControlsList(counter).ChildNodes.Item(17).InnerText
                                If sign <> String.Empty Then
                                    Dim enSign As Byte() = Convert.FromBase64String(sign)
                                    ' The MemoryStream stays open, as an Image created by
                                    ' Image.FromStream requires its stream to remain open for the
                                    ' image's lifetime.
                                    Me.lblDigitalSignature.BackgroundImage = Image.FromStream(New MemoryStream(enSign))
                                    Me.lblDigitalSignature.BackgroundImageLayout = ImageLayout.Stretch
                                    Me.lblDigitalSignature.Text = ""
                                    Me.lblDigitalSignature.Visible = True
                                    Me.chkuploadsign.Checked = True

                                End If
                            End If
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

                        ' Each record is matched once; leaving here stops the search after the
                        ' first control of that name.
                        Exit For
                    End If
                Next

                ' fm is placed from its record directly by name; if fm is also a child of pLayout,
                ' the loop above has already applied the same values and its font.
                If temp_Name = "fm" Then
                    Me.fm.Left = ControlsList(counter).ChildNodes.Item(1).InnerText
                    Me.fm.Top = ControlsList(counter).ChildNodes.Item(2).InnerText
                    Me.fm.Width = ControlsList(counter).ChildNodes.Item(3).InnerText
                    Me.fm.Height = ControlsList(counter).ChildNodes.Item(4).InnerText
                End If
                If temp_Name = "pLayout" Then
                    ' UCWidth and UCHeight show the saved panel size as text, before the panel
                    ' itself is resized from the same values.
                    Me.UCWidth.TextBox.Text = ControlsList(counter).ChildNodes.Item(3).InnerText ' Panel Width
                    Me.UCHeight.TextBox.Text = ControlsList(counter).ChildNodes.Item(4).InnerText ' Panel Height
                    Me.pLayout.Left = ControlsList(counter).ChildNodes.Item(1).InnerText
                    Me.pLayout.Top = ControlsList(counter).ChildNodes.Item(2).InnerText
                    Me.pLayout.Width = ControlsList(counter).ChildNodes.Item(3).InnerText
                    Me.pLayout.Height = ControlsList(counter).ChildNodes.Item(4).InnerText

                    ' BgImage at position 14 of pLayout's record is the logo file name; empty
                    ' means no background.
                    If ControlsList(counter).ChildNodes.Item(14).InnerText <> "" Then
                        Try
                            strimg = ControlsList(counter).ChildNodes.Item(14).InnerText
                            ' The name is resolved against the ChequeLogo folder under the
                            ' application directory, where save_alignment writes Cheque_ followed
                            ' by the bank name and .txt.
                            Dim logoPath As String = System.Windows.Forms.Application.StartupPath() & "\Cheque\ChequeLogo\" & strimg
                            Dim sr As StreamReader
                            sr = New StreamReader(logoPath)
                            Dim logoBase64 As String = sr.ReadToEnd()
                            sr.Close()
                            Dim CryptoKey As String = ""
                            Dim logoBytes As Byte() = Convert.FromBase64String(logoBase64)
                            ' The file holds base64 text; decoding it gives the image bytes, and
                            ' Image.FromStream reads the format from them. Here too the stream
                            ' stays open for the image's lifetime.
                            setupImage = Image.FromStream(New MemoryStream(logoBytes))

                            Dim _image As New Bitmap(setupImage)
                            _image.Dispose()

                            Dim _rect As New Rectangle(0, 0, 500, 60)
                            Me.pLayout.BackgroundImage = setupImage
                            Me.pLayout.BackgroundImageLayout = ImageLayout.Stretch
                            ImagePath = ControlsList(counter).ChildNodes.Item(14).InnerText
                        Catch ex As Exception
                            ' A missing or unreadable logo file clears the background and
                            ' ImagePath. strimg keeps the name, and save_alignment replaces it
                            ' with empty text when there is no background.
                            Me.pLayout.BackgroundImage = Nothing
                            ImagePath = ""

                        End Try
                    Else
                        Me.pLayout.BackgroundImage = Nothing
                        strimg = ""
                    End If
                    Me.pLayout.BackgroundImageLayout = ImageLayout.Stretch
                    ' pLayout's ShowGrid slot is always written as False, so this clears
                    ' chkShowGrid; the pGrid record, read later, sets the box from the saved
                    ' value.
                    If ControlsList(counter).ChildNodes.Item(10).InnerText = True Then
                        chkShowGrid.Checked = True
                    Else
                        chkShowGrid.Checked = False
                    End If
                    ' Orientation L selects landscape; P, empty or any other text selects
                    ' portrait.
                    If ControlsList(counter).ChildNodes.Item(11).InnerText = "L" Then
                        rdoLandscape.IsChecked = True
                    Else
                        rdoPotriat.IsChecked = True
                    End If
                    ' Visual Basic adds the offset text numerically to the Integer Left and Top,
                    ' so a saved Left of 40 with a Chq_Left of 6 places the panel at 46.
                    pLayout.Left = pLayout.Left + ControlsList(counter).ChildNodes.Item(15).InnerText
                    pLayout.Top = pLayout.Top + ControlsList(counter).ChildNodes.Item(16).InnerText

                    ' The offsets are kept in tplChq_Left, tplChq_Top, pLeft and pTop, and pLeft
                    ' and pTop are shown in the labels, for example as Left: 6.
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

                    ' QuickAlign is restored from pGrid's position 13, so the next save writes the
                    ' same code into every record.
                    QuickAlign = ControlsList(counter).ChildNodes.Item(13).InnerText

                    ' Each of the six codes TL, TR, CL, CR, BL and BR names its setting in
                    ' lblQuickAlign and colours the matching button red; any other code leaves the
                    ' label and buttons as they were.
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

            ' After every record has been applied, change_QLBtnImage is called and the layout
            ' panel is shown.
            change_QLBtnImage()
            pLayout.Visible = True
        Catch ex As Exception

            ' The full exception text is shown, and no record after the failing one is applied.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the layout panel, the settings tab and the preview, save, cancel and delete buttons
    ''' together, so the template can be edited.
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
    ''' Keeps the bank's cheque offsets (Chq_LRTB) as save_alignment wrote them into the template.
    ''' </summary>
    Private Sub Save_ChqAdjust()
        ' Passes the bank name from ddlBank with Chq_Left and Chq_Top to BL.clsChq_LRTB, then
        ' reloads the bank's row into dtChq_LRTB so the form's copy follows the update.
        oBLChq_LRTB.DBUpdate(ddlBank.Text, Chq_Left, Chq_Top)
        dtChq_LRTB = oBLChq_LRTB.SelectByBankCode(ddlBank.Text)
    End Sub

End Class
End Namespace
