' Rewrites the cheque layout template for the bank currently chosen in ddlBank, and handles two
' toggle events on the form. save_Resetalignment builds the template path from the bank text and
' writes a Controls document. That document holds one Control record per named control, with fixed
' position, size, font and flag values. The grid checkbox handler either queues a repaint of pGrid
' or wipes its surface white. The landscape radio handler only delegates to change_QLBtnImage and
' swallows any error it raises.
Imports Telerik.WinControls.UI
Imports System.Xml

Namespace ValmeRex
Partial Public Class ChequeForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Shared step for the day/month/year boxes: it is the Top of all eight date-strip controls and
    ''' the Width of both separators. The strip is contiguous only while this stays 10: D1
    ''' 485+25=510=D2, D2 510+25=535=Sep1, Sep1 535+10=545=M1, M2 570+25=595=Sep2, Sep2
    ''' 595+10=605=Y1. With 12, Sep1 would end at 547 and overlap M1 at 545.
    ''' </summary>
    Private Const GRID_SPACING As Integer = 10

    ''' <summary>
    ''' Public string field on the form; the template writer below does not read it and always
    ''' writes the literal CR as each control's QuickAlign.
    ''' </summary>
    Public QuickAlign As String

    ''' <summary>
    ''' Overwrites the selected bank's template with a fixed default layout of eighteen Control
    ''' records, each carrying the same seventeen child elements in the same order. Nothing is read
    ''' from the live controls: every value is a literal or GRID_SPACING, so calling it discards any
    ''' saved positions for that bank. Failures are shown in a message box and not rethrown, so the
    ''' caller gets no result or error to test.
    ''' </summary>
    Private Sub save_Resetalignment()
        Try
            ' StartupPath has no trailing separator, so the literal supplies the leading
            ' backslash; the result ends in a backslash so the file name can be appended directly.
            Dim GPath As String = Application.StartupPath & "\Cheque\ChqTemplate\"
            ' The bank's display text goes straight into the file name: for a bank shown as ABC
            ' the path ends in Cheque\ChqTemplate\Tpl_ABC.xml. Empty text gives Tpl_.xml, and
            ' characters not allowed in file names make Create throw, which lands in the Catch
            ' below.
            Dim FilePath As String = GPath & "Tpl_" & ddlBank.Text & ".xml"

            ' Only Indent is changed; the other writer settings keep their defaults, including
            ' UTF-8 encoding.
            Dim setting As System.Xml.XmlWriterSettings = New Xml.XmlWriterSettings()

            ' Indentation puts each element on its own line. It only affects layout of the text,
            ' not the elements or values a reader gets back.
            setting.Indent = True

            ' Create makes or truncates the file before any content is written. A failure partway
            ' through therefore leaves a partial file behind. Using still closes the file in that
            ' case. A missing ChqTemplate folder is not created here: it raises an exception,
            ' which is reported to the user.
            Using writer As XmlWriter = XmlWriter.Create(FilePath, setting)
                ' Emits the XML declaration; it must come before the root element, which is why it
                ' is the first write.
                writer.WriteStartDocument()

                ' Single root element that wraps every Control record; it stays open until the
                ' matching WriteEndElement after the last record.
                writer.WriteStartElement("Controls")
                ' Each record opens a Control element, writes its seventeen children, and must
                ' close it with WriteEndElement. One missing close would nest every following
                ' record inside the previous one.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblACPay")
                ' Numbers and Booleans are passed to a String parameter and converted by Visual
                ' Basic's implicit conversion, so 345 is written as 345 and False as the text
                ' False.
                writer.WriteElementString("Left", 345)
                writer.WriteElementString("Top", 15)
                writer.WriteElementString("Width", 80)
                writer.WriteElementString("Height", 45)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                ' DateUpdated, QuickAlign, Orientation, the font and the Chq offsets are identical
                ' in every record; only name, position, size and BgImage vary.
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                ' This is the only record whose BgImage is Show; every other record writes an
                ' empty BgImage element rather than omitting it.
                writer.WriteElementString("BgImage", "Show")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblRecipient")
                writer.WriteElementString("Left", 40)
                writer.WriteElementString("Top", 100)
                writer.WriteElementString("Width", 277)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmountWord1")
                writer.WriteElementString("Left", 65)
                writer.WriteElementString("Top", 143)
                writer.WriteElementString("Width", 346)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmountWord2")
                writer.WriteElementString("Left", 15)
                writer.WriteElementString("Top", 181)
                writer.WriteElementString("Width", 395)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                ' Only record with a 3-pixel height; at 37 pixels wide it forms a short thin bar.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblLine")
                writer.WriteElementString("Left", 425)
                writer.WriteElementString("Top", 110)
                writer.WriteElementString("Width", 37)
                writer.WriteElementString("Height", 3)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAmount")
                writer.WriteElementString("Left", 465)
                writer.WriteElementString("Top", 136)
                writer.WriteElementString("Width", 139)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblCompany")
                writer.WriteElementString("Left", 384)
                writer.WriteElementString("Top", 217)
                writer.WriteElementString("Width", 277)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblAuthorizedPerson")
                writer.WriteElementString("Left", 385)
                writer.WriteElementString("Top", 246)
                writer.WriteElementString("Width", 277)
                writer.WriteElementString("Height", 23)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                ' Start of the date strip: eight records share Top = GRID_SPACING and Height 27,
                ' and their Left values are chained as described at GRID_SPACING.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblD1")
                writer.WriteElementString("Left", 485)
                ' Top comes from the constant rather than a literal, so the whole strip moves
                ' together if GRID_SPACING changes.
                writer.WriteElementString("Top", GRID_SPACING)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblD2")
                writer.WriteElementString("Left", 510)
                writer.WriteElementString("Top", GRID_SPACING)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblM1")
                writer.WriteElementString("Left", 545)
                writer.WriteElementString("Top", GRID_SPACING)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblM2")
                writer.WriteElementString("Left", 570)
                writer.WriteElementString("Top", GRID_SPACING)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblY1")
                writer.WriteElementString("Left", 605)
                writer.WriteElementString("Top", GRID_SPACING)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblY2")
                writer.WriteElementString("Left", 630)
                writer.WriteElementString("Top", GRID_SPACING)
                writer.WriteElementString("Width", 25)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                ' Separators sit in the gaps between day and month (535) and between month and
                ' year (595). Their width, GRID_SPACING, is what makes the chain of Left values
                ' meet exactly.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblSeparator1")
                writer.WriteElementString("Left", 535)
                writer.WriteElementString("Top", GRID_SPACING)
                ' Width also comes from GRID_SPACING, so changing it widens the separators without
                ' shifting the boxes that follow, as the overlap example at the constant shows.
                writer.WriteElementString("Width", GRID_SPACING)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "lblSeparator2")
                writer.WriteElementString("Left", 595)
                writer.WriteElementString("Top", GRID_SPACING)
                writer.WriteElementString("Width", GRID_SPACING)
                writer.WriteElementString("Height", 27)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()


                ' Default bounds for the pLayout container: 690 by 350 placed at 160,24.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "pLayout")
                writer.WriteElementString("Left", 160)
                writer.WriteElementString("Top", 24)
                writer.WriteElementString("Width", 690)
                writer.WriteElementString("Height", 350)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()


                ' Last record: pGrid at the origin with an 800 by 700 size, larger than pLayout's
                ' record.
                writer.WriteStartElement("Control")
                writer.WriteElementString("ControlName", "pGrid")
                writer.WriteElementString("Left", 0)
                writer.WriteElementString("Top", 0)
                writer.WriteElementString("Width", 800)
                writer.WriteElementString("Height", 700)
                writer.WriteElementString("FontName", "Tahoma")
                writer.WriteElementString("FontSize", 9)
                writer.WriteElementString("Bold", False)
                writer.WriteElementString("Star", False)
                writer.WriteElementString("AllCap", False)
                writer.WriteElementString("ShowGrid", False)
                writer.WriteElementString("Orientation", "L")
                writer.WriteElementString("DateUpdated", "01/01/2011")
                writer.WriteElementString("QuickAlign", "CR")
                writer.WriteElementString("BgImage", "")
                writer.WriteElementString("Chq_Left", 0)
                writer.WriteElementString("Chq_Top", 0)
                writer.WriteEndElement()

                ' Closes the Controls root; every Control element has already been closed by its
                ' own WriteEndElement.
                writer.WriteEndElement()

                ' Ends the document; the Using block's Dispose then flushes buffered text and
                ' closes the file.
                writer.WriteEndDocument()
            End Using
        Catch ex As Exception
            ' Reports the exception text, such as a missing folder or an invalid file name, and
            ' returns normally.
            MessageBox.Show(ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Runs on every change of the checkbox's toggle state, in both directions.
    ''' </summary>
    Private Sub chkShowGrid_ToggleStateChanged_1(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkShowGrid.ToggleStateChanged
        ' Only the On state triggers a repaint; any other state, including an indeterminate one,
        ' goes to the clearing branch.
        If chkShowGrid.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
            ' Invalidate only marks pGrid for repainting; the drawing happens later in its paint
            ' cycle, not inside this call.
            Me.pGrid.Invalidate()
        Else
            ' Drawing through CreateGraphics is not kept: the white fill lasts only until pGrid
            ' next repaints for any reason. Using disposes the Graphics object, which must not be
            ' held after this handler.
            Using g As Graphics = Me.pGrid.CreateGraphics()
                g.Clear(Color.White)
            End Using
        End If

    End Sub


    ''' <summary>
    ''' Fires both when the landscape option is selected and when it is deselected, so the button
    ''' image refresh runs on each change.
    ''' </summary>
    Private Sub rdoLandscape_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoLandscape.ToggleStateChanged
        Try
            ' Any exception from the image refresh is caught and dropped with no message, so the
            ' toggle itself always completes.
            change_QLBtnImage()
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
