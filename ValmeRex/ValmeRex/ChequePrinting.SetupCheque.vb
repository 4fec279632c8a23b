' Loads a per-bank XML cheque template and applies it to the controls on the layout panel: their
' position, size, font, visibility and text decoration, plus the panel's own size, background logo
' and print offsets. Each "Control" element is read by child position rather than by tag name, so
' the order of its children is the contract. setup_cheque sets date_format and showACPayee. The
' date handler and the crossing radio handlers later read these values, so the template should be
' applied before the user picks a date or a crossing style. The remaining handlers switch payee
' entry between free text and a database list, and show or hide the crossing marks.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Xml
Imports System.Linq
Imports System.Runtime.CompilerServices
Namespace ValmeRex
Partial Public Class ChequePrinting
    Inherits System.Windows.Forms.UserControl

#Region "Variables"

#End Region

#Region "Controls"

    Public WithEvents ddlPayee As Telerik.WinControls.UI.RadDropDownList

#End Region

#Region "SetUp Cheque"

    ''' <summary>
    ''' The template path is filepath &amp; "Tpl_" &amp; BankCode &amp; ".xml", so BankCode "X"
    ''' reads "Tpl_X.xml". Any exception that reaches the outer handler stops processing. Elements
    ''' already applied stay applied and the rest are skipped.
    ''' </summary>
    Private Sub setup_cheque()

        Try
            ' Both separators start hidden, so they appear only when the template's lblSeparator1
            ' entry carries text.
            lblSeparator1.Visible = False
            lblSeparator2.Visible = False
            Dim Done As Boolean = False
            Dim XDoc As XmlDataDocument = New XmlDataDocument
            Dim nodes As XmlNodeList
            Dim pnode As String = ""
            ' The Using block closes the file as soon as it is parsed. All later reads use the
            ' in-memory document.
            Using FS As New FileStream(filepath & "Tpl_" & BankCode & ".xml", FileMode.Open, FileAccess.Read)
                XDoc.Load(FS)
            End Using
            nodes = XDoc.GetElementsByTagName("Control")

            ' The CPN element is optional. When it is absent, cpn falls back to "0". When present,
            ' the text of its first child is used.
            If XDoc.GetElementsByTagName("CPN").Count > 0 Then
                Dim nodes2 As XmlNodeList = XDoc.GetElementsByTagName("CPN")
                cpn = nodes2(0).ChildNodes.Item(0).InnerText
            Else
                cpn = "0"
            End If

            ' Child positions used below: 0 name, 1–4 left/top/width/height, 5–7 font
            ' name/size/bold, 8 asterisks, 9 capitals, 10 visibility, 11 orientation, 12 update
            ' date, 13 quick align or date format, 14 extra text, 15–16 offsets, 17 signature
            ' image.
            For i = 0 To nodes.Count - 1

                ' QuickAlign and UpdateDate are overwritten for every element, so their final
                ' values come from the last Control element in the file.
                QuickAlign = nodes(i).ChildNodes.Item(13).InnerText
                Try
                    UpdateDate = nodes(i).ChildNodes.Item(12).InnerText
                Catch ex As Exception

                End Try

                Done = False

                ' Only direct children of pLayout are matched by name. The panel itself is not
                ' among them, so its own entry is handled after this loop through pnode.
                For Each ctrl As Control In pLayout.Controls

                    pnode = nodes(i).ChildNodes.Item(0).InnerText.Trim

                    If ctrl.Name = pnode Then
                        ' The text is converted implicitly to integers. Non-numeric text throws
                        ' into the outer handler and stops the rest of the template.
                        ctrl.Left = nodes(i).ChildNodes.Item(1).InnerText
                        ctrl.Top = nodes(i).ChildNodes.Item(2).InnerText
                        ctrl.Width = nodes(i).ChildNodes.Item(3).InnerText
                        ctrl.Height = nodes(i).ChildNodes.Item(4).InnerText

                        ' lblACPay keeps its designer font. Child 14 of its entry decides whether
                        ' the A/C payee mark may be shown. If child 14 is missing, the exception
                        ' is swallowed and showACPayee keeps its previous value.
                        If ctrl.Name <> "lblACPay" Then
                            If (CType(nodes(i).ChildNodes.Item(7).InnerText, Boolean)) Then
                                ctrl.Font = New Font(nodes(i).ChildNodes.Item(5).InnerText, CSng(nodes(i).ChildNodes.Item(6).InnerText), FontStyle.Bold)
                            Else
                                ctrl.Font = New Font(nodes(i).ChildNodes.Item(5).InnerText, CSng(nodes(i).ChildNodes.Item(6).InnerText), FontStyle.Regular)
                            End If
                        Else
                            Try
                                If nodes(i).ChildNodes.Item(14).InnerText = "NotShow" Then ' Show Payee Label
                                    showACPayee = False
                                    lblACPay.Visible = False
                                Else
                                    showACPayee = True
                                    lblACPay.Visible = True
                                End If
                            Catch ex As Exception

                            End Try
                        End If

                        'Date Format
                        Try
                            ' The date format is carried in child 13 of the lblD1 entry only. The
                            ' month boxes are re-shown first because Format4 hides them. Any
                            ' unrecognised format is treated the same as Default: two month boxes
                            ' and no extra year boxes.
                            If ctrl.Name = "lblD1" Then
                                date_format = nodes(i).ChildNodes.Item(13).InnerText
                                lblM1.Visible = True
                                lblM2.Visible = True
                                ' This is the default Month Fomat
                                If date_format = "Default" Then
                                    lblM3.Visible = False
                                    lblY3.Visible = False
                                    lblY4.Visible = False
                                    fm.Visible = False
                                    CS.Visible = False
                                ElseIf date_format = "Format1" Then
                                    lblM3.Visible = False
                                    lblY3.Visible = True
                                    lblY4.Visible = True
                                    fm.Visible = False
                                    CS.Visible = False
                                ElseIf date_format = "Format2" Then
                                    lblM3.Visible = True
                                    lblY3.Visible = False
                                    lblY4.Visible = False
                                    fm.Visible = False
                                    CS.Visible = False
                                ElseIf date_format = "Format3" Then
                                    lblM3.Visible = True
                                    lblY3.Visible = True
                                    lblY4.Visible = True
                                    fm.Visible = False
                                    CS.Visible = False
                                ElseIf date_format = "Format4" Then
                                    lblM3.Visible = False
                                    lblM1.Visible = False
                                    lblM2.Visible = False
                                    lblY1.Visible = True
                                    lblY2.Visible = True
                                    lblY3.Visible = True
                                    lblY4.Visible = True
                                    ' Format4 is the only format that shows fm and CS. The date
                                    ' handler fills them with the full month name and a comma.
                                    fm.Visible = True
                                    CS.Visible = True
                                Else
                                    lblM3.Visible = False
                                    lblY3.Visible = False
                                    lblY4.Visible = False
                                    fm.Visible = False
                                    CS.Visible = False
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                        'Separator Special feature.
                        If ctrl.Name = "lblSeparator1" Then

                            ' The same text goes to both separators, so the two always match.
                            If nodes(i).ChildNodes.Item(14).InnerText <> "" Then

                                lblSeparator1.Text = nodes(i).ChildNodes.Item(14).InnerText
                                lblSeparator2.Text = nodes(i).ChildNodes.Item(14).InnerText
                                lblSeparator1.Visible = True
                                lblSeparator2.Visible = True
                            Else
                                lblSeparator1.Visible = False
                                lblSeparator2.Visible = False
                            End If
                        End If


                        If ctrl.Name = "lblAuthorizedPerson" Then


                            ' Child 10 drives both the checkbox and the label, keeping the
                            ' on-screen option in step with what prints.
                            If CType(nodes(i).ChildNodes.Item(10).InnerText, Boolean) Then

                                chkAuthPerson.Checked = True
                                lblAuthorizedPerson.Visible = True
                            Else
                                chkAuthPerson.Checked = False
                                lblAuthorizedPerson.Visible = False
                            End If
                        End If

                        If ctrl.Name = "lblCompany" Then

                            ' The company entry uses the same child 10 flag as the authorised
                            ' person entry, each read from its own element.
                            If CType(nodes(i).ChildNodes.Item(10).InnerText, Boolean) Then

                                chkCompany.Checked = True
                                lblCompany.Visible = True
                            Else
                                chkCompany.Checked = False
                                lblCompany.Visible = False
                            End If

                        End If


                        ' Child 8 wraps the label's current text in three asterisks and records a
                        ' flag for later use. For example, "1,000.00" becomes "***1,000.00***".
                        ' Both amount-word lines are wrapped together.
                        If CType(nodes(i).ChildNodes.Item(8).InnerText, Boolean) Then
                            If ctrl.Name = "lblRecipient" Then
                                StarPayee = True
                                lblRecipient.Text = "***" & lblRecipient.Text & "***"
                            ElseIf ctrl.Name = "lblAmount" Then
                                starAmount = True
                                lblAmount.Text = "***" & lblAmount.Text & "***"

                            ElseIf ctrl.Name = "lblAmountWord1" Then
                                StarAmountWord = True
                                lblAmountWord1.Text = "***" & lblAmountWord1.Text & "***"
                                lblAmountWord2.Text = "***" & lblAmountWord2.Text & "***"
                            End If

                        Else
                            If ctrl.Name = "lblRecipient" Then
                                StarPayee = False
                            ElseIf ctrl.Name = "lblAmount" Then
                                starAmount = False

                            ElseIf ctrl.Name = "lblAmountWord1" Then
                                StarAmountWord = False
                            End If
                        End If

                        If ctrl.Name = "lblAmountWord1" Then
                            ' This runs after the asterisk step, so the uppercasing applies to the
                            ' already wrapped text. The asterisks are unaffected by ToUpper.
                            If CType(nodes(i).ChildNodes.Item(9).InnerText, Boolean) Then
                                AllCapAmount = True
                                lblAmountWord1.Text = lblAmountWord1.Text.ToUpper
                                lblAmountWord2.Text = lblAmountWord2.Text.ToUpper
                            Else
                                AllCapAmount = False
                            End If
                        End If

                        ' The signature image is only shown when SoftwareType is "Ultimate". In
                        ' every other case, each matched control hides it again.
                        If SoftwareType = "Ultimate" Then
                            If ctrl.Name = "lblDigitalSignature" Then
                                ' Child 17 holds the signature as base64 image bytes. An empty
                                ' value hides the picture instead of decoding.
                                Dim picbase64 As String = nodes(i).ChildNodes.Item(17).InnerText

                                If picbase64 <> String.Empty Then
                                    Dim b() As Byte = Convert.FromBase64String(picbase64)
                                    lblDigitalSignature.Image = Image.FromStream(New System.IO.MemoryStream(b))
                                    lblDigitalSignature.SizeMode = PictureBoxSizeMode.StretchImage
                                    lblDigitalSignature.Visible = True
                                Else
                                    lblDigitalSignature.Visible = False
                                End If

                            End If
                        Else
                            lblDigitalSignature.Visible = False
                        End If


                    End If
                Next

                ' pnode still holds the name read for this element. An entry named "pLayout" sets
                ' the panel's own geometry, which the inner loop never reaches.
                If pnode = "pLayout" Then
                    pLayout.Left = nodes(i).ChildNodes.Item(1).InnerText
                    pLayout.Top = nodes(i).ChildNodes.Item(2).InnerText
                    pLayout.Width = nodes(i).ChildNodes.Item(3).InnerText
                    pLayout.Height = nodes(i).ChildNodes.Item(4).InnerText

                    ' For the panel, child 14 is a file name inside Cheque\ChequeLogo under the
                    ' startup folder. The file holds base64 text, which is decoded and stretched
                    ' as the panel background. Any read or decode failure just clears the
                    ' background.
                    If nodes(i).ChildNodes.Item(14).InnerText <> "" Then
                        Try
                            Dim imgname As String = nodes(i).ChildNodes.Item(14).InnerText & ""
                            Dim path As String = Application.StartupPath & "\Cheque\ChequeLogo\" & imgname & ""

                            Dim s = New StreamReader(path)
                            Dim logoBase64 As String = s.ReadToEnd()
                            s.Close()
                            Dim imgXmlString1 As String = ""
                            Dim b() As Byte = Convert.FromBase64String(logoBase64)
                            setupimg = Image.FromStream(New System.IO.MemoryStream(b))
                            Dim bmp As Bitmap = New Bitmap(setupimg)
                            bmp.Dispose()

                            Dim rct As Rectangle = New Rectangle(0, 0, 500, 60)
                            pLayout.BackgroundImage = setupimg
                            pLayout.BackgroundImageLayout = ImageLayout.Stretch
                            s.Close()

                        Catch x As Exception
                            pLayout.BackgroundImage = Nothing
                        End Try

                    Else
                        pLayout.BackgroundImage = Nothing
                    End If


                    ' Child 11 gives the page orientation. The offsets in children 15 and 16 are
                    ' optional: if reading them fails, pLayoutTop and pLayoutLeft keep their
                    ' earlier values.
                    PageOrientation = nodes(i).ChildNodes.Item(11).InnerText
                    Try
                        pLayoutTop = nodes(i).ChildNodes.Item(16).InnerText
                        pLayoutLeft = nodes(i).ChildNodes.Item(15).InnerText
                    Catch ex As Exception

                    End Try

                End If
            Next

        Catch ex As Exception
            ' The full exception text, including the stack, is shown under the application name.
            MessageBox.Show(ex.ToString, AppName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


#End Region

#Region "Designer"

    ''' <summary>
    ''' Splits the chosen date into one character per box, following the date_format that
    ''' setup_cheque loaded. Take 5 March 2024: the day gives D1 "0" and D2 "5". The month gives
    ''' "0","3", or "M","a","r" under Format2 or Format3. The year gives "2","4", or "2","0","2","4"
    ''' under Format1 or Format3.
    ''' </summary>
    Private Sub dtpDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged
        strDay = dtpDate.Value.Day
        strMonth = dtpDate.Value.Month
        tmpYear = dtpDate.Value.Year
        ' strYear keeps the last two digits, so "2024" becomes "24" for the two-box year layout.
        strYear = tmpYear.Substring(2)
        strLongMonth = dtpDate.Value.ToString("MMM")
        fullmonthName = dtpDate.Value.ToString("MMMM")

        If strDay.Length = 1 Then
            lblD1.Text = 0
            lblD2.Text = strDay
        Else
            ' A two-digit day such as "17" splits into D1 "1" and D2 "7". Single digits take a
            ' leading "0" above.
            lblD1.Text = strDay.Substring(0, strDay.Length - 1)
            lblD2.Text = strDay.Substring(1)
        End If

        If date_format = "Format2" Or date_format = "Format3" Then
            ' Format2 and Format3 print the abbreviated month name one letter per box. Other
            ' formats print the month number.
            lblM1.Text = strLongMonth.Substring(0, 1)
            lblM2.Text = strLongMonth.Substring(1, 1)
            lblM3.Text = strLongMonth.Substring(2)
        Else

            If strMonth.Length = 1 Then
                lblM1.Text = 0
                lblM2.Text = strMonth
            Else
                lblM1.Text = strMonth.Substring(0, strMonth.Length - 1)
                lblM2.Text = strMonth.Substring(1)
            End If

        End If

        If date_format = "Format1" Or date_format = "Format3" Then
            lblY1.Text = tmpYear.Substring(0, 1)
            lblY2.Text = tmpYear.Substring(1, 1)
            lblY3.Text = tmpYear.Substring(2, 1)
            lblY4.Text = tmpYear.Substring(3)

        Else
            lblY1.Text = strYear.Substring(0, strYear.Length - 1)
            lblY2.Text = strYear.Substring(1)
        End If


        ' Format4 overrides the year boxes with all four digits and adds the full month name
        ' followed by a comma. The month boxes were hidden for it in setup_cheque.
        If date_format = "Format4" Then
            lblY1.Text = tmpYear.Substring(0, 1)
            lblY2.Text = tmpYear.Substring(1, 1)
            lblY3.Text = tmpYear.Substring(2, 1)
            lblY4.Text = tmpYear.Substring(3)
            fm.Text = fullmonthName
            CS.Text = ","

        End If
    End Sub

    'Payee Name can be entered now.
    Private Sub rdoNew_ToggleStateChanged_1(ByVal sender As Object, ByVal args As _
            Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoNew.ToggleStateChanged
        ' Choosing a new payee clears and shows the free-text box and hides the database list.
        If rdoNew.IsChecked Then
            txtPayee.Text = ""
            txtPayee.Visible = True
            ddlPayee.Visible = False
        Else
            txtPayee.Visible = False
        End If
    End Sub

    'Payee Name is selected from DB.
    Private Sub rdoDatabase_ToggleStateChanged(ByVal sender As Object, ByVal args As _
            Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDatabase.ToggleStateChanged
        ' Choosing the database shows the payee list and hides the free-text box.
        If rdoDatabase.IsChecked Then
            ddlPayee.Visible = True
            txtPayee.Visible = False
        Else
            ddlPayee.Visible = False
        End If
    End Sub

    'Cross (LIne and Account payee only)
    Private Sub rdoCross_ToggleStateChanged(ByVal sender As Object, ByVal args As _
          Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoCross.ToggleStateChanged

        ' Crossing always shows the line, so its optional checkbox is hidden. The A/C payee mark
        ' appears only if the loaded template allowed it through showACPayee.
        If rdoCross.IsChecked Then
            If showACPayee Then
                lblACPay.Visible = True
            End If

            lblLine.Visible = True
            chkLine.Visible = False
        End If
    End Sub


    'Bearer(Not Negotiable)
    Private Sub rdoBearer_ToggleStateChanged(ByVal sender As Object, ByVal args As _
          Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoBearer.ToggleStateChanged
        Try
            ' Bearer removes both crossing marks. It offers the line as an optional checkbox,
            ' which is reset to unchecked each time bearer is chosen.
            If rdoBearer.IsChecked Then

                lblACPay.Visible = False
                lblLine.Visible = False
                chkLine.Visible = True
                chkLine.Checked = False
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
End Namespace
