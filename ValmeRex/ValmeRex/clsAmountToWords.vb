Imports BL

Namespace ValmeRex
''' <summary>
''' Writes an amount in English words. The number of fraction digits comes from the current
''' company's amount format.
''' </summary>
Public Class clsAmountToWords

    Private oBLAmountDetail As New clsAmountFormat
    Private oBLCompany As New clsCompany
    Private FormatID As Integer
    Private dtFormat As New DataTable
    Private dtCompany As New DataTable
    Private dtAmountFormat As New DataTable
    Private oBLAmountFormat As New clsAmountFormat
    Private NumberFormat As Integer
    Private Noofdigit As Integer
    Private Hundred As String
    ''' <summary>
    ''' Output always ends in " Only". after_dollars follows the whole part. after_cents goes before
    ''' the fraction words when showbefore is True, otherwise after them.
    ''' </summary>
    Function DollarsToString(num_str As String, after_dollars As String, after_cents As String, use_us_group_names As Boolean, showbefore As Boolean) As String
        Dim values() As String
        Dim pos As Integer
        Dim dollars As String
        Dim cents As String
        Dim dollars_str, cents_str As String
        Dim temp As Integer
        dtCompany.Clear()
        dtCompany = oBLCompany.SelectByID(SubMain.CompID)
        dtAmountFormat.Clear()
        dtAmountFormat = oBLAmountFormat.SelectAllFormat()
        ' These lookups run outside the Try, so a missing company row or format row throws to the
        ' caller. Only the first row of each is used.
        Dim RowAmountDetail As DataRow() = dtAmountFormat.Select("FormatID=" & CInt(dtCompany.Rows(0).Item("AmountFormatID").ToString()) & "")
        Noofdigit = CInt(RowAmountDetail(0).Item("NoOfDigit").ToString())
        Dim isThreeDigitCents As Boolean = False
        ' A NoOfDigit of 3 gives a three-digit fraction; any other value gives two.
        If Noofdigit = 3 Then
            isThreeDigitCents = True
        End If
        Try
            ' Remove $ and ,.
            num_str = num_str.Replace("$", "").Replace(",", "")

            ' Skip leading zeros.
            num_str = num_str.TrimStart("0"c)

            ' Find the decimal point, if any.
            pos = num_str.IndexOf(".")

            ' Split into dollars and cents.
            dollars = ""
            cents = ""
            ' With no decimal point the fraction stays empty and becomes zero after padding below.
            If pos < 0 Then
                ' There is no decimal point.
                dollars = num_str
            ElseIf pos = 0 Then
                ' The decimal point is the first character.
                cents = num_str.Substring(pos + 1)
            Else
                ' Get the dollars.
                dollars = num_str.Substring(0, pos)

                ' Get the cents after the decimal point.
                cents = num_str.Substring(pos + 1)
            End If

            ' See if we need to round.
            If isThreeDigitCents Then
                ' Padding then inserting a point makes CInt round at the third digit. ".1256"
                ' becomes "125.6000" and then 126. CInt rounds exact halves to even.
                cents &= "000"
                cents = cents.Substring(0, 3) & "." & cents.Substring(3)
                temp = CInt(cents)
                If temp = 1000 Then temp = 0 : dollars = IncrementDigits(dollars)
                cents = temp.ToString()
            Else

                ' ".5" becomes "500", then "50.0", then 50, so it reads as Fifty, not Five.
                cents &= "00"
                cents = cents.Substring(0, 2) & "." & cents.Substring(2)
                temp = CInt(cents)
                If temp = 100 Then temp = 0 : dollars = IncrementDigits(dollars)
                cents = temp.ToString()
            End If

            ' Convert the strings into words.
            dollars_str = NumberToString(dollars, use_us_group_names)
            cents_str = NumberToString(cents, use_us_group_names)

            ' Combine the pieces.
            If CDbl(cents) = 0 Then
                If after_dollars.Trim() = "" Then
                    DollarsToString = dollars_str & " Only"
                Else
                    DollarsToString = dollars_str & " " & after_dollars.Trim() & " Only"
                End If
            Else
                If after_dollars.Trim() = "" Then
                    If after_cents.Trim() = "" Then
                        DollarsToString = dollars_str & " and " & cents_str & " Only"
                    Else
                        If showbefore = True Then
                            DollarsToString = dollars_str & " and " & after_cents.Trim() & " " & cents_str & " Only"
                        Else
                            DollarsToString = dollars_str & " and " & cents_str & " " & after_cents.Trim() & " Only"
                        End If
                    End If
                Else
                    If after_cents.Trim() = "" Then
                        DollarsToString = dollars_str & " " & after_dollars.Trim() & " and " & cents_str & " Only"
                    Else
                        If showbefore = True Then
                            DollarsToString = dollars_str & " " & after_dollars.Trim() & " and " & after_cents.Trim() & " " & cents_str & " Only"
                        Else
                            DollarsToString = dollars_str & " " & after_dollars.Trim() & " and " & cents_str & " " & after_cents.Trim() & " Only"
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Friend Shared Function IncrementDigits(digits As String) As String
        Dim chars() As Char = digits.ToCharArray()
        For i As Integer = chars.Length - 1 To 0 Step -1
            If chars(i) = "9"c Then
                chars(i) = "0"c
            Else
                chars(i) = ChrW(AscW(chars(i)) + 1)
                Return New String(chars)
            End If
        Next
        Return "1" & New String(chars)
    End Function

    ''' <summary>
    ''' Only the whole part is converted. An empty string, all zeros, or a string starting with "."
    ''' gives "Zero".
    ''' </summary>
    Function NumberToString(num_str As String, Optional use_us_group_names As Boolean = True) As String
        Dim groupNames(dtFormat.Rows.Count) As String

        ' US names use a new word for every thousand. The other list alternates a new word with
        ' "1000" of the previous one.
        If use_us_group_names Then
            groupNames = New String() { _
                "", "Thousand", "Million", "Billion", "Trillion", _
                "Quadrillion", "Quintillion", "Sextillion", "Septillion", _
                "Octillion", "Nonillion", "Decillion", "Undecillion", _
                "Duodecillion", "Tredecillion", "Quattuordecillion", _
                "Quindecillion", "Sexdecillion", "Septendecillion", _
                "Octodecillion", "novemdecillion", "vigintillion"}
        Else
            groupNames = New String() { _
                "", "Thousand", "Million", "Milliard", "Billion", _
                "1000 Billion", "Trillion", "1000 Trillion", "Quadrillion", _
                "1000 Quadrillion", "Quintillion", "1000 Quintillion", _
                "Sextillion", "1000 Sextillion", "Septillion", _
                "1000 Septillion", "Octillion", "1000 Octillion", _
                "Nonillion", "1000 nonillion", "decillion", "1000 decillion"}
        End If


        ' Trim the number string.
        ' Remove $ and ,.
        num_str = num_str.Replace("$", "").Replace(",", "")

        ' Remove leading 0s.
        num_str = num_str.TrimStart("0"c)

        ' Find the decimal point, if any.
        Dim pos As Integer = num_str.IndexOf(".")

        ' Split into the main number and decimals.
        If pos = 0 Then

            ' This is .XXX. Return Zero.
            Return "Zero"

        ElseIf pos > 0 Then

            ' Drop after "."
            num_str = num_str.Substring(0, pos)
        End If

        ' Make sure we have a non-empty number string.
        If num_str.Length = 0 Then
            Return "Zero"
        End If

        ' See how many groups of three digits
        ' we need to deal with.
        Dim num_groups As Integer = (num_str.Length + 2) \ 3

        ' Add padding so there are an even number
        ' of groups of three.
        num_str = num_str.PadLeft(num_groups * 3, " "c)

        Dim result As String = ""

        Dim grp_num As Integer

        ' Repeatedly get the first 3 digits
        ' and remove them from the string.
        For grp_num = num_groups - 1 To 0 Step -1

            ' Get the first 3 digits.
            Dim group_str As String = num_str.Substring(0, 3)

            ' Get the next three digits.
            num_str = num_str.Substring(3)

            Dim group_value As Integer = CInt(group_str)

            ' See if the group is non-zero.
            If group_value > 0 Then

                ' The group is not zero.

                ' See if we've run out of group names.
                If grp_num >= groupNames.Length Then
                    ' We've run out of group names.
                    ' Do what we can.
                    result &= GroupToWords(group_value) & " ?, "
                Else
                    ' Use the next name in the list.
                    result &= GroupToWords(group_value) & " " & _
                        groupNames(grp_num) & ", "
                End If
            End If
        Next

        ' Remove the final ", ".
        If result.EndsWith(", ") Then
            ' Each group ended with ", ", and every remaining comma is then removed, so the result
            ' never contains commas.
            result = result.Substring(0, result.Length - 2)
        End If

        ' Remove all remaining commas.
        If result.Contains(",") Then
            result = Replace(result, ",", "")
        End If

        Return result.Trim()
    End Function


    ''' <summary>
    ''' Expects 0 to 999; a hundreds digit above 9 would index past Words. Zero returns "", which is
    ''' why the caller skips zero groups.
    ''' </summary>
    Function GroupToWords(ByVal num As Integer) As String
        Static Words As String() = {"Zero", "One", "Two", "Three", "Four", "Five", _
          "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", "Twelve", "Thirteen", _
          "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
        Static Tens As String() = {"Twenty", "Thirty", "Forty", "Fifty", _
            "Sixty", "Seventy", "Eighty", "Ninety"}

        If num = 0 Then Return ""

        Dim result As String = ""

        ' See if it is 100 or more.
        If num > 99 Then
            ' It is 100 or more.
            ' Handle the hundreds digit.
            Dim hundreds As Integer = num \ 100
            num = num Mod 100
            result = Words(hundreds) & " Hundred"
        End If

        ' See if we are done.
        If num = 0 Then Return result.Trim()

        If num < 20 Then
            ' We already dealt with the 100s digit.
            ' The rest is less than 20.
            ' Just use the word for the rest.
            result &= " " & Words(num)
        Else
            ' It's between 20 and 99.
            ' Handle the tens digit.
            Dim tensDigit As Integer = num \ 10
            num = num Mod 10
            ' Tens starts at Twenty, hence the -2. For 47, Tens(2) is "Forty", followed by
            ' "Seven".
            result &= " " & Tens(tensDigit - 2)

            ' Add the units digit, if any.
            If num > 0 Then result &= " " & Words(num)
        End If

        Return result.Trim()
    End Function
End Class
End Namespace
