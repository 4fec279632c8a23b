' Loads the most recently issued cheque of the current company, lays it out on the pLayout panel
' using a per-bank XML template, and prints it by drawing each label's text onto a PrintDocument
' page. Load reads the cheque row, then calls get_accountinfo, setup_compAuthPerson,
' setup_ChequeAlignment and setup_Cheque in that order. The order matters: the template pass sets
' the star, capital-letter, date-format and AC-payee flags, and setup_compAuthPerson fills
' dtCompany; setup_Cheque and AmountToWords read both. btnPrint_Click chooses the printer and
' calls Print. PrintPage places the cheque by QuickAlign plus the template offsets, draws it and
' closes the form, so each opening prints one cheque.
Imports BL
Imports System.Globalization
Imports System.IO
Imports System.Drawing.Drawing2D

Namespace ValmeRex
''' <summary>
''' The form only stays open when the company has at least one issued cheque; Load closes it
''' otherwise. Most working values are form fields shared between the setup methods and the print
''' handler rather than locals.
''' </summary>
Public Class frmLastChqPrinting

#Region "DllImports"
   ''' <summary>
   ''' Bit-flag values, each a distinct power of two, so several options can be combined with Or
   ''' into one argument.
   ''' </summary>
   Private Enum EDrawingOptions
      PRF_CHECKVISIBLE = &H1
      PRF_NONCLIENT = &H2
      PRF_CLIENT = &H4
      PRF_ERASEBKGND = &H8
      PRF_CHILDREN = &H10
      PRF_OWNED = &H20
   End Enum

   ''' <summary>
   ''' GDI block transfer used by CaptureScreen to copy the panel's pixels from the window's device
   ''' context into the memory bitmap.
   ''' </summary>
   Public Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long

   Public Declare Auto Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer

#End Region

   ''' <summary>
   ''' Business-layer objects. Their lookups return DataTables that the code reads at row 0 without
   ''' a row-count check, so an empty result throws into the nearest Catch.
   ''' </summary>
   Private oBLCompany As New clsCompany
   Private oBLPrinter As New clsDefaultPrinter
   Private oBLChqAlign As New clsAlignmentDetail
   Private oBLAccount As New clsAccount
   Private oBLIssuedCheque As New clsIssuedChq_Voucher

   Private dtPrinter As New DataTable
   Private dtAccount As New DataTable
   Private dtAlignmentDetail As New DataTable
   ''' <summary>
   ''' Replaced in Load by the company's issued-cheque search; its highest IssuedID row is the
   ''' cheque shown.
   ''' </summary>
   Public dtCheque As New DataTable
   Private dtIssuedChq As New DataTable
   Private dtCompany As New DataTable

   Private PrinterName As String

   ''' <summary>
   ''' Set while reading the template in setup_ChequeAlignment and read later by setup_Cheque and
   ''' AmountToWords. Nothing here resets them to False, so once a template row turns one on it
   ''' stays on.
   ''' </summary>
   Private starPayee As Boolean
   Private starAmount As Boolean
   Private starAmtWord As Boolean
   Private AllCap As Boolean
   Private FractionUnit As String
   Private MainUnit As String
   Private showBefore As Boolean
   ''' <summary>
   ''' Overwritten for every Control node of the template, so PrintPage uses the value from the last
   ''' node.
   ''' </summary>
   Private QuickAlign As String

   ''' <summary>
   ''' "L" selects landscape paper in btnPrint_Click and PrintPage; any other value gives portrait.
   ''' </summary>
   Private PageOrientation As String

   Private AccountID As Integer
   Private ChequeNumber As Integer
   Private BankCode As String
   Private ChequeDate As Date
   Private Payee As String
   ''' <summary>
   ''' Holds "CROSS" or "BEARER" after Load; setup_Cheque then assigns True or False, and PrintPage
   ''' tests it against True to decide whether the crossing line is always drawn.
   ''' </summary>
   Private Cross As String
   Private Amount As Double
   Private IssuedID As Integer
   Private Description As String
   ''' <summary>
   ''' Starts False and is set from the lblACPay node of the template; setup_Cheque shows the
   ''' AC-payee label only when this is set and the cheque is crossed.
   ''' </summary>
   Private showACPayee As Boolean = False
   ''' <summary>
   ''' Extra printer offsets from the pLayout template node, added to the QuickAlign position in
   ''' PrintPage.
   ''' </summary>
   Private Chq_Left As Integer
   Private Chq_Top As Integer
   ''' <summary>
   ''' Template date layout: "Format2" and "Format3" spell the month with letters, "Format1" and
   ''' "Format3" print four year digits, and other values print two digits for both.
   ''' </summary>
   Private date_format As String
   Private strDay As String
   Private strMonth As String
   Private strYear As String
   Private tmpYear As String
   Private ChequeType As String

   Private strLongMonth As String

   ''' <summary>
   ''' Measurement state for AmountToWords, used to find how many characters of the amount in words
   ''' fit on the first line.
   ''' </summary>
   Private g As Graphics
   Private StringSize As New SizeF
   Private LayoutArea As New SizeF
   Private intLinesFilled As Integer
   Private intCharactersFitted As Integer
   Private NewStringFormat As New StringFormat

   ''' <summary>
   ''' Character index at which the amount in words is split between lblAmountWord1 and
   ''' lblAmountWord2.
   ''' </summary>
   Private lastLength As Integer = 0
   Private index As Integer
   Private objAmtWords As New clsAmountToWords
   Private objnewAmount As New clsAmountInWords
   Private dtAmountFormat As New DataTable
   Private oBLAmountFormat As New clsAmountFormat
   Private NumberFormat As Integer
   Private index1 As Integer
   Private tempString As String
   Private tempindex As Integer
   Private tempindex2 As Integer
   Private tempindex3 As Integer
   Private tempindex4 As Integer

   ''' <summary>
   ''' Folder of bank templates; setup_ChequeAlignment opens "Tpl_" plus the trimmed bank code plus
   ''' ".xml" from here.
   ''' </summary>
   Dim filepath As String = Application.StartupPath + "\Cheque\ChqTemplate\"

   ''' <summary>
   ''' Bitmap copy of the panel filled by CaptureScreen.
   ''' </summary>
   Dim memoryImage As Bitmap

   ''' <summary>
   ''' Logo decoded in setup_ChequeAlignment and set as the panel's background image.
   ''' </summary>
   Dim img As Image
   ''' <summary>
   ''' Page size in hundredths of an inch, first taken from the paper size and then replaced in
   ''' PrintPage by the width and height of the best printable area.
   ''' </summary>
   Dim pwidth As Integer
   Dim pheight As Integer
   Dim dtChqAdjust As New DataTable
   Dim oBLChq_LRTB As New clsChq_LRTB

   Dim oIssuedCheque As New Modal.clsIssuedChq_Vou

   Dim oPayee As New Modal.clsCustomer_Payee
   Dim payeeID As Integer
   Dim row As DataRow()
   Dim rowID As DataRow()

   ''' <summary>
   ''' Decides whether the user may print, reads the latest cheque and builds the on-screen layout.
   ''' Any failure disables printing and shows the message instead of closing the form.
   ''' </summary>
   Private Sub frmLastChqPrinting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         Call ChangeLanguage(App_Language)
         ' Outside the Ultimate edition every user is treated as a Checker; in Ultimate an empty
         ' original user type also falls back to Checker.
         If SoftwareType = "Ultimate" Then
            user_type = original_user_type
            If user_type = "" Then
               user_type = "Checker"
            End If
         Else
            user_type = "Checker"
         End If

         ' Makers can view the cheque but not print it.
         If user_type = "Maker" Then
            btnPrint.Enabled = False
         Else
            btnPrint.Enabled = True
         End If
         ' The label is shown here in both editions; setup_ChequeAlignment later hides it outside
         ' Ultimate, or when the template has no signature image.
         If SoftwareType = "Ultimate" Then
            lblDigitalSignature.Visible = True
         Else
            lblDigitalSignature.Visible = True
         End If

         dtIssuedChq.Clear()
         dtCheque.Clear()
         dtCheque = oBLIssuedCheque.SearchByCheque("CompID=" & CompID & "", CompID)
         If dtCheque.Rows.Count = 0 Then
            MessageBox.Show("There is no Cheque to print.", appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
         End If
         Dim oCheque As DataRow()
         ' The aggregate expression picks the row with the largest IssuedID, the last cheque
         ' issued. For IDs 5, 9 and 7 it returns the row for 9.
         oCheque = dtCheque.Select("IssuedID=Max(IssuedID)")
         ChequeNumber = CInt(oCheque(0).Item("ChequeNumber"))
         AccountID = CInt(oCheque(0).Item("AccountID"))
         BankCode = CStr(oCheque(0).Item("BankCode"))
         Payee = CStr(oCheque(0).Item("Name"))
         ' A true CrossStatus marks a crossed cheque; anything else is a bearer cheque.
         If CBool(oCheque(0).Item("CrossStatus")) Then
            Cross = "CROSS"
         Else
            Cross = "BEARER"
         End If
         ' The value goes through its text form and is parsed back with the current culture.
         Amount = CDbl(oCheque(0).Item("Amount").ToString())
         IssuedID = CInt(oCheque(0).Item("IssuedID"))
         Description = oCheque(0).Item("Description").ToString

         ' The cheque date comes from the full issued-cheque table, scanning newest first until
         ' the IssuedID matches. If no row matches, ChequeDate keeps its default value. The date
         ' text is converted back to Date with the current culture.
         dtIssuedChq = oBLIssuedCheque.SelectAll
         Dim dv As New DataView(dtIssuedChq)
         dv.Sort = "IssuedID DESC"

         For Each row As Object In dv
            If row("IssuedID") = IssuedID Then
               ChequeDate = row("ChequeDate").ToString
               Exit For
            End If
         Next

         ' get_accountinfo and setup_compAuthPerson must run first, then the template, then
         ' setup_Cheque, because each later step reads the fields and tables the earlier ones set.
         Call get_accountinfo()
         Call setup_compAuthPerson()
         Call setup_ChequeAlignment()
         Call setup_Cheque()
         ' Fixed text set after the template pass, which only decides the label's position, size
         ' and visibility.
         lblACPay.Text = "NOT NEGOTIABLE" & vbNewLine & "A/C PAYEE ONLY"

         ' The icon is loaded on both the success and the error path.
         Me.Icon = New Icon(Application.StartupPath + "\" + iconPath)
      Catch ex As Exception
         btnPrint.Enabled = False
         MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
         Me.Icon = New Icon(Application.StartupPath + "\" + iconPath)
      End Try
   End Sub

   ''' <summary>
   ''' Records the language in SubMain and applies the localized resources for that culture to the
   ''' form and its top-level controls. Controls inside a Panel or RadPanel are localized one level
   ''' deep; anything nested deeper keeps its current text.
   ''' </summary>
   Private Sub ChangeLanguage(ByVal lang As String)
      SubMain.Language = lang
      Dim culture As New CultureInfo(lang)
      Dim resources As New ComponentModel.ComponentResourceManager(Me.GetType())

      resources.ApplyResources(Me, "$this", culture)
      For Each ctl As Control In Me.Controls
         If TypeOf (ctl) Is System.Windows.Forms.Panel Or TypeOf (ctl) Is Telerik.WinControls.UI.RadPanel Then
            For Each ctl1 As Control In ctl.Controls
               resources.ApplyResources(ctl1, ctl1.Name, culture)
            Next

         End If
         resources.ApplyResources(ctl, ctl.Name, culture)
      Next
   End Sub
   ''' <summary>
   ''' Has no Handles clause; the Close button's click is handled by btnClose_Click_1.
   ''' </summary>
   Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      Me.Close()
   End Sub

   ''' <summary>
   ''' Fills the on-screen cheque labels from the cheque fields. It runs after the template pass so
   ''' the star, date-format and AC-payee settings are already known.
   ''' </summary>
   Private Sub setup_Cheque()
      ' Doubles the first ampersand so the label shows it literally instead of treating it as a
      ' mnemonic, e.g. "A & B" becomes "A && B". PrintPage removes one ampersand again before
      ' drawing. Only the first occurrence is doubled.
      If Payee.Contains("&") Then
         index = Payee.IndexOf("&")
         Payee = Payee.Insert(index, "&")
      End If
      If starPayee = True Then
         lblRecipient.Text = "***" & Payee & "***"
      Else
         lblRecipient.Text = Payee
      End If
      ' Bearer cheques get the chkLine option, unchecked, to draw the line if wanted; crossed
      ' cheques hide the option because PrintPage always draws their line.
      If Cross = "CROSS" Then
         ChequeType = "CROSS"
         chkLine.Visible = False
      Else
         ChequeType = "BEARER"
         chkLine.Checked = False
         chkLine.Visible = True
      End If

      If ChequeType = "CROSS" Then
         If showACPayee = True Then
            lblACPay.Visible = True
         Else
            lblACPay.Visible = False
         End If
         lblLine.Visible = True
         Cross = True
      Else
         lblACPay.Visible = False
         lblLine.Visible = False
         Cross = False
      End If

      ' Raw amount text; AmountToWords replaces it with the formatted figure.
      lblAmount.Text = Amount
      ' Date parts are held as text so single digits can be split into separate boxes. Day 7 gives
      ' lblD1 "0" and lblD2 "7"; day 25 gives "2" and "5". strYear keeps the last two digits of
      ' the four-digit year.
      strDay = ChequeDate.Date.Day
      strMonth = ChequeDate.Date.Month
      tmpYear = ChequeDate.Date.Year
      strYear = tmpYear.Substring(2)

      ' Abbreviated month name in the current culture. The letter formats spread its first two
      ' characters over lblM1 and lblM2 and the rest over lblM3.
      strLongMonth = ChequeDate.ToString("MMM")


      If strDay.Length = 1 Then
         lblD1.Text = 0
         lblD2.Text = strDay
      Else
         lblD1.Text = strDay.Substring(0, strDay.Length - 1)
         lblD2.Text = strDay.Substring(1)
      End If

      If date_format = "Format2" Or date_format = "Format3" Then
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

      ' Four-digit formats put one year digit in each of lblY1 to lblY4; otherwise lblY1 and lblY2
      ' get the two digits of strYear.
      If date_format = "Format1" Or date_format = "Format3" Then
         lblY1.Text = tmpYear.Substring(0, 1)
         lblY2.Text = tmpYear.Substring(1, 1)
         lblY3.Text = tmpYear.Substring(2, 1)
         lblY4.Text = tmpYear.Substring(3)
      Else
         lblY1.Text = strYear.Substring(0, strYear.Length - 1)
         lblY2.Text = strYear.Substring(1)
      End If

      AmountToWords(Amount)

      ' Cheque number is shown read-only.
      UCChequeNo.TextBox.Text = ChequeNumber
      UCChequeNo.Enabled = False

      txtDescription.Text = Description

   End Sub

   ''' <summary>
   ''' Turns the amount into words using the account's unit names and formats lblAmount according to
   ''' the company's amount format. It then splits the words across two labels so the first line
   ''' fits the width of lblAmountWord1. Errors are swallowed, leaving the labels as they were.
   ''' </summary>
   Private Sub AmountToWords(ByVal wamount As Double)

      Try
         Dim avgCharWidth As Integer
         Dim cheight As Integer

         ' Converted to text with the current culture before being passed to the word converters.
         Dim getamount As String = wamount

         ' Format ID 1 uses DollarsToString and standard grouping, e.g. 1234567.5 shows as
         ' "1,234,567.50".
         If CInt(dtCompany.Rows(0).Item("AmountFormatID").ToString) = 1 Then
            getamount = objAmtWords.DollarsToString(getamount, MainUnit, FractionUnit, True, showBefore)
            Me.lblAmount.Text = wamount.ToString("###,###,###,###,###,###,##0.00")
         Else
            Try
               dtAmountFormat.Clear()
               ' Other format IDs use Get_Amount for the words and look up the NumberFormat of the
               ' company's format row. A failure in this block leaves lblAmount with its earlier
               ' text.
               getamount = objnewAmount.Get_Amount(getamount, MainUnit, FractionUnit, showBefore)
               dtAmountFormat = oBLAmountFormat.SelectAllFormat()
               Dim row As DataRow()
               row = dtAmountFormat.Select("FormatID=" & CInt(dtCompany.Rows(0).Item("AmountFormatID").ToString()) & "")
               NumberFormat = CInt(row(0).Item("NumberFormat").ToString())
               If NumberFormat = 0 Then
                  Me.lblAmount.Text = wamount.ToString("###,###,###,###,###,###,##0.00")
               ElseIf NumberFormat = 1 Then
                  tempString = wamount.ToString("##0.00")
                  index1 = tempString.IndexOf(".")
                  ' Amounts with three or fewer integer digits need no separator.
                  If index1 > 3 Then
                     For i As Integer = 0 To index1
                        If i = 4 Then
                           tempString = tempString.Insert(index1 - 3, ",")
                           tempindex = index1 - 3
                        End If
                        If tempindex > 2 Then
                           tempString = tempString.Insert(tempindex - 2, ",")
                           tempindex2 = index1 - 5
                           tempindex = 0
                        End If
                        If tempindex2 > 2 Then
                           tempString = tempString.Insert(tempindex2 - 2, ",")
                           tempindex3 = index1 - 7
                           tempindex2 = 0
                        End If
                        If tempindex3 > 2 Then
                           tempString = tempString.Insert(tempindex3 - 2, ",")
                           tempindex4 = index1 - 9
                           tempindex3 = 0
                        End If
                        If tempindex4 > 2 Then
                           tempString = tempString.Insert(tempindex4 - 2, ",")
                           tempindex4 = 0
                        End If
                     Next
                  End If
                  Me.lblAmount.Text = tempString
               ElseIf NumberFormat = 2 Then
                  index1 = 0
                  tempString = wamount.ToString("##0.00")
                  index1 = tempString.IndexOf(".")
                  If index1 > 3 Then
                     tempString = tempString.Insert(index1 - 3, ",")
                  End If
                  Me.lblAmount.Text = tempString
               ElseIf NumberFormat = 3 Then
                  Me.lblAmount.Text = wamount.ToString("##0.00")
               End If
            Catch ex As Exception

            End Try

         End If


         ' Stars and capitals are applied before measuring, so they count toward the width used
         ' for the line split.
         If starAmtWord = True Then getamount = "***" & getamount & "***"
         If AllCap = True Then getamount = getamount.ToUpper

         If starAmount = True Then
            Me.lblAmount.Text = "***" & lblAmount.Text & "***"
         Else
            Me.lblAmount.Text = lblAmount.Text
         End If

         ' Measures on the form's window graphics. The first pass gets the full width; the second
         ' pass, with a one-line NoWrap layout of that width, returns the number of characters
         ' that fit.
         g = Graphics.FromHwnd(Me.Handle)
         StringSize = g.MeasureString(getamount, lblAmountWord1.Font)
         LayoutArea.Width = StringSize.Width
         LayoutArea.Height = lblAmountWord1.Font.GetHeight(g)

         NewStringFormat.FormatFlags = StringFormatFlags.NoWrap
         StringSize = g.MeasureString(getamount, lblAmountWord1.Font, LayoutArea, NewStringFormat, intCharactersFitted, intLinesFilled)
         g.Dispose()
         ' avgCharWidth is the average character width. Example: words measuring 600 wide with 100
         ' characters give 6. A label 300 wide then gives lastLength (300 - 6) * 100 / 600 =
         ' 49, and 47 after the margin of 2. If no character was measured, this division throws
         ' and the outer Catch leaves both word labels unchanged.
         avgCharWidth = CInt(StringSize.Width / intCharactersFitted)
         ' If this calculation overflows, lastLength keeps the value left from an earlier call.
         Try
            lastLength = CInt(((lblAmountWord1.Width - avgCharWidth) * intCharactersFitted / StringSize.Width))
            lastLength = lastLength - 2
         Catch ex As Exception

         End Try
         ' Splits only when the text plus 2 is wider than the first label. If the split point is
         ' not a space, the first line is cut back to its last space so no word is broken, and the
         ' second line starts with that space. E.g. "ONE HUNDRED TWENTY" split at 9 becomes "ONE"
         ' and " HUNDRED TWENTY". A first part without any space makes Substring throw, and the
         ' outer Catch then leaves both labels unchanged.
         If StringSize.Width + 2 > lblAmountWord1.Width Then
            If getamount.Chars(lastLength) <> " " Then
               lblAmountWord1.Text = getamount.Substring(0, lastLength)
               lblAmountWord2.Text = getamount.Substring(lastLength)
               index = lblAmountWord1.Text.LastIndexOf(" ")
               lblAmountWord1.Text = getamount.Substring(0, index)
               lblAmountWord2.Text = getamount.Substring(index)
            Else
               lblAmountWord1.Text = getamount.Substring(0, lastLength)
               lblAmountWord2.Text = getamount.Substring(lastLength)
            End If
         Else
            ' The whole text fits, so the second line is cleared.
            lastLength = getamount.Length
            lblAmountWord1.Text = getamount
            lblAmountWord2.Text = ""
         End If

      Catch ex As Exception

      End Try

   End Sub

   ''' <summary>
   ''' Reads the currency unit names and the ShowBefore flag from the cheque's account row, which
   ''' must exist. lblCompany gets the global Company name here and is overwritten by
   ''' setup_compAuthPerson, which runs next.
   ''' </summary>
   Private Sub get_accountinfo()
      dtAccount.Clear()
      dtAccount = oBLAccount.SelectByAcctID(AccountID)
      MainUnit = CStr(dtAccount.Rows(0).Item("MainUnit"))
      FractionUnit = CStr(dtAccount.Rows(0).Item("FractionUnit"))
      showBefore = CBool(dtAccount.Rows(0).Item("ShowBefore"))
      Me.lblCompany.Text = Company
   End Sub

   ''' <summary>
   ''' Positions and styles the panel's labels from the bank's XML template. Each Control element's
   ''' children are read by position: 0 name, 1 to 4 left, top, width and height, 5 and 6 font name
   ''' and size, 7 bold, 8 stars, 9 all caps, 10 show, 11 orientation, 13 quick align or date
   ''' format, 14 extra text, 15 and 16 offsets, 17 signature image. Any error stops the pass
   ''' silently and keeps the layout reached so far.
   ''' </summary>
   Private Sub setup_ChequeAlignment()
      Try
         lblSeparator1.Visible = False
         lblSeparator2.Visible = False

         Dim xmldoc As New Xml.XmlDataDocument()
         ' With no resolver, loading does not fetch external entities or DTDs.
         xmldoc.XmlResolver = Nothing
         Dim xmlnode As Xml.XmlNodeList
         Dim i As Integer

         Dim strcontrol As String = ""
         ' A missing template file throws here, leaving the designer layout and default flags.
         Using fs As New FileStream(filepath & "Tpl_" & BankCode.Trim & ".xml", FileMode.Open, FileAccess.Read)
            xmldoc.Load(fs)
         End Using

         xmlnode = xmldoc.GetElementsByTagName("Control")
         For i = 0 To xmlnode.Count - 1
            QuickAlign = xmlnode(i).ChildNodes.Item(13).InnerText
            ' Matches the node name against the panel's child controls and stops at the first
            ' match. The numeric texts are converted implicitly, so non-numeric values throw.
            For Each ctl As Control In pLayout.Controls
               strcontrol = xmlnode(i).ChildNodes.Item(0).InnerText.Trim
               If ctl.Name = strcontrol Then
                  ctl.Left = xmlnode(i).ChildNodes.Item(1).InnerText
                  ctl.Top = xmlnode(i).ChildNodes.Item(2).InnerText
                  ctl.Width = xmlnode(i).ChildNodes.Item(3).InnerText
                  ctl.Height = xmlnode(i).ChildNodes.Item(4).InnerText
                  ' The AC-payee label keeps its own font; its node only sets visibility through
                  ' child 14, and an absent child keeps the previous setting.
                  If Not ctl.Name = "lblACPay" Then
                     ' Boolean children must hold text that converts to Boolean, such as "True" or
                     ' "False".
                     If xmlnode(i).ChildNodes.Item(7).InnerText = True Then
                        ctl.Font = New Font(xmlnode(i).ChildNodes.Item(5).InnerText, CSng(xmlnode(i).ChildNodes.Item(6).InnerText), FontStyle.Bold)
                     Else
                        ctl.Font = New Font(xmlnode(i).ChildNodes.Item(5).InnerText, CSng(xmlnode(i).ChildNodes.Item(6).InnerText), FontStyle.Regular)
                     End If
                  Else
                     Try
                        If xmlnode(i).ChildNodes.Item(14).InnerText = "NotShow" Then
                           showACPayee = False
                        Else
                           showACPayee = True
                        End If
                     Catch ex As Exception

                     End Try
                  End If
                  Try
                     ' The lblD1 node carries the date format in child 13 and shows or hides the
                     ' extra month and year boxes. An unknown value hides them, as "Default" does.
                     If ctl.Name = "lblD1" Then
                        date_format = xmlnode(i).ChildNodes.Item(13).InnerText
                        If date_format = "Default" Then
                           lblM3.Visible = False
                           lblY3.Visible = False
                           lblY4.Visible = False
                        ElseIf date_format = "Format1" Then
                           lblM3.Visible = False
                           lblY3.Visible = True
                           lblY4.Visible = True
                        ElseIf date_format = "Format2" Then
                           lblM3.Visible = True
                           lblY3.Visible = False
                           lblY4.Visible = False
                        ElseIf date_format = "Format3" Then
                           lblM3.Visible = True
                           lblY3.Visible = True
                           lblY4.Visible = True
                        Else
                           lblM3.Visible = False
                           lblY3.Visible = False
                           lblY4.Visible = False
                        End If
                     End If
                  Catch ex As Exception

                  End Try
                  ' Child 10 sets both the checkbox and the label; PrintPage later prints by the
                  ' checkbox state.
                  If ctl.Name = "lblAuthorizedPerson" Then

                     If xmlnode(i).ChildNodes.Item(10).InnerText = True Then
                        Me.chkAuthPerson.Checked = True
                        Me.lblAuthorizedPerson.Visible = True
                     Else
                        Me.chkAuthPerson.Checked = False
                        Me.lblAuthorizedPerson.Visible = False
                     End If
                  End If
                  If ctl.Name = "lblCompany" Then
                     If xmlnode(i).ChildNodes.Item(10).InnerText = True Then
                        Me.chkCompany.Checked = True
                        Me.lblCompany.Visible = True
                     Else
                        Me.chkCompany.Checked = False
                        Me.lblCompany.Visible = False
                     End If
                  End If
                  ' Both separator labels share the lblSeparator1 node's text; an empty text hides
                  ' both.
                  If ctl.Name = "lblSeparator1" Then
                     If Not xmlnode(i).ChildNodes.Item(14).InnerText = "" Then
                        lblSeparator1.Text = xmlnode(i).ChildNodes.Item(14).InnerText
                        lblSeparator2.Text = xmlnode(i).ChildNodes.Item(14).InnerText
                        lblSeparator1.Visible = True
                        lblSeparator2.Visible = True
                     Else
                        lblSeparator1.Visible = False
                        lblSeparator2.Visible = False
                     End If
                  End If
                  ' Stars are added to the control's current text and recorded in flags, because
                  ' setup_Cheque and AmountToWords overwrite these texts later and must add the
                  ' stars again.
                  If xmlnode(i).ChildNodes.Item(8).InnerText = True Then
                     ctl.Text = "***" & ctl.Text & "***"
                     If ctl.Name = "lblRecipient" Then
                        starPayee = True
                     ElseIf ctl.Name = "lblAmount" Then
                        starAmount = True
                     ElseIf ctl.Name = "lblAmountWord1" Then
                        starAmtWord = True
                     End If
                  End If
                  If ctl.Name = "lblAmountWord1" Then
                     If xmlnode(i).ChildNodes.Item(9).InnerText = True Then
                        AllCap = True
                     End If
                  End If
                  ' The signature image, stored as Base64 in child 17, is loaded only in the
                  ' Ultimate edition; otherwise every matched control hides the signature label.
                  If SoftwareType = "Ultimate" Then
                     If ctl.Name = "lblDigitalSignature" Then
                        Dim imgString As String = xmlnode(i).ChildNodes.Item(17).InnerText

                        If imgString <> String.Empty Then
                           Dim imageBytes As Byte() = Convert.FromBase64String(imgString)
                           Dim img As Image = Image.FromStream(New IO.MemoryStream(imageBytes))
                           lblDigitalSignature.BackgroundImage = img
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

                  Exit For
               End If
            Next

            ' The panel is not one of its own children, so its node matches nothing above;
            ' strcontrol still holds the node's name and is tested here.
            If strcontrol = "pLayout" Then
               pLayout.Left = xmlnode(i).ChildNodes.Item(1).InnerText
               pLayout.Top = xmlnode(i).ChildNodes.Item(2).InnerText
               pLayout.Width = xmlnode(i).ChildNodes.Item(3).InnerText
               pLayout.Height = xmlnode(i).ChildNodes.Item(4).InnerText
               ' Child 14 names a logo file under the ChequeLogo folder whose content is Base64
               ' image data. It is drawn unscaled from the top-left corner; any read or decode
               ' error clears the background.
               If Not xmlnode(i).ChildNodes.Item(14).InnerText = "" Then
                  Try
                     Dim LogoName As String = xmlnode(i).ChildNodes.Item(14).InnerText
                     Dim path As String = System.Windows.Forms.Application.StartupPath & "\Cheque\ChequeLogo\" & LogoName
                     Dim strRead As StreamReader = New StreamReader(path)
                     Dim logobase64String As String = strRead.ReadToEnd
                     Dim strhead As String = ""
                     Dim imageBytes As Byte() = Convert.FromBase64String(logobase64String)
                     img = Image.FromStream(New IO.MemoryStream(imageBytes))
                     Dim bm As New Bitmap(img)
                     Dim section As New Rectangle(0, 0, 500, 60)
                     pLayout.BackgroundImage = img
                     pLayout.BackgroundImageLayout = ImageLayout.None
                     strRead.Close()
                  Catch ex As Exception
                     pLayout.BackgroundImage = Nothing
                  End Try
               Else
                  pLayout.BackgroundImage = Nothing
               End If
               ' Printer offsets and page orientation come only from the pLayout node.
               Chq_Left = xmlnode(i).ChildNodes.Item(15).InnerText
               Chq_Top = xmlnode(i).ChildNodes.Item(16).InnerText
               PageOrientation = xmlnode(i).ChildNodes.Item(11).InnerText
            End If

         Next

      Catch ex As Exception

      End Try

   End Sub


   ''' <summary>
   ''' Copies the panel's current on-screen pixels into memoryImage with BitBlt, so the panel must
   ''' be painted and not covered when this runs. Both device contexts are released before their
   ''' Graphics are disposed.
   ''' </summary>
   Private Sub CaptureScreen()
      Dim myGraphics As Graphics = pLayout.CreateGraphics()
      Dim s As Size = pLayout.Size
      memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
      Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
      Dim dc1 As IntPtr = myGraphics.GetHdc
      Dim dc2 As IntPtr = memoryGraphics.GetHdc
      BitBlt(dc2, 0, 0, pLayout.ClientRectangle.Width, pLayout.ClientRectangle.Height, dc1, 0, 0, CopyPixelOperation.SourceCopy)
      myGraphics.ReleaseHdc(dc1)
      memoryGraphics.ReleaseHdc(dc2)
      memoryGraphics.Dispose()
      myGraphics.Dispose()
   End Sub

   ''' <summary>
   ''' Uses the ChqPrinter column of the first default-printer row. The value "Prompt for Printer"
   ''' makes btnPrint_Click show the print dialog.
   ''' </summary>
   Private Sub set_Printer()
      dtPrinter.Clear()
      dtPrinter = oBLPrinter.SelectAll
      PrinterName = CStr(dtPrinter.Rows(0).Item("ChqPrinter"))
   End Sub

   ''' <summary>
   ''' Intersects the margin bounds with the printer's printable area, then makes the result
   ''' symmetric on the page.
   ''' </summary>
   Public Function GetBestPrintableArea(ByVal e As System.Drawing.Printing.PrintPageEventArgs) As RectangleF
      Dim marginBounds As RectangleF = e.MarginBounds
      Dim printableArea As RectangleF = e.PageSettings.PrintableArea
      Dim pageBounds As RectangleF = e.PageBounds
      ' A printer that reports no printable area (Mono's CUPS printers) prints the page inside its margins.
      If printableArea.IsEmpty Then Return marginBounds

      ' The printable area is swapped to match a landscape page.
      If e.PageSettings.Landscape Then
         printableArea = New Drawing.RectangleF(printableArea.Y, printableArea.X, printableArea.Height, printableArea.Width)
      End If

      Dim result As New Drawing.RectangleF

      ' Keeps only the region inside both the margins and the printable area.
      result = RectangleF.FromLTRB( _
            Math.Max(marginBounds.Left, printableArea.Left), _
            Math.Max(marginBounds.Top, printableArea.Top), _
            Math.Min(marginBounds.Right, printableArea.Right), _
            Math.Min(marginBounds.Bottom, printableArea.Bottom))

      ' Center as best as we can.
      Dim centeredX As Single = Math.Max(result.Left, pageBounds.Right - result.Right)
      Dim centeredY As Single = Math.Max(result.Top, pageBounds.Bottom - result.Bottom)

      ' Example: page width 850 with a result from 20 to 820 gives centeredX = max(20, 30) = 30,
      ' so the area becomes 30 to 820.
      result = RectangleF.FromLTRB(centeredX, centeredY, pageBounds.Right - centeredX, pageBounds.Bottom - centeredY)
      Return result
   End Function

   ''' <summary>
   ''' Zero margins make MarginBounds cover the whole page. Without OriginAtMargins, drawing
   ''' coordinates start at the printer's printable corner.
   ''' </summary>
   Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
      Me.PrintDocument1.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
      Me.PrintDocument1.OriginAtMargins = False
   End Sub

   ''' <summary>
   ''' Draws every cheque field at the cheque origin plus the label's position inside the panel,
   ''' using the label's own text and font. The panel background and logo are not drawn. Errors are
   ''' shown, and the form closes either way.
   ''' </summary>
   Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
      Try
      ' Mono's printer graphics count in points (1/72 in), not in the 1/100 in of the page settings.
      If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.ScaleTransform(0.72F, 0.72F)
         Me.PrintDocument1.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)

         ' Sets paper orientation; the paper-size values are then replaced below by the size of
         ' the best printable area.
         If PageOrientation = "L" Then
            PrintDocument1.DefaultPageSettings.Landscape = True
            pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
            pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width
         Else
            PrintDocument1.DefaultPageSettings.Landscape = False
            pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
            pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height
         End If

         Dim bounds3 As System.Drawing.RectangleF = New System.Drawing.RectangleF()
         bounds3 = GetBestPrintableArea(e)

         pwidth = bounds3.Width
         pheight = bounds3.Height
         Dim center As New Point
         Dim StrLeft As Integer
         Dim StrTop As Integer

         ' Manual uses the panel's position on the form. The two-letter codes pin the cheque to a
         ' corner, edge centre or side of the printable area; e.g. TC with width 800 and panel 600
         ' gives left 100. Any other value leaves both at 0.
         If QuickAlign = "Manual" Then
            StrLeft = pLayout.Left
            StrTop = pLayout.Top
         ElseIf QuickAlign = "TL" Then
            StrLeft = 0
            StrTop = 0
         ElseIf QuickAlign = "TC" Then
            StrTop = 0
            StrLeft = (pwidth / 2) - (pLayout.Width / 2)
         ElseIf QuickAlign = "TR" Then
            StrTop = 0
            StrLeft = pwidth - pLayout.Width
         ElseIf QuickAlign = "CL" Then
            StrTop = (pheight / 2) - (pLayout.Height / 2)
            StrLeft = 0
         ElseIf QuickAlign = "CR" Then
            StrTop = (pheight / 2) - (pLayout.Height / 2)
            StrLeft = pwidth - pLayout.Width
         ElseIf QuickAlign = "BL" Then
            StrTop = pheight - pLayout.Height
            StrLeft = 0
         ElseIf QuickAlign = "BC" Then
            StrTop = pheight - pLayout.Height
            StrLeft = (pwidth / 2) - (pLayout.Width / 2)
         ElseIf QuickAlign = "BR" Then
            StrTop = pheight - pLayout.Height
            StrLeft = pwidth - pLayout.Width
         End If

         ' Template offsets move the cheque further after the alignment.
         StrLeft = StrLeft + Chq_Left
         StrTop = StrTop + Chq_Top

         Dim pLineLoc As Point = New Point()
         pLineLoc.X = StrLeft + lblLine.Left
         pLineLoc.Y = StrTop + lblLine.Top
         Dim myString As String

         ' Removes the first ampersand, undoing setup_Cheque's doubling, so "A && B" prints as "A
         ' & B".
         If lblRecipient.Text.Contains("&") Then
            index = lblRecipient.Text.IndexOf("&")
            myString = lblRecipient.Text.Substring(0, lblRecipient.Text.IndexOf("&"))
            myString = myString + lblRecipient.Text.Substring(index + 1)
         Else
            myString = lblRecipient.Text
         End If

         Dim rect As New Rectangle(pLineLoc, lblLine.Size())
         Dim _brush As New SolidBrush(Color.Black)
         Dim _x As Single = CType(lblRecipient.Location.X, Single)
         Dim _y As Single = CType(lblRecipient.Location.Y, Single)
         Dim _width As Single = CType(lblRecipient.Width, Single)
         ' The recipient gets a box as wide as its label and 100 high, so a long name wraps
         ' instead of running off.
         Dim _height As Single = CType(100, Single)

         Dim rectF1 As RectangleF = New RectangleF(StrLeft + lblRecipient.Left, StrTop + lblRecipient.Top, _width, _height)
         Dim pen As New Pen(Color.Transparent)
         ' The transparent pen leaves no visible mark.
         e.Graphics.DrawRectangle(pen, StrLeft + lblRecipient.Left, StrTop + lblRecipient.Top, _width, _height)
         ' NoClip: Mono's printer graphics draw nothing of a string clipped to its rectangle.
         e.Graphics.DrawString(myString, lblRecipient.Font, _brush, rectF1, New StringFormat(StringFormatFlags.NoClip))

         e.Graphics.DrawString(lblAmount.Text, lblAmount.Font, Brushes.Black, New Point(StrLeft + lblAmount.Left, StrTop + lblAmount.Top))
         e.Graphics.DrawString(lblAmountWord1.Text, lblAmountWord1.Font, Brushes.Black, New Point(StrLeft + lblAmountWord1.Left, StrTop + lblAmountWord1.Top))
         e.Graphics.DrawString(lblAmountWord2.Text, lblAmountWord2.Font, Brushes.Black, New Point(StrLeft + lblAmountWord2.Left, StrTop + lblAmountWord2.Top))
         e.Graphics.DrawString(lblD1.Text, lblD1.Font, Brushes.Black, New Point(StrLeft + lblD1.Left, StrTop + lblD1.Top))
         e.Graphics.DrawString(lblD2.Text, lblD2.Font, Brushes.Black, New Point(StrLeft + lblD2.Left, StrTop + lblD2.Top))
         e.Graphics.DrawString(lblM1.Text, lblM1.Font, Brushes.Black, New Point(StrLeft + lblM1.Left, StrTop + lblM1.Top))
         e.Graphics.DrawString(lblM2.Text, lblM2.Font, Brushes.Black, New Point(StrLeft + lblM2.Left, StrTop + lblM2.Top))
         e.Graphics.DrawString(lblY1.Text, lblY1.Font, Brushes.Black, New Point(StrLeft + lblY1.Left, StrTop + lblY1.Top))
         e.Graphics.DrawString(lblY2.Text, lblY2.Font, Brushes.Black, New Point(StrLeft + lblY2.Left, StrTop + lblY2.Top))
         ' Company and authorized person follow the checkboxes, not the labels' visibility.
         If chkCompany.Checked Then
            e.Graphics.DrawString(lblCompany.Text, lblCompany.Font, Brushes.Black, New Point(StrLeft + lblCompany.Left, StrTop + lblCompany.Top))
         End If
         If chkAuthPerson.Checked Then
            e.Graphics.DrawString(lblAuthorizedPerson.Text, lblAuthorizedPerson.Font, Brushes.Black, New Point(StrLeft + lblAuthorizedPerson.Left, StrTop + lblAuthorizedPerson.Top))
         End If

         ' Crossed cheques always get the line and, when visible, the red AC-payee text; bearer
         ' cheques get the line only when chkLine is checked.
         If Cross = True Then
            If lblACPay.Visible = True Then
               e.Graphics.DrawString(lblACPay.Text, lblACPay.Font, Brushes.Red, New Point(StrLeft + lblACPay.Left, StrTop + lblACPay.Top))
            End If
            e.Graphics.FillRectangle(Brushes.Black, rect)
            e.Graphics.DrawRectangle(Pens.Black, rect)
         Else
            If chkLine.Checked = True Then
               e.Graphics.FillRectangle(Brushes.Black, rect)
               e.Graphics.DrawRectangle(Pens.Black, rect)
            End If
         End If

         If lblSeparator1.Visible = True Then
            e.Graphics.DrawString(lblSeparator1.Text, lblSeparator1.Font, Brushes.Black, New Point(StrLeft + lblSeparator1.Left, StrTop + lblSeparator1.Top))
            e.Graphics.DrawString(lblSeparator2.Text, lblSeparator2.Font, Brushes.Black, New Point(StrLeft + lblSeparator2.Left, StrTop + lblSeparator2.Top))
         End If

         If lblM3.Visible = True Then
            e.Graphics.DrawString(lblM3.Text, lblM3.Font, Brushes.Black, New Point(StrLeft + lblM3.Left, StrTop + lblM3.Top))
         End If

         If lblY3.Visible = True Then
            e.Graphics.DrawString(lblY3.Text, lblY3.Font, Brushes.Black, New Point(StrLeft + lblY3.Left, StrTop + lblY3.Top))
         End If

         If lblY4.Visible = True Then
            e.Graphics.DrawString(lblY4.Text, lblY4.Font, Brushes.Black, New Point(StrLeft + lblY4.Left, StrTop + lblY4.Top))
         End If

         ' The signature is scaled to the label's size; its image is then disposed and cleared, so
         ' it is used once.
         If lblDigitalSignature.Visible = True Then
            Dim image As Image = lblDigitalSignature.BackgroundImage
            Try
               Using newImage As Image = New Bitmap(image, lblDigitalSignature.Width, lblDigitalSignature.Height)
                  e.Graphics.DrawImage(newImage, New Point(StrLeft + lblDigitalSignature.Left, StrTop + lblDigitalSignature.Top))
               End Using
            Finally
               If Not (image Is Nothing) Then
                  image.Dispose()
               End If
            End Try
            lblDigitalSignature.BackgroundImage = Nothing
         End If
      Catch ex As Exception
         MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
      Me.Close()
   End Sub

   ''' <summary>
   ''' Loads the company row into dtCompany, which AmountToWords reads, and shows its name. A
   ''' failure is ignored, leaving dtCompany empty; AmountToWords then fails at row 0 and its Catch
   ''' leaves the word labels unchanged.
   ''' </summary>
   Private Sub setup_compAuthPerson()
      Try
         dtCompany.Clear()
         dtCompany = oBLCompany.SelectByID(CompID)
         Me.lblCompany.Text = CStr(dtCompany.Rows(0).Item("CompanyName"))
      Catch ex As Exception

      End Try
   End Sub

   ''' <summary>
   ''' Trial builds refuse amounts above 999. Otherwise it picks the printer, refreshes and captures
   ''' the panel, sets the orientation and starts printing.
   ''' </summary>
   Private Sub btnPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
      Try
         If producttype = "Trial" Then
            If Amount > 999 Then
               MessageBox.Show("Trial Version can print upto 999.", appName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
               Exit Sub
            End If
         End If

         Call set_Printer()
         ' Refresh repaints the panel so CaptureScreen copies its current look.
         Me.pLayout.Refresh()
         Me.pLayout.Invalidate()
         Call CaptureScreen()

         If PageOrientation = "L" Then
            PrintDocument1.DefaultPageSettings.Landscape = True
            pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Height
            pheight = PrintDocument1.DefaultPageSettings.PaperSize.Width
         Else
            PrintDocument1.DefaultPageSettings.Landscape = False
            pwidth = PrintDocument1.DefaultPageSettings.PaperSize.Width
            pheight = PrintDocument1.DefaultPageSettings.PaperSize.Height
         End If

         ' "Prompt for Printer" asks the user to choose, and a cancelled dialog prints nothing;
         ' any other value is used directly as the printer name.
         If PrinterName = "Prompt for Printer" Then
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
               PrintDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
               PrintDocument1.Print()
            End If
         Else
            PrintDocument1.PrinterSettings.PrinterName = PrinterName
            PrintDocument1.Print()
         End If
      Catch ex As Exception
         MessageBox.Show(ex.Message, appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub btnClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
      Me.Close()
   End Sub

   ''' <summary>
   ''' Shows or hides the company label on screen; PrintPage reads the checkbox itself.
   ''' </summary>
   Private Sub chkCompany_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkCompany.ToggleStateChanged
      If chkCompany.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
         lblCompany.Visible = True
      Else
         lblCompany.Visible = False
      End If
   End Sub
   Private Sub chkAuthPerson_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkAuthPerson.ToggleStateChanged
      If chkAuthPerson.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On Then
         lblAuthorizedPerson.Visible = True
      Else
         lblAuthorizedPerson.Visible = False
      End If
   End Sub

   ''' <summary>
   ''' Shows or hides the line preview for bearer cheques; PrintPage reads chkLine.Checked.
   ''' </summary>
   Private Sub chkLine_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkLine.ToggleStateChanged
      Try
         If chkLine.Checked = True Then
            lblLine.Visible = True
         Else
            lblLine.Visible = False
         End If
      Catch ex As Exception

      End Try
   End Sub

End Class
End Namespace
