' Converts a numeric amount string into cheque-style words: the main units, then optional fraction
' words or an "nn/100" figure, usually closed with " Only". Both Get_ functions load company and
' amount-format rows through the BL classes. They split the string at the decimal point and round
' the fraction to two or three digits. They then walk the format's detail rows to cut the whole
' part into named digit groups, which GroupToWords spells out. The second variant takes the format
' ID and a bank code; that bank's XML cheque template can switch the fraction to the figure form.
' The methods share state through class fields: GroupToWords reads hundred and FindSuffix reads
' dtFormatDetail, so a Get_ call must fill these first.
Option Explicit On
Imports System.Xml
Imports System.IO

Namespace ValmeRex

    Public Class clsAmountInWords

        Dim oBLCompany As New BL.clsCompany
        Dim oBlFormatDetail As New BL.clsAmountFormat
        Dim dtCompany As New DataTable
        Dim dtFormatDetail As New DataTable
        Private FormatID As Int32
        Private sequence, size As Int32
        ''' <summary>
        ''' Working values of the current conversion, kept as fields and overwritten on each call;
        ''' str_words builds up the spelled-out whole part from the lowest group upward.
        ''' </summary>
        Dim name, break_words, str_words, dollars, cents, str_dollars, str_cents As String
        ''' <summary>
        ''' Name taken from the first format row sorted by Sequence descending; GroupToWords puts it
        ''' after a hundreds digit.
        ''' </summary>
        Dim hundred As String
        Dim dtAmountFormat As New DataTable
        Dim oBLAmountFormat As New BL.clsAmountFormat
        ''' <summary>
        ''' Noofdigit comes from the format's NoOfDigit column; a value of 3 switches the fraction
        ''' to thousandths.
        ''' </summary>
        Dim NumberFormat, Noofdigit As Int32
        ''
        Dim connediancheque As Integer
        ''' <summary>
        ''' Folder of bank cheque templates; Get_AmountForconnedian opens Tpl_ plus the bank code
        ''' plus .xml from here.
        ''' </summary>
        Dim filepath As String = Application.StartupPath & "\Cheque\ChqTemplate\"
        Dim strBankCode As String
        ''' <summary>
        ''' Inner text of the first child of the last CPN element in the bank template; "1" selects
        ''' the figure form. Because it is a field, a template with no CPN elements keeps the value
        ''' from the previous call.
        ''' </summary>
        Dim centtono As String

        ''' <summary>
        ''' Uses the company's own amount format, looked up through CompID. mainunit follows the
        ''' whole part, and fraction goes before or after the fraction words according to
        ''' showBefore. Any exception, such as a missing company or format row or a non-numeric
        ''' amount, is swallowed and the function returns Nothing.
        ''' </summary>
        Public Function Get_Amount(ByVal amount As String, ByVal mainunit As String, ByVal fraction As String, ByVal showBefore As Boolean) As String
            Try
                dtCompany.Clear()
                dtCompany = oBLCompany.SelectByID(CompID)
                dtAmountFormat.Clear()
                dtAmountFormat = oBLAmountFormat.SelectAllFormat()
                Dim DRAF() As DataRow
                ' Finds the company's format row; with no match, DRAF(0) throws and the outer
                ' Catch leads to a Nothing result.
                DRAF = dtAmountFormat.Select("FormatID=" & CInt(dtCompany.Rows(0).Item("AmountFormatID").ToString) & "")
                Noofdigit = CInt(DRAF(0).Item("NoOfDigit").ToString)
                Dim isuse3d As Boolean = False
                Dim connedian As Boolean = False
                If Noofdigit = 3 Then
                    isuse3d = True
                End If
                ' connedian is true only when connediancheque is 1; it turns the fraction into an
                ' "nn/100" figure and drops " Only".
                If connediancheque = 1 Then
                    connedian = True
                End If
                ' Both parts default to "0" so that an amount with no fraction, or no whole part,
                ' still goes through the arithmetic below.
                dollars = CStr(0)
                cents = CStr(0)
                dtCompany.Clear()
                dtFormatDetail.Clear()
                ' The company row is read again to get FormatID; that format's detail rows (Size,
                ' AmountName, Sequence) drive the grouping below.
                dtCompany = oBLCompany.SelectByID(CompID)
                FormatID = CInt(dtCompany.Rows(0).Item("AmountFormatID").ToString)
                dtFormatDetail = oBlFormatDetail.SelectFormatDetail(FormatID)
                Dim dv As DataView = New DataView(dtFormatDetail)
                Dim position As Int32 = amount.IndexOf(".")

                'If position is the first character, then
                ' The whole string is made of the fraction (negative number)
                'If the position is the last character, then
                ' the whole string is made of main units (integer)

                If position < 0 Then
                    dollars = amount
                ElseIf position = 0 Then
                    cents = amount.Substring(position + 1)
                Else
                    dollars = amount.Substring(0, position)
                    cents = amount.Substring(position + 1)
                End If
                ' Two-digit fraction: the digits are padded, the first two become the integer part
                ' and the rest a decimal tail, and CInt rounds. E.g. ".456" gives "45600", then
                ' "45.600", rounded to 46; ".5" gives 50.
                If Not isuse3d Then
                    cents = cents & "00"
                    cents = cents.Substring(0, 2) & "." & cents.Substring(2)
                    cents = CInt(cents).ToString()
                    ' Rounding can reach 100, e.g. ".995" becomes "99.500", and CInt rounds the
                    ' half to even, giving 100. The fraction then becomes 0 and dollars goes
                    ' through clsAmountToWords.IncrementDigits to carry one unit.
                    If cents = "100" Then cents = "0" : dollars = clsAmountToWords.IncrementDigits(dollars)
                Else
                    ' Three-digit fractions are scaled to thousandths: ".5" becomes "500.0",
                    ' giving 500, worded with the format's hundreds name.
                    hundred = CStr(dtFormatDetail.Select("", "Sequence DESC")(0)("AmountName"))
                    cents = cents & "000"
                    cents = cents.Substring(0, 3) & "." & cents.Substring(3)
                    cents = CInt(cents).ToString()
                    ' Same carry for three digits, e.g. ".9996" becomes "999.6", which rounds to
                    ' 1000.
                    If cents = "1000" Then cents = "0" : dollars = clsAmountToWords.IncrementDigits(dollars)
                End If
                ' Fraction words use the same group speller; a zero fraction yields an empty
                ' string, so no fraction name is attached to it.
                str_cents = GroupToWords(CLng(cents), 0)
                If str_cents = "" Then
                    str_cents = ""
                Else
                    If fraction.Trim() = "" Then
                        str_cents = str_cents
                    Else
                        If showBefore = True Then
                            str_cents = fraction & " " & str_cents
                        Else
                            str_cents = str_cents & " " & fraction
                        End If
                    End If
                End If
                If connedian = True Then
                    ' Figure form: e.g. cents 50 gives "50/100", or "500/1000" with three digits;
                    ' this replaces the words built above.
                    str_cents = cents & If(isuse3d, "/1000", "/100")
                End If
                ' Rows are taken from the highest Sequence down. The first row supplies the lowest
                ' digit group and the hundreds word; later rows supply the higher groups and the
                ' names placed after them.
                dv.Sort = "Sequence DESC "
                Dim intcount As Integer = 0

                Dim x As Integer = 0
                ' intcount is the number of digits still left of what has been worded. Example
                ' with rows of Size 3 named Hundred, Thousand, Million and dollars "1234567": the
                ' first pass words "567" and leaves 4. The second pass words "234" plus Thousand
                ' and leaves 1. In the third, Substring(-2, 3) throws, so the Catch words the
                ' leading "1" plus Million; intcount drops to -2 and the loop ends.
                For x = 0 To dv.Count - 1
                    size = CInt(dv(x)("Size"))
                    name = CStr(dv(x)("AmountName"))
                    If intcount = 0 Then
                        hundred = CStr(dv(x)("AmountName"))
                        ' An amount shorter than the first group is worded whole and intcount
                        ' stays 0, so the loop ends after this pass.
                        If dollars.Length < size Then
                            break_words = dollars.Substring(0)
                            intcount = 0
                        Else

                            break_words = dollars.Substring(dollars.Length - size)
                            intcount = dollars.Length - size
                        End If
                        str_words = GroupToWords(CInt(break_words), x) 'The String array that holds the amounts to be converted to words
                    Else

                        Try
                            break_words = dollars.Substring((intcount - size), (size))
                            ' An all-zero group such as "000" adds neither words nor its name.
                            If CInt(break_words) > 0 Then
                                str_words = GroupToWords(CInt(break_words), x) & " " & name & " " & str_words
                            End If

                        Catch ex As Exception
                            ' Reached when fewer than size digits remain; the leading intcount
                            ' digits form the last group.
                            break_words = dollars.Substring(0, (intcount))
                            If CInt(break_words) > 0 Then
                                str_words = GroupToWords(CInt(break_words), x) & " " & name & " " & str_words
                            End If
                        End Try
                        intcount = intcount - size
                    End If

                    ' Stops once every digit has been worded; any remaining format rows are not
                    ' visited.
                    If intcount < 1 Then
                        Exit For
                    End If
                Next

                'Set the final last part of the currency to its context
                Dim EndsWith As String

                ' cents is a string compared with 0 numerically. The result takes the shape:
                ' words, then mainunit if given, then "and" with the fraction if non-zero, then
                ' Only.
                If cents = 0 Then
                    If mainunit.Trim() = "" Then
                        EndsWith = str_words & " Only"
                    Else
                        EndsWith = str_words & " " & mainunit & " Only"
                    End If
                Else
                    If mainunit.Trim() = "" Then
                        EndsWith = str_words & " " & "and " & str_cents & " Only"
                    Else
                        EndsWith = str_words & " " & mainunit & " " & "and " & str_cents & " Only"
                    End If
                End If
                ' Figure form repeats the same shapes without the trailing " Only".
                If connedian = True Then
                    If cents = 0 Then
                        If mainunit.Trim() = "" Then
                            EndsWith = str_words
                        Else
                            EndsWith = str_words & " " & mainunit
                        End If
                    Else
                        If mainunit.Trim() = "" Then
                            EndsWith = str_words & " " & "and " & str_cents
                        Else
                            EndsWith = str_words & " " & mainunit & " " & "and " & str_cents
                        End If
                    End If
                End If
                Return EndsWith
            Catch ex As Exception
            End Try

        End Function
        '' ''''''' start write for connedia cheque for cheque print 


        Public Function Get_AmountForconnedian(ByVal amount As String, ByVal mainunit As String, ByVal fraction As String, ByVal showBefore As Boolean, ByVal bankcode As String, ByVal formateId As Integer) As String
            ' Takes the format ID and bank code from the caller instead of using the company's
            ' format. Failures such as a missing template file or format row are caught, and the
            ' function returns Nothing.
            Try
                dtCompany.Clear()
                dtCompany = oBLCompany.SelectByID(CompID)
                dtAmountFormat.Clear()
                dtAmountFormat = oBLAmountFormat.SelectAllFormat()
                Dim DRAF() As DataRow
                ' NoOfDigit comes from the given formateId; no matching row makes DRAF(0) throw.
                DRAF = dtAmountFormat.Select("FormatID=" & formateId & "")
                Noofdigit = CInt(DRAF(0).Item("NoOfDigit").ToString)
                strBankCode = bankcode

                Dim docparse As New XmlDataDocument()
                Dim templatename As String = ""
                ' The template path is filepath, then "Tpl_", the trimmed bank code and ".xml";
                ' the stream is closed once the document is loaded.
                Using tplStream As New FileStream(filepath & "Tpl_" & Trim(strBankCode) & ".xml", FileMode.Open, FileAccess.Read)
                    docparse.Load(tplStream)
                End Using
                Dim FSnodelist As XmlNodeList = docparse.GetElementsByTagName("CPN")
                ' Each CPN element overwrites centtono, so the last one decides.
                For intPos As Integer = 0 To FSnodelist.Count - 1
                    centtono = FSnodelist(intPos).ChildNodes.Item(0).InnerText

                Next
                Dim isuse2d3d As Boolean = False
                If centtono = "1" Then
                    isuse2d3d = True
                End If
                Dim isuse3d As Boolean = False
                If Noofdigit = 3 Then
                    isuse3d = True
                End If
                ' A connediancheque value of 1 forces the figure form whatever the template says.
                If connediancheque = 1 Then
                    isuse2d3d = True
                End If
                dollars = CStr(0)
                cents = CStr(0)
                dtCompany.Clear()
                dtFormatDetail.Clear()
                dtCompany = oBLCompany.SelectByID(CompID)
                FormatID = formateId
                dtFormatDetail = oBlFormatDetail.SelectFormatDetail(FormatID)
                ' Falls back to the detail rows of format 1 when the chosen format has none;
                ' NoOfDigit still comes from formateId.
                If dtFormatDetail.Rows.Count <= 0 Then
                    dtFormatDetail = oBlFormatDetail.SelectFormatDetail(1)
                End If
                Dim dv As DataView = New DataView(dtFormatDetail)
                Dim position As Int32 = amount.IndexOf(".")

                'If position is the first character, then
                ' The whole string is made of the fraction (negative number)
                'If the position is the last character, then
                ' the whole string is made of main units (integer)

                If position < 0 Then
                    dollars = amount
                ElseIf position = 0 Then
                    cents = amount.Substring(position + 1)
                Else
                    dollars = amount.Substring(0, position)
                    cents = amount.Substring(position + 1)
                End If
                ' Same rounding and carry as in Get_Amount, with the three-digit case tested
                ' first.
                If isuse3d Then
                    cents = cents & "000"
                    ' With three-digit grouping the fraction is scaled to thousandths: ".5"
                    ' becomes "500.0", giving 500, worded with the format's hundreds name.
                    hundred = CStr(dtFormatDetail.Select("", "Sequence DESC")(0)("AmountName"))
                    cents = cents.Substring(0, 3) & "." & cents.Substring(3)
                    cents = CInt(cents).ToString()
                    If cents = "1000" Then cents = "0" : dollars = clsAmountToWords.IncrementDigits(dollars)
                Else
                    cents = cents & "00"
                    cents = cents.Substring(0, 2) & "." & cents.Substring(2)
                    cents = CInt(cents).ToString()
                    If cents = "100" Then cents = "0" : dollars = clsAmountToWords.IncrementDigits(dollars)
                End If

                str_cents = GroupToWords(CLng(cents), 0)
                If str_cents = "" Then
                    str_cents = ""
                Else
                    If fraction.Trim() = "" Then
                        str_cents = str_cents
                    Else
                        If showBefore = True Then
                            str_cents = fraction & " " & str_cents
                        Else
                            str_cents = str_cents & " " & fraction
                        End If
                    End If
                End If

                ' The "nn/100" form ("nnn/1000" for three-digit fractions) replaces the fraction
                ' words completely, so the fraction name and showBefore have no effect here.
                If isuse2d3d = True Then
                    str_cents = cents & If(isuse3d, "/1000", "/100")
                End If

                dv.Sort = "Sequence DESC "
                Dim intcount As Integer = 0

                Dim x As Integer
                ' Same grouping walk as in Get_Amount, using the detail rows chosen above.
                For x = 0 To dv.Count - 1
                    size = CInt(dv(x)("Size"))
                    name = CStr(dv(x)("AmountName"))
                    If intcount = 0 Then
                        hundred = CStr(dv(x)("AmountName"))
                        If dollars.Length < size Then
                            break_words = dollars.Substring(0)
                            intcount = 0
                        Else

                            break_words = dollars.Substring(dollars.Length - size)
                            intcount = dollars.Length - size
                        End If
                        str_words = GroupToWords(CInt(break_words), x) 'The String array that holds the amounts to be converted to words
                    Else

                        Try
                            break_words = dollars.Substring((intcount - size), (size))
                            If CInt(break_words) > 0 Then
                                str_words = GroupToWords(CInt(break_words), x) & " " & name & " " & str_words
                            End If

                        Catch ex As Exception
                            break_words = dollars.Substring(0, (intcount))
                            If CInt(break_words) > 0 Then
                                str_words = GroupToWords(CInt(break_words), x) & " " & name & " " & str_words
                            End If
                        End Try
                        intcount = intcount - size
                    End If
                    If intcount < 1 Then
                        Exit For
                    End If
                Next

                'Set the final last part of the currency to its context
                Dim EndsWith As String
                If cents = 0 Then
                    If mainunit.Trim() = "" Then
                        EndsWith = str_words & " Only"
                    Else
                        EndsWith = str_words & " " & mainunit & " Only"
                    End If
                Else
                    If mainunit.Trim() = "" Then
                        EndsWith = str_words & " " & "and " & str_cents & " Only"
                    Else
                        EndsWith = str_words & " " & mainunit & " " & "and " & str_cents & " Only"
                    End If
                End If
                ' Figure-form endings differ from Get_Amount: the main unit follows the fraction
                ' figure and " Only" is kept. E.g. "Ten and 50/100 Dollars Only" with mainunit
                ' Dollars; without a main unit, no " Only" is added.
                If isuse2d3d = True Then
                    If cents = 0 Then
                        If mainunit.Trim() = "" Then
                            EndsWith = str_words
                        Else
                            EndsWith = str_words & " " & mainunit & " Only"

                        End If
                    Else
                        If mainunit.Trim() = "" Then
                            EndsWith = str_words & " " & "and " & str_cents
                        Else
                            EndsWith = str_words & " " & "and " & str_cents & " " & mainunit & " Only"
                        End If
                    End If

                End If
                Return EndsWith
            Catch ex As Exception
            End Try

        End Function
        '' ''end write for connedia for print cheque

        'Function to group the amounts into words
        Public Function GroupToWords(ByVal num As Int32, ByVal count As Int32) As String
            ' Spells one group: the hundreds digit indexes Nums1 and is followed by hundred, and
            ' the rest uses Nums1 below twenty, or Nums10 plus a unit word. E.g. 345 gives
            ' "Three", hundred, "Forty Five".
            Static Nums1() As String = {"Zero", "One", "Two", "Three", "Four", _
               "Five", "Six", "Seven", "Eight", "Nine", _
               "Ten", "Eleven", "Twelve", "Thirteen", "Fourteen", _
               "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}

            Static Nums10() As String = {"Twenty", "Thirty", "Forty", "Fifty", _
               "Sixty", "Seventy", "Eighty", "Ninety"}

            ' Zero gives an empty string, which callers use to leave out zero groups and zero
            ' fractions.
            If num = 0 Then Return ""

            'Hundreds
            Dim tmp As String
            Dim s As Int32

            tmp = ""
            ' A hundreds digit above 19 would index past Nums1's twenty entries, so num must stay
            ' below 2000.
            If num > 99 Then
                s = num \ 100
                num = num Mod 100
                ' hundred holds the first format row's name, set before a three-digit fraction
                ' and before the amount's groups are worded.
                tmp = Nums1(s) & " " & hundred
            End If

            ' Exact hundreds such as 300 stop here with no trailing word.
            If num = 0 Then
                Return tmp.Trim()
            ElseIf num < 20 Then
                'Ones to Nineteen
                tmp = tmp & " " & Nums1(num)
            Else
                'Twenty to Ninety-Nine
                s = num \ 10
                num = num Mod 10
                ' Nums10 starts at Twenty, hence s - 2: 45 gives s = 4, so Nums10(2) is "Forty",
                ' followed by "Five".
                tmp = tmp & " " & Nums10(s - 2)

                If num > 0 Then
                    tmp = tmp & " " & Nums1(num)
                End If
            End If
            Return tmp.Trim()
        End Function

        'Function to find out which suffix to append after the amount for example Trilion, Billion, Million etc
        Public Function FindSuffix(ByVal Length As Long, ByVal l As Long) As String

            ' An l of 0 gives an empty string. Otherwise each detail row, in descending Size,
            ' overwrites the result based on its Size, so the row with the smallest Size decides.
            ' Sizes 7 and 3 yield "Million" and then "Hundred", so "Hundred" is returned. It reads
            ' dtFormatDetail as left by the last Get_ call; with no rows the result is Nothing.
            If l <> 0 Then
                Dim dv1 As DataView = New DataView(dtFormatDetail)
                dv1.Sort = "Size DESC"
                For x As Int32 = 0 To dv1.Count - 1
                    Dim sequence As Int32 = CInt(dv1(x)("Size").ToString)

                    If sequence > 12 Then
                        FindSuffix = "Trillion"
                    ElseIf sequence > 9 Then
                        FindSuffix = "Billion"
                    ElseIf sequence > 6 Then
                        FindSuffix = "Million"
                    ElseIf sequence > 3 Then
                        FindSuffix = "Thousand"
                    ElseIf sequence > 2 Then
                        FindSuffix = "Hundred"
                    Else
                        FindSuffix = ""
                    End If
                Next
            Else
                FindSuffix = ""
            End If
        End Function

    End Class

End Namespace
