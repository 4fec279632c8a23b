Imports System.Drawing.Printing
Imports System.Xml
Namespace ValmeRex
''' <summary>
''' Reprints an issued cheque from Manage Cheque: the bank's layout (Tpl_&lt;bank&gt;.xml) filled
''' with the cheque's payee, amount, amount in words and date, printed at the template's place on
''' the cheque printer; the cheque is then marked PRINTED.
''' </summary>
Public Class frmEditChequePrinting
    Dim AccountID, IssuedID, ChequeNumber As Integer
    Dim Bank, Payee, Chq_Type, QuickAlign, Orientation As String
    Dim Chq_Date As Date
    Dim Amount As Double
    Dim Chq_Left, Chq_Top As Integer
    Dim oBLIssuedCheque As New BL.clsIssuedChq_Voucher

    Public Sub get_chqinfo(ByVal AcctID As Integer, ByVal BankCode As String, ByVal ChqDate As Date, ByVal PayeeName As String, ByVal ChqType As String, ByVal ChqAmount As Double, ByVal ID As Integer, ByVal ChqNo As Integer)
        AccountID = AcctID : Bank = BankCode : Chq_Date = ChqDate : Payee = PayeeName
        Chq_Type = ChqType : Amount = ChqAmount : IssuedID = ID : ChequeNumber = ChqNo
    End Sub

    ''' <summary>
    ''' Puts one label per field of the template on the panel, with the cheque's values.
    ''' </summary>
    Public Sub formLoad()
        Try
            Me.Text = "Print Cheque - " & ChequeNumber
            Dim dtAccount As DataTable = New BL.clsAccount().SelectByAcctID(AccountID)
            pLayout.Controls.Clear()
            Dim doc As New XmlDocument
            doc.XmlResolver = Nothing
            doc.Load(Application.StartupPath & "\Cheque\ChqTemplate\Tpl_" & Bank & ".xml")
            ' The date is laid out as Cheque Printing lays it out: lblD1's node holds the date format
            ' (Format1/3 four-digit year, Format2/3 month name in M1-M3, Format4 full month and
            ' year, any other two-digit month and year) and lblSeparator1's the separator; the stars
            ' (item 8) and capitals (item 9) of the amount and its words come from their nodes.
            Dim fmt As String = "", sep As String = "", starAmount, starWords, allCap As Boolean
            For Each node As XmlNode In doc.GetElementsByTagName("Control")
                If node.ChildNodes.Item(0).InnerText = "lblD1" Then fmt = node.ChildNodes.Item(13).InnerText
                If node.ChildNodes.Item(0).InnerText = "lblSeparator1" Then sep = node.ChildNodes.Item(14).InnerText
                If node.ChildNodes.Item(0).InnerText = "lblAmount" Then starAmount = CBool(node.ChildNodes.Item(8).InnerText)
                If node.ChildNodes.Item(0).InnerText = "lblAmountWord1" Then starWords = CBool(node.ChildNodes.Item(8).InnerText) : allCap = CBool(node.ChildNodes.Item(9).InnerText)
            Next
            ' The amount and its words as Cheque Printing makes them (UCAmount_KeyUp): the bank's amount
            ' format (1 where it has none) gives the decimals; company format 1 takes DollarsToString and
            ' groups of three, any other Get_AmountForconnedian and the grouping of its NumberFormat (0
            ' threes, 1 three then twos, 2 one comma, 3 none). A template CPN of 1 prints the words of
            ' Get_AmountForconnedian without stars or capitals.
            Dim AmountFormat As Integer = 1
            For Each bnk As DataRow In New BL.clsBank().SelectAll.Select("BankCode = '" & Bank & "'")
                If Not IsDBNull(bnk("AmountFormat")) Then AmountFormat = CInt(bnk("AmountFormat"))
            Next
            Dim dtFormat As DataTable = New BL.clsAmountFormat().SelectAllFormat
            Dim CompFormat As Integer = CInt(New BL.clsCompany().SelectByID(CompID).Rows(0)("AmountFormatID"))
            Dim cpn As Boolean = doc.GetElementsByTagName("CPN").Count > 0 AndAlso doc.GetElementsByTagName("CPN")(0).InnerText = "1"
            Dim nfi As Globalization.NumberFormatInfo = CType(Globalization.NumberFormatInfo.CurrentInfo.Clone, Globalization.NumberFormatInfo)
            nfi.NumberGroupSizes = If(CompFormat = 1, {3}, {({3}), ({3, 2}), ({3, 0}), ({0})}(CInt(dtFormat.Select("FormatID=" & CompFormat)(0)("NumberFormat"))))
            Dim amt As String = Amount.ToString(If(CInt(dtFormat.Select("FormatID=" & AmountFormat)(0)("NoOfDigit")) <> 3, "#,##0.00", If(CompFormat = 1, "#,##0.000", "0.000")), nfi)
            Dim toWords = Function(text As String) As String
                              Dim w As String = If(CompFormat = 1 And Not cpn, New clsAmountToWords().DollarsToString(text, dtAccount.Rows(0)("MainUnit").ToString, dtAccount.Rows(0)("FractionUnit").ToString, True, CBool(dtAccount.Rows(0)("ShowBefore"))),
                                  New clsAmountInWords().Get_AmountForconnedian(text, dtAccount.Rows(0)("MainUnit").ToString, dtAccount.Rows(0)("FractionUnit").ToString, CBool(dtAccount.Rows(0)("ShowBefore")), Bank, AmountFormat))
                              If starWords And Not cpn Then w = "***" & w & "***"
                              Return If(allCap And Not cpn, w.ToUpper, w)
                          End Function
            Dim words As String = toWords(CStr(Amount))
            If starAmount Then amt = "***" & amt & "***"
            Dim m As String = Chq_Date.ToString(If(fmt = "Format2" Or fmt = "Format3", "MMM", "MM"))
            Dim y As String = Chq_Date.ToString(If(fmt = "Format1" Or fmt = "Format3" Or fmt = "Format4", "yyyy", "yy"))
            Dim values As New Dictionary(Of String, String) From {{"lblRecipient", Payee}, {"lblAmount", amt},
                {"lblAmountWord1", words}, {"lblAmountWord2", ""}, {"lblACPay", "NOT NEGOTIABLE" & vbNewLine & "A/C PAYEE ONLY"},
                {"lblD1", Chq_Date.ToString("dd").Substring(0, 1)}, {"lblD2", Chq_Date.ToString("dd").Substring(1, 1)}, {"lblY1", y.Substring(0, 1)}, {"lblY2", y.Substring(1, 1)}}
            If fmt = "Format4" Then
                values.Add("fm", Chq_Date.ToString("MMMM")) : values.Add("CS", ",")
            Else
                values.Add("lblM1", m.Substring(0, 1)) : values.Add("lblM2", m.Substring(1, 1))
            End If
            If m.Length = 3 Then values.Add("lblM3", m.Substring(2))
            If y.Length = 4 Then values.Add("lblY3", y.Substring(2, 1)) : values.Add("lblY4", y.Substring(3, 1))
            If sep <> "" Then values.Add("lblSeparator1", sep) : values.Add("lblSeparator2", sep)
            For Each node As XmlNode In doc.GetElementsByTagName("Control")
                Dim name As String = node.ChildNodes.Item(0).InnerText
                If name = "pLayout" Then
                    pLayout.Size = New Size(CInt(node.ChildNodes.Item(3).InnerText), CInt(node.ChildNodes.Item(4).InnerText))
                    ' The buttons go below the cheque and the dialog takes its size, as the alignment preview does.
                    btnPrint.Top = pLayout.Bottom + 12 : btnClose.Top = btnPrint.Top
                    Me.ClientSize = New Size(Math.Max(Me.ClientSize.Width, pLayout.Right + 18), btnPrint.Bottom + 12)
                    Orientation = node.ChildNodes.Item(11).InnerText
                    QuickAlign = node.ChildNodes.Item(13).InnerText
                    Chq_Left = CInt(node.ChildNodes.Item(15).InnerText)
                    Chq_Top = CInt(node.ChildNodes.Item(16).InnerText)
                ElseIf values.ContainsKey(name) AndAlso Not (name = "lblACPay" And (Chq_Type <> "CROSS" Or node.ChildNodes.Item(14).InnerText = "NotShow")) Then
                    Dim lbl As New Label
                    lbl.Name = name
                    lbl.Text = values(name)
                    lbl.Bounds = New Rectangle(CInt(node.ChildNodes.Item(1).InnerText), CInt(node.ChildNodes.Item(2).InnerText), CInt(node.ChildNodes.Item(3).InnerText), CInt(node.ChildNodes.Item(4).InnerText))
                    If name <> "lblACPay" Then lbl.Font = New Font(node.ChildNodes.Item(5).InnerText, CSng(Val(node.ChildNodes.Item(6).InnerText)), If(CBool(node.ChildNodes.Item(7).InnerText), FontStyle.Bold, FontStyle.Regular))
                    pLayout.Controls.Add(lbl)
                End If
            Next
            ' The words go over two lines as Cheque Printing lays them while the amount is typed
            ' (UCAmount_KeyUp): words that do not fit lblAmountWord1's width (with its two units of
            ' slack) are cut at the length they had at the last keystroke at which they fitted, moved
            ' back to the last space before it; the second line starts with that space.
            Dim word1 As Control = pLayout.Controls("lblAmountWord1"), word2 As Control = pLayout.Controls("lblAmountWord2")
            If word1 IsNot Nothing AndAlso word2 IsNot Nothing Then
                Dim g As Graphics = word1.CreateGraphics, lastLength As Integer = 0
                Dim fits = Function(w As String) g.MeasureString(w, word1.Font).Width + 2.0F <= word1.Width
                For i As Integer = 1 To CStr(Amount).Length
                    Dim typed As String = toWords(CStr(Amount).Substring(0, i))
                    If fits(typed) Then lastLength = typed.Length
                Next
                If Not fits(words) Then
                    Dim cut As Integer = If(words(lastLength) <> " ", words.Substring(0, lastLength).LastIndexOf(" "), lastLength)
                    word1.Text = words.Substring(0, cut) : word2.Text = words.Substring(cut)
                End If
                g.Dispose()
            End If
            btnPrint.Enabled = True
        Catch ex As Exception
            btnPrint.Enabled = False
            MessageBox.Show("Cheque Alignment of " & Bank & " is not found. Please align the cheque first.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub CallPrint()
        Try
            If Not btnPrint.Enabled Then Exit Sub
            ' The Trial edition refuses amounts above 999, as every cheque print does.
            If producttype = "Trial" And Amount > 999 Then
                MessageBox.Show("Trial Version can print upto 999.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim PrinterName As String = New BL.clsDefaultPrinter().SelectAll.Rows(0).Item("ChqPrinter").ToString
            If PrinterName = "Prompt for Printer" Then
                If PrintDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
                PrinterName = PrintDialog1.PrinterSettings.PrinterName
            End If
            PrintDocument1.PrinterSettings.PrinterName = PrinterName
            PrintDocument1.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
            PrintDocument1.DefaultPageSettings.Landscape = (Orientation = "L")
            PrintDocument1.Print()
            oBLIssuedCheque.UpdateChqStatus(IssuedID, "PRINTED")
        Catch ex As Exception
            MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Quick-align places the cheque against the page's sides; "Manual" (or none) at the panel's place.
        Dim x As Integer = 0, y As Integer = 0
        Dim page As Size = e.PageBounds.Size
        ' Mono's printer graphics count in points (1/72 in), and give a landscape page its portrait bounds.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            e.Graphics.ScaleTransform(0.72F, 0.72F)
            If e.PageSettings.Landscape AndAlso page.Width < page.Height Then page = New Size(page.Height, page.Width)
        End If
        Dim w As Integer = page.Width - pLayout.Width, h As Integer = page.Height - pLayout.Height
        If QuickAlign <> "" AndAlso QuickAlign <> "Manual" Then
            If QuickAlign.EndsWith("C") Then x = w \ 2
            If QuickAlign.EndsWith("R") Then x = w
            If QuickAlign.StartsWith("C") Then y = h \ 2
            If QuickAlign.StartsWith("B") Then y = h
        End If
        For Each lbl As Control In pLayout.Controls
            e.Graphics.DrawString(lbl.Text, lbl.Font, Brushes.Black, x + Chq_Left + lbl.Left, y + Chq_Top + lbl.Top)
        Next
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        CallPrint()
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
