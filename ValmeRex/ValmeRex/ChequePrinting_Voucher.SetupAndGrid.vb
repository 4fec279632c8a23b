' Lays out a cheque preview from a per-bank XML template and keeps its amount labels in step with
' the voucher grid's totals. setup_cheque reads each Control entry of the template, applies
' position, size, font and option flags to the matching child of pLayout, and stores flags such as
' StarPayee, starAmount, StarAmountWord, AllCapAmount, showACPayee and cpn in shared fields.
' gvVoucher_GroupSummaryEvaluate1 reads those fields when the grid's summaries are evaluated, so
' the template must be loaded first for them to take effect. That handler formats the numeric
' amount, builds the amount in words and splits the words across lblAmountWord1 and
' lblAmountWord2. The radio-button handlers switch payee entry between a list and free text and
' toggle the crossing marks, with rdoCross honouring the showACPayee flag the template set.
Imports System.Data.OleDb
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI.Localization

Imports System.ComponentModel
Imports System.Drawing
Imports Telerik.WinControls

Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.IO



Imports BL
Imports System.Data
Imports System.Data.SqlClient
Imports System.Xml
Namespace ValmeRex
Partial Public Class ChequePrinting_Voucher
    Inherits UserControl

#Region "New"
    ''' <summary>
    ''' Each Control element's child nodes are read by position: 0 control name, 1 to 4 left, top,
    ''' width and height, 5 to 7 font name, size and bold flag, 8 asterisk flag, 9 upper-case flag,
    ''' 10 show flag, 11 page orientation, 12 update date, 13 date format or quick-align value, 14
    ''' extra text, 15 and 16 layout offsets, 17 base64 signature image. The outer Catch swallows
    ''' any error, so a missing node or bad number stops the remaining entries while those already
    ''' applied stay in place.
    ''' </summary>
    Private Sub setup_cheque()
        Dim isFound As Boolean
        Try

            ' Both separators start hidden; only a lblSeparator1 entry with non-empty text shows
            ' them again.
            lblSeparator1.Visible = False
            lblSeparator2.Visible = False
            isFound = False

            Dim templateDoc As New XmlDataDocument()
            Dim ctlName As String = ""
            ' The template is chosen by BankCode; if the file cannot be opened the outer Catch
            ' exits with the separators hidden and every other control as it was.
            Using fs1 As New FileStream(filepath & "Tpl_" & BankCode & ".xml", FileMode.Open, FileAccess.Read)

                templateDoc.Load(fs1)
            End Using
            Dim xList As XmlNodeList = templateDoc.GetElementsByTagName("Control")
            ' Only the first CPN element's first child is read; without a CPN element cpn is "0",
            ' and the summary handler only reacts to "1".
            If templateDoc.GetElementsByTagName("CPN").Count > 0 Then
                Dim xListCPN As XmlNodeList = templateDoc.GetElementsByTagName("CPN")
                cpn = xListCPN(0).ChildNodes.Item(0).InnerText
            Else
                cpn = "0"
            End If
            Dim i As Integer
            For i = 0 To xList.Count - 1
                ' QuickAlign and UpdateDate are overwritten for every entry, so they end up
                ' holding the last Control entry's values; an unparsable date is ignored and the
                ' previous UpdateDate stays.
                QuickAlign = xList(i).ChildNodes.Item(13).InnerText
                Try
                    UpdateDate = CDate(xList(i).ChildNodes.Item(12).InnerText)
                Catch ex1 As Exception

                End Try

                isFound = False
                For Each ctl As Control In pLayout.Controls
                    ' ctlName is assigned only inside this loop, so the pLayout check below relies on
                    ' the panel having at least one child control.
                    ctlName = xList(i).ChildNodes.Item(0).InnerText.Trim

                    ' Geometry values go through CInt, so a non-numeric node throws and ends the
                    ' whole template load.
                    If ctl.Name = ctlName Then
                        ctl.Left = CInt(xList(i).ChildNodes.Item(1).InnerText)
                        ctl.Top = CInt(xList(i).ChildNodes.Item(2).InnerText)
                        ctl.Width = CInt(xList(i).ChildNodes.Item(3).InnerText)

                        ctl.Height = CInt(xList(i).ChildNodes.Item(4).InnerText)

                        ' lblACPay keeps its font; its node 14 instead decides visibility and
                        ' showACPayee, which rdoCross reads later. Any text other than "NotShow"
                        ' shows it, and a missing node leaves the previous state.
                        If (Not (ctl.Name = "lblACPay")) Then
                            If CBool(xList(i).ChildNodes.Item(7).InnerText) = True Then
                                ctl.Font = New Font(xList(i).ChildNodes.Item(5).InnerText, CSng(xList(i).ChildNodes.Item(6).InnerText), FontStyle.Bold)
                            Else
                                ctl.Font = New Font(xList(i).ChildNodes.Item(5).InnerText, CSng(xList(i).ChildNodes.Item(6).InnerText), FontStyle.Regular)
                            End If
                        Else
                            Try
                                If xList(i).ChildNodes.Item(14).InnerText = "NotShow" Then
                                    lblACPay.Visible = False
                                    showACPayee = False
                                Else
                                    lblACPay.Visible = True
                                    showACPayee = True
                                End If
                            Catch ex As Exception

                            End Try


                        End If
                        Try
                            If ctl.Name = "lblD1" Then
                                date_format = xList(i).ChildNodes.Item(13).InnerText
                                ' Only Format4 hides lblM1 and lblM2; they are shown first so a
                                ' template loaded after a Format4 one gets its month back. Any
                                ' unknown format behaves like Default.
                                lblM1.Visible = True
                                lblM2.Visible = True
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

                        ' Node 10 sets both the checkbox and the label, so the two start out in
                        ' agreement for this template.
                        If ctl.Name = "lblAuthorizedPerson" Then
                            If CBool(xList(i).ChildNodes.Item(10).InnerText) = True Then
                                chkAuthPerson.Checked = True
                                lblAuthorizedPerson.Visible = True
                            Else
                                chkAuthPerson.Checked = False
                                lblAuthorizedPerson.Visible = False
                            End If
                        End If
                        If ctl.Name = "lblCompany" Then
                            If CBool(xList(i).ChildNodes.Item(10).InnerText) = True Then
                                chkCompany.Checked = True
                                lblCompany.Visible = True
                            Else
                                chkCompany.Checked = False
                                lblCompany.Visible = False
                            End If
                        End If
                        ' The same node 14 text goes to both separators; empty text hides both.
                        If ctl.Name = "lblSeparator1" Then
                            If Not (xList(i).ChildNodes.Item(14).InnerText = "") Then
                                lblSeparator1.Text = xList(i).ChildNodes.Item(14).InnerText
                                lblSeparator2.Text = xList(i).ChildNodes.Item(14).InnerText
                                lblSeparator1.Visible = True
                                lblSeparator2.Visible = True
                            Else
                                lblSeparator1.Visible = False
                                lblSeparator2.Visible = False
                            End If

                        End If
                        ' Node 8 sets the matching asterisk flag and wraps the label's current
                        ' text. The Contains("*") check stops repeated loads from stacking marks:
                        ' "ABC" becomes "***ABC***" once and is left alone after that. The Else
                        ' branch only clears the flag; text already wrapped keeps its asterisks
                        ' until it is rewritten.
                        If CBool(xList(i).ChildNodes.Item(8).InnerText) = True Then


                            If ctl.Name = "lblRecipient" Then
                                StarPayee = True
                                If Not lblRecipient.Text.Contains("*") Then
                                    lblRecipient.Text = "***" & lblRecipient.Text & "***"

                                End If

                            ElseIf ctl.Name = "lblAmount" Then
                                starAmount = True
                                If Not lblAmount.Text.Contains("*") Then
                                    lblAmount.Text = "***" & lblAmount.Text & "***"

                                End If
                            ElseIf ctl.Name = "lblAmountWord1" Then
                                ' The amount-in-words flag covers both word lines, since the words
                                ' can be split across them.
                                StarAmountWord = True
                                If Not lblAmountWord1.Text.Contains("*") Then
                                    lblAmountWord1.Text = "***" & lblAmountWord1.Text & "***"

                                End If
                                If Not lblAmountWord2.Text.Contains("*") Then
                                    lblAmountWord2.Text = "***" & lblAmountWord2.Text & "***"

                                End If

                            End If
                        Else

                            If ctl.Name = "lblRecipient" Then
                                StarPayee = False

                            ElseIf ctl.Name = "lblAmount" Then
                                starAmount = False

                            ElseIf ctl.Name = "lblAmountWord1" Then
                                StarAmountWord = False

                            End If
                        End If
                        ' Node 9 upper-cases the words already shown, and AllCapAmount makes the
                        ' summary handler upper-case words it builds later.
                        If ctl.Name = "lblAmountWord1" Then
                            If CBool(xList(i).ChildNodes.Item(9).InnerText) = True Then
                                AllCapAmount = True
                                lblAmountWord1.Text = lblAmountWord1.Text.ToUpper

                                lblAmountWord2.Text = lblAmountWord2.Text.ToUpper
                            Else
                                AllCapAmount = False

                            End If
                        End If
                        ' The signature is only loaded when SoftwareType is "Ultimate"; otherwise
                        ' lblDigitalSignature is hidden each time any template entry matches a
                        ' control.
                        If SoftwareType = "Ultimate" Then
                            If ctl.Name = "lblDigitalSignature" Then
                                ' Node 17 holds the image as base64; the text is cleared so only
                                ' the stretched image shows, and an empty node hides the label.
                                Dim Imagebase64String As String = xList(i).ChildNodes.Item(17).InnerText
                                If Imagebase64String <> String.Empty Then
                                    Dim byteBuffer() As Byte
                                    byteBuffer = Convert.FromBase64String(Imagebase64String)
                                    lblDigitalSignature.BackgroundImage = Image.FromStream(New MemoryStream(byteBuffer))
                                    lblDigitalSignature.BackgroundImageLayout = ImageLayout.Stretch
                                    lblDigitalSignature.Text = ""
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
                ' pLayout is not among its own child controls, so its entry is handled here after
                ' the inner loop, using the name read from the current entry.
                If ctlName = "pLayout" Then
                    pLayout.Width = CInt(xList(i).ChildNodes.Item(3).InnerText)
                    pLayout.Height = CInt(xList(i).ChildNodes.Item(4).InnerText)

                    ' The logo file under Cheque\ChequeLogo holds base64 text rather than raw
                    ' image bytes; any failure to read or decode it clears the background.
                    If Not (xList(i).ChildNodes.Item(14).InnerText = "") Then
                        Try
                            Dim logoFileName As String = xList(i).ChildNodes.Item(14).InnerText
                            Dim fullName As String = Application.StartupPath & "\Cheque\ChequeLogo\" & logoFileName
                            Dim strm As StreamReader = New StreamReader(fullName)
                            Dim eTxt As String = strm.ReadToEnd()
                            strm.Close()
                            Dim base64String As String = ""
                            Dim bytes As Byte() = Convert.FromBase64String(eTxt)
                            setupimg = Image.FromStream(New MemoryStream(bytes))
                            Dim bmp As Bitmap
                            bmp = New Bitmap(setupimg)
                            bmp.Dispose()
                            Dim bmp_rect As Rectangle
                            bmp_rect = New Rectangle(0, 0, 500, 60)

                            pLayout.BackgroundImage = setupimg
                            pLayout.BackgroundImageLayout = ImageLayout.Stretch


                        Catch ex As Exception

                            pLayout.BackgroundImage = Nothing

                        End Try
                    Else
                        pLayout.BackgroundImage = Nothing

                    End If
                    ' Node 15 gives the left offset and node 16 the top offset; they and
                    ' PageOrientation are stored in fields and not used further by this method.
                    pLayoutTop = CInt(xList(i).ChildNodes.Item(16).InnerText)
                    pLayoutLeft = CInt(xList(i).ChildNodes.Item(15).InnerText)

                    PageOrientation = xList(i).ChildNodes.Item(11).InnerText
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Unchecking only hides the dropdown; showing the text box is left to rdoNew's handler, which
    ''' fires when that option becomes checked.
    ''' </summary>
    Private Sub rdoDatabase_ToggleStateChanged_1(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoDatabase.ToggleStateChanged
        If rdoDatabase.IsChecked Then
            ddlPayee.Visible = True

            Me.txtPayee.Visible = False
        Else
            ddlPayee.Visible = False

        End If


    End Sub

    ''' <summary>
    ''' Selecting a new payee clears the text box so a previous entry is not carried into the new
    ''' one.
    ''' </summary>
    Private Sub rdoNew_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoNew.ToggleStateChanged

        If rdoNew.IsChecked = True Then
            txtPayee.Visible = True
            Me.txtPayee.Text = ""
            ddlPayee.Visible = False

        Else
            txtPayee.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Crossing shows the line and hides chkLine; the A/C payee mark appears only if the loaded
    ''' template allowed it through showACPayee. Nothing happens on uncheck, because rdoBearer's
    ''' handler does the reverse when it becomes checked.
    ''' </summary>
    Private Sub rdoCross_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoCross.ToggleStateChanged
        Try
            If rdoCross.IsChecked = True Then

                If showACPayee = True Then
                    lblACPay.Visible = True
                End If
                lblLine.Visible = True
                chkLine.Visible = False

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bearer removes both crossing marks and offers chkLine again, reset to unchecked.
    ''' </summary>
    Private Sub rdoBearer_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles rdoBearer.ToggleStateChanged
        Try
            If rdoBearer.IsChecked = True Then

                lblACPay.Visible = False
                lblLine.Visible = False
                chkLine.Visible = True
                chkLine.Checked = False


            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' The A/C Code choices depend on the row: the value in Cells(1) is passed to SelectbyACCatID
    ''' and the result becomes the editor's list, then the cell's current value is preselected. A
    ''' negative value keeps the previous list, and a non-numeric one throws and leaves the editor
    ''' untouched.
    ''' </summary>
    Private Sub gvVoucher_CellEditorInitialized1(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvVoucher.CellEditorInitialized
        Try
            If e.Column.HeaderText = "A/C Code" Then
                If Not gvVoucher.CurrentRow.Cells(1).Value = Nothing Then
                    Dim editor As RadDropDownListEditor = DirectCast(gvVoucher.ActiveEditor, RadDropDownListEditor)

                    Dim editorElement As RadDropDownListEditorElement = DirectCast(editor.EditorElement, RadDropDownListEditorElement)
                    If Integer.Parse(gvVoucher.CurrentRow.Cells(1).Value.ToString) >= 0 Then

                        dttempCode.Clear()
                        dttempCode = oBLACCode.SelectbyACCatID(CInt(gvVoucher.CurrentRow.Cells(1).Value))
                        editorElement.DataSource = dttempCode
                    End If

                    editorElement.SelectedValue = gvVoucher.CurrentCell.Value
                End If


            End If

        Catch ex As Exception

        End Try

    End Sub


    Private Sub gvVoucher_CellEndEdit(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles gvVoucher.CellEndEdit
        Try

            If e.ColumnIndex = 3 Then

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Raised once per summary item; only items named "Amount" and "Include Tax Amount" change
    ''' state. Words are built only while start is True, and this handler sets start at the end of a
    ''' run that did not throw, so the first completed evaluation only sets the numeric amount.
    ''' </summary>
    Private Sub gvVoucher_GroupSummaryEvaluate1(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GroupSummaryEvaluationEventArgs) Handles gvVoucher.GroupSummaryEvaluate
        '''Footer
        Try
            dtBank.Clear()
            dtBank = oBLBank.SelectAll

            ' A BankCode with no row makes foundbankRecord(0) throw, and the Catch skips the whole
            ' summary update. A null AmountFormat leaves bankAmountFormatID at 1.
            Dim foundbankRecord As DataRow() = dtBank.Select("BankCode = '" & BankCode & "'")
            Dim bankAmountFormatID As Integer = 1
            If Not IsDBNull(foundbankRecord(0)("AmountFormat")) Then
                bankAmountFormatID = CInt(foundbankRecord(0)("AmountFormat"))
            End If
            If e.SummaryItem.Name = "Amount" Then

                Amount = CDbl(e.Value)


            End If
            If e.SummaryItem.Name = "Include Tax Amount" Then

                ' A positive total enables the button when check_forbutton allows it; zero or a
                ' negative total leaves the button state as it is here.
                If e.Value > 0 Then

                    If check_forbutton() Then
                        btn_Enable()
                    End If


                End If


                Amount = CDbl(e.Value)

                lblAmount.Text = e.Value

                ' Trial builds cap the amount: a total of 1500 shows the warning and sets both
                ' Amount and lblAmount to 0, and the words below are then built from 0.
                If producttype = "Trial" Then


                    If Amount > 999 Then
                        MessageBox.Show("30 days Trial Expire. Maximum Amount that can be print limited to 999.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Amount = 0
                        lblAmount.Text = 0

                    End If

                End If
                If start Then
                    Dim AmtinWord As String = ""
                    Dim OriginalAmt As Double = Amount

                    ' Company format 1 uses DollarsToString on the amount rounded to two places,
                    ' and the label gets standard thousands grouping, e.g. 1234567.5 becomes
                    ' "1,234,567.50".
                    If CInt(dtCompany.Rows(0)("AmountFormatID").ToString) = 1 Then
                        'amount in word
                        AmtinWord = objAmtWords.DollarsToString(CStr(Math.Round(Amount, 2)), MainUnit, FractionUnit, True, showBefore)

                        lblAmount.Text = OriginalAmt.ToString("###,###,###,###,###,###,##0.00")

                    Else
                        ' Other company formats build the words from the bank's format ID, and the
                        ' digit grouping comes from the NumberFormat of the company's AmountFormat
                        ' row. An error in here keeps the ungrouped value set on lblAmount above.
                        Try

                            dtAmountFormat.Clear()
                            'amount in word
                            AmtinWord = objnewAmount.Get_AmountForconnedian(CStr(Amount), MainUnit, FractionUnit, showBefore, BankCode, bankAmountFormatID)
                            ''''''''Get NumberFormat record from Table
                            dtAmountFormat = oBLAmountFormat.SelectAllFormat()
                            Dim foundRows As DataRow() = dtAmountFormat.Select("FormatID=" & CInt(dtCompany.Rows(0)("AmountFormatID").ToString) & "")

                            NumberFormat = CInt(foundRows(0)("NumberFormat").ToString)

                            If NumberFormat = 0 Then

                                lblAmount.Text = OriginalAmt.ToString("###,###,###,###,###,###,##0.00")
                            ElseIf NumberFormat = 1 Then

                                ' Format 1 groups the last three digits and then pairs of digits.
                                ' Tracing 12345678: index1 = 8, a comma at 5 gives "12345,678.00",
                                ' at 3 gives "123,45,678.00", at 1 gives "1,23,45,678.00";
                                ' tempindex3 = 1 then stops the cascade.
                                tempString = OriginalAmt.ToString("##0.00")
                                index1 = tempString.IndexOf(".")
                                If index1 > 3 Then
                                    ' Every insertion happens during the i = 4 pass, and each temp
                                    ' index is zeroed once used, so later passes add nothing.
                                    For i As Integer = 0 To index1
                                        If i = 4 Then
                                            tempString = tempString.Insert((index1 - 3), ",")
                                            tempindex = index1 - 3
                                        End If
                                        If tempindex > 2 Then
                                            tempString = tempString.Insert((tempindex - 2), ",")
                                            tempindex2 = index1 - 5
                                            tempindex = 0
                                        End If
                                        If tempindex2 > 2 Then
                                            tempString = tempString.Insert((tempindex2 - 2), ",")
                                            tempindex3 = index1 - 7
                                            tempindex2 = 0
                                        End If
                                        If tempindex3 > 2 Then
                                            tempString = tempString.Insert((tempindex3 - 2), ",")
                                            tempindex4 = index1 - 9
                                            tempindex3 = 0
                                        End If
                                        If tempindex4 > 2 Then
                                            tempString = tempString.Insert((tempindex4 - 2), ",")

                                            tempindex4 = 0
                                        End If
                                    Next
                                End If
                                lblAmount.Text = tempString
                            ElseIf NumberFormat = 2 Then
                                ' Format 2 adds only the comma before the last three whole digits,
                                ' e.g. 1234567.5 becomes "1234,567.50".
                                index1 = 0
                                tempString = OriginalAmt.ToString("##0.00")
                                index1 = tempString.IndexOf(".")
                                If index1 > 3 Then

                                    tempString = tempString.Insert((index1 - 3), ",")

                                End If
                                lblAmount.Text = tempString
                            ElseIf NumberFormat = 3 Then

                                lblAmount.Text = OriginalAmt.ToString("##0.00")


                            End If
                            '' End NumberFormat
                            If Noofdigit = 3 Then

                                ' A three-digit setting replaces any grouping chosen above with an
                                ' ungrouped three-decimal figure, e.g. 1234.5 becomes "1234.500".
                                lblAmount.Text = OriginalAmt.ToString("##0.000")
                            End If

                        Catch ex As Exception

                        End Try

                    End If

                    ' Asterisks and upper-casing are applied to the whole word string before it is
                    ' split, so they carry across both word lines.
                    If StarAmountWord Then
                        AmtinWord = "***" & AmtinWord & "***"
                    End If
                    If AllCapAmount Then
                        AmtinWord = AmtinWord.ToUpper

                    End If


                    If starAmount Then

                        lblAmount.Text = "***" & lblAmount.Text & "***"
                    Else
                        lblAmount.Text = lblAmount.Text


                    End If

                    ' When the template's CPN is "1" the words are rebuilt from the bank format
                    ' even under company format 1, replacing the text built above.
                    If cpn = "1" Then

                        AmtinWord = objnewAmount.Get_AmountForconnedian(CStr(Amount), MainUnit, FractionUnit, showBefore, BankCode, bankAmountFormatID)

                    End If


                    ' The words are measured in the active control's font context: first their
                    ' full width, then, in a one-line no-wrap area of that width, how many
                    ' characters fit.
                    g = Graphics.FromHwnd(Me.ActiveControl.Handle)
                    StringSize = g.MeasureString(AmtinWord, lblAmountWord1.Font)
                    LayoutArea.Width = StringSize.Width
                    LayoutArea.Height = lblAmountWord1.Font.GetHeight(g)
                    NewStringFormat.FormatFlags = StringFormatFlags.NoWrap
                    StringSize = g.MeasureString(AmtinWord, lblAmountWord1.Font, LayoutArea, NewStringFormat, intCharactersFitted, intLinesFilled)
                    g.Dispose()

                    ' lastLength estimates how many characters fit on line one, keeping one
                    ' average character of margin and then two more characters. Example: 600 px
                    ' for 60 characters gives 10 px each; a 400 px label gives (400 - 10) * 60 /
                    ' 600 = 39, then 37.
                    Dim avgCharWidth As Integer = CInt(StringSize.Width / intCharactersFitted)
                    Try
                        lastLength = CInt((lblAmountWord1.Width - avgCharWidth) * intCharactersFitted / StringSize.Width)
                        lastLength -= 2
                    Catch ex As Exception

                    End Try

                    ' Only text wider than the first label is split. If the cut lands inside a
                    ' word, the cut moves back to the last space before it, so the second line
                    ' starts with that space and no word is broken.
                    If StringSize.Width > lblAmountWord1.Width Then
                        Dim wordsplit As String = AmtinWord(lastLength)
                        If Not AmtinWord(lastLength) = " " Then

                            lblAmountWord1.Text = AmtinWord.Substring(0, lastLength)
                            lblAmountWord2.Text = AmtinWord.Substring(lastLength)
                            index = lblAmountWord1.Text.LastIndexOf(" ")
                            lblAmountWord1.Text = AmtinWord.Substring(0, index)
                            lblAmountWord2.Text = AmtinWord.Substring(index)
                        Else

                            lblAmountWord1.Text = AmtinWord.Substring(0, lastLength)
                            lblAmountWord2.Text = AmtinWord.Substring(lastLength)
                        End If
                    Else

                        lastLength = AmtinWord.Length
                        lblAmountWord1.Text = AmtinWord
                        lblAmountWord2.Text = ""
                    End If

                End If

            End If

            ' Set only after a run completes, which allows word building on the following
            ' evaluations.
            start = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A new row is refused unless its amount cell, Cells(3), is non-empty and numeric; cancelling
    ''' keeps the user on the row.
    ''' </summary>
    Private Sub gvVoucher_UserAddingRow1(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewRowCancelEventArgs) Handles gvVoucher.UserAddingRow
        Try


            If Me.gvVoucher.CurrentRow.Cells(3).Value = "" Then
                MessageBox.Show("Amount cannot be empty.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            ElseIf Not IsNumeric(Me.gvVoucher.CurrentRow.Cells(3).Value) Then
                MessageBox.Show("Amount must be number. Please enter number for amount.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try

    End Sub


End Class
End Namespace
